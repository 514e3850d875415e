' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit: a grid editor of checked items; only its settings are held.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItem

        Public Sub New()
            MyBase.New(New ComboBox)
        End Sub

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
    End Class
End Namespace
