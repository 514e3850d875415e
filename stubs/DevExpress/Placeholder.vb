Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits System.Windows.Forms.Form
    End Class
End Namespace
