' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit: how a picture editor sizes its image.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _sizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property SizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode
            Get
                Return _sizeMode
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Controls.PictureSizeMode)
                _sizeMode = value
                Dim box As PictureBox = DirectCast(Owner, PictureBox)
                Select Case value
                    Case DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch : box.SizeMode = PictureBoxSizeMode.StretchImage
                    Case DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom : box.SizeMode = PictureBoxSizeMode.Zoom
                    Case Else : box.SizeMode = PictureBoxSizeMode.Normal
                End Select
            End Set
        End Property
    End Class
End Namespace
