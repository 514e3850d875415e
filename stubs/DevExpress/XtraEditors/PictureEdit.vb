' Stands in for DevExpress.XtraEditors.PictureEdit: a Windows Forms picture box showing its Image, sized as Properties.SizeMode says,
' with its tooltip, its border, and LoadImage (an open-file dialog for a picture).
Namespace DevExpress.XtraEditors
    Public Class PictureEdit
        Inherits System.Windows.Forms.PictureBox

        Private Shared ReadOnly toolTips As New System.Windows.Forms.ToolTip
        Private _toolTip As String = ""

        Public Sub New()
            Properties = New Repository.RepositoryItemPictureEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemPictureEdit
        Public Property MenuManager As Object
        Public Property StyleController As Object

        ' The editor's value: its image (an image or the bytes of one).
        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is Byte() Then
                    Image = Drawing.Image.FromStream(New IO.MemoryStream(DirectCast(value, Byte())))
                Else
                    Image = TryCast(value, Drawing.Image)
                End If
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(ByVal value As String)
                _toolTip = If(value, "")
                toolTips.SetToolTip(Me, _toolTip)
            End Set
        End Property

        Public Shadows Property BorderStyle As Controls.BorderStyles
            Get
                Return Properties.BorderStyle
            End Get
            Set(ByVal value As Controls.BorderStyles)
                Properties.BorderStyle = value
            End Set
        End Property

        ' Asks for a picture file and shows it; a cancelled dialog keeps the picture.
        Public Sub LoadImage()
            Using dialog As New OpenFileDialog
                dialog.Filter = "Image Files|*.bmp;*.jpg;*.jpeg;*.gif;*.png;*.tif;*.tiff|All Files|*.*"
                If dialog.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                Using stream As New IO.MemoryStream(IO.File.ReadAllBytes(dialog.FileName))
                    Image = New Bitmap(Drawing.Image.FromStream(stream))
                End Using
            End Using
        End Sub
    End Class
End Namespace
