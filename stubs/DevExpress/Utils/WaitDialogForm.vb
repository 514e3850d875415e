' Stands in for DevExpress.Utils.WaitDialogForm: a small window with a title and a caption, shown from its creation until it is disposed.
Namespace DevExpress.Utils
    Public Class WaitDialogForm
        Inherits System.Windows.Forms.Form

        Private ReadOnly label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New(ByVal caption As String, ByVal title As String)
            Me.New(caption, title, New Size(260, 50))
        End Sub

        Public Sub New(ByVal caption As String, ByVal title As String, ByVal size As Size)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ControlBox = False
            ShowInTaskbar = False
            ClientSize = New Size(Math.Min(size.Width, 600), size.Height)
            label.Text = caption
            Controls.Add(label)
            Show()
            Refresh()
        End Sub

        ' The text under the title; the window is drawn again at once.
        Public Property Caption As String
            Get
                Return label.Text
            End Get
            Set(ByVal value As String)
                label.Text = value
                Refresh()
            End Set
        End Property
    End Class
End Namespace
