' Stands in for DevExpress.XtraGrid.ViewRepositoryCollection: the views a grid holds.
Namespace DevExpress.XtraGrid
    Public Class ViewRepositoryCollection
        Inherits System.Collections.Generic.List(Of Views.Base.BaseView)
    End Class
End Namespace
