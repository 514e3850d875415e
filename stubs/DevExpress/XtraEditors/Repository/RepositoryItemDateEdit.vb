' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemDateEdit: the buttons, drop-down look and time part of a date editor, held only.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemTextEdit

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public ReadOnly Property AppearanceDropDown As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit(Nothing)
    End Class
End Namespace
