' Stands in for DevExpress.XtraEditors.PictureEdit: a Windows Forms picture box showing its Image.
Namespace DevExpress.XtraEditors
    Public Class PictureEdit
        Inherits System.Windows.Forms.PictureBox
    End Class
End Namespace
