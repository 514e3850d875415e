' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit: the buttons and mask of a time editor.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemTextEdit

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection

        ' The designer gives the mask after the value: the value is shown again in it.
        Public Overrides Sub EndInit()
            Dim editor As TimeEdit = TryCast(Owner, TimeEdit)
            If editor IsNot Nothing Then editor.ShowValue()
        End Sub
    End Class
End Namespace
