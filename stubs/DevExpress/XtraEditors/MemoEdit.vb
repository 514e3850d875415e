' Stands in for DevExpress.XtraEditors.MemoEdit: a multi-line text editor.
Namespace DevExpress.XtraEditors
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        End Sub
    End Class
End Namespace
