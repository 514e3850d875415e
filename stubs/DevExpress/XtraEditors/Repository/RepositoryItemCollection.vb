' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemCollection: the editors a grid control's columns use.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCollection
        Inherits System.Collections.Generic.List(Of RepositoryItem)
    End Class
End Namespace
