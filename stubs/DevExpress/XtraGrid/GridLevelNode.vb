' Stands in for DevExpress.XtraGrid.GridLevelNode: a detail level of the grid, named by the relation it follows.
Namespace DevExpress.XtraGrid
    Public Class GridLevelNode
        Public Property RelationName As String
        Public Property LevelTemplate As Views.Base.BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class
End Namespace
