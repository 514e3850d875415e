' Stands in for DevExpress.XtraGrid.GridLevelNodeCollection: the child levels of a grid level.
Namespace DevExpress.XtraGrid
    Public Class GridLevelNodeCollection
        Inherits System.Collections.Generic.List(Of GridLevelNode)

        Public Overloads Function Add(ByVal relationName As String, ByVal template As Views.Base.BaseView) As GridLevelNode
            Dim node As New GridLevelNode With {.RelationName = relationName, .LevelTemplate = template}
            Add(node)
            Return node
        End Function
    End Class
End Namespace
