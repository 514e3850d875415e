' Stands in for DevExpress.XtraEditors.CheckButton: a push-style Windows Forms check box raising CheckedChanged.
Namespace DevExpress.XtraEditors
    Public Class CheckButton
        Inherits System.Windows.Forms.CheckBox

        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Property StyleController As Object
    End Class
End Namespace
