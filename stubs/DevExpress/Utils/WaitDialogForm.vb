' Stands in for DevExpress.Utils.WaitDialogForm: a small window with a title and a caption, shown from its creation until it is disposed.
Namespace DevExpress.Utils
    Public Class WaitDialogForm
        Inherits System.Windows.Forms.Form

        Public Sub New(ByVal caption As String, ByVal title As String, ByVal size As Size)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ControlBox = False
            ShowInTaskbar = False
            ClientSize = New Size(Math.Min(size.Width, 600), size.Height)
            Dim label As New Label With {.Text = caption, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            Controls.Add(label)
            Show()
            Refresh()
        End Sub
    End Class
End Namespace
