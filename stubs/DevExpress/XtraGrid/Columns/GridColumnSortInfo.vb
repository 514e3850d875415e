' Stands in for DevExpress.XtraGrid.Columns.GridColumnSortInfo: a column and the order the designer sorts it in.
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfo
        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class
End Namespace
