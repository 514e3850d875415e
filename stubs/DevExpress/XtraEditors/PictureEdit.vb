' Stands in for DevExpress.XtraEditors.PictureEdit: a Windows Forms picture box showing its Image, sized as Properties.SizeMode says.
Namespace DevExpress.XtraEditors
    Public Class PictureEdit
        Inherits System.Windows.Forms.PictureBox

        Public Sub New()
            Properties = New Repository.RepositoryItemPictureEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemPictureEdit
        Public Property MenuManager As Object
        Public Property StyleController As Object
    End Class
End Namespace
