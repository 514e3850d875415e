' Stands in for DevExpress.XtraLayout.OptionsItemText: the caption spacing of a group's items (held only).
Namespace DevExpress.XtraLayout
    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class
End Namespace
