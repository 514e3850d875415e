' Stands in for DevExpress.XtraLayout.OptionsCustomizationForm: where the designer's customization window sat (held only).
Namespace DevExpress.XtraLayout
    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class
End Namespace
