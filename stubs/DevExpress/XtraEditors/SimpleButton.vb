' Stands in for DevExpress.XtraEditors.SimpleButton: a Windows Forms button raising Click.
Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits System.Windows.Forms.Button

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object
    End Class
End Namespace
