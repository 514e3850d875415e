' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit: how a picture editor sizes its image, its border;
' ShowMenu is held (the stand-in has no picture menu).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _sizeMode As DevExpress.XtraEditors.Controls.PictureSizeMode
        Private _borderStyle As DevExpress.XtraEditors.Controls.BorderStyles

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
                    ' Squeeze and any other mode show the image unscaled here; DevExpress's
                    ' Squeeze shrinks an image too large for the editor.
                    Case Else : box.SizeMode = PictureBoxSizeMode.Normal
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Held only; no picture menu appears either way, unlike DevExpress.
        ''' </summary>
        Public Property ShowMenu As Boolean = True

        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Controls.BorderStyles)
                _borderStyle = value
                Dim box As PictureBox = DirectCast(Owner, PictureBox)
                Select Case value
                    Case DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, DevExpress.XtraEditors.Controls.BorderStyles.Default : box.BorderStyle = System.Windows.Forms.BorderStyle.None
                    Case DevExpress.XtraEditors.Controls.BorderStyles.Style3D : box.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                    Case Else : box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                End Select
            End Set
        End Property
    End Class
End Namespace
