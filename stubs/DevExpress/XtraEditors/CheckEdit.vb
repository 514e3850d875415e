' Stands in for DevExpress.XtraEditors.CheckEdit: a Windows Forms check box captioned through Properties.Caption.
Namespace DevExpress.XtraEditors
    Public Class CheckEdit
        Inherits System.Windows.Forms.CheckBox

        Public Sub New()
            Properties = New Repository.RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemCheckEdit
        Public Property StyleController As Object
        Public Property MenuManager As Object
        ' The check box keeps the size the designer gave it.
        Public Property AutoSizeInLayoutControl As Boolean
    End Class
End Namespace
