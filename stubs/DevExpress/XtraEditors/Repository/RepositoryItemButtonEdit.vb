' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit: a grid cell editor with buttons; Click is raised when its cell is clicked.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Event Click As EventHandler

        Public Sub New()
            MyBase.New(New TextBox)
        End Sub

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
        Public Property NullText As String

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
