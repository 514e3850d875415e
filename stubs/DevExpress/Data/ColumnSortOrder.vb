' Stands in for DevExpress.Data.ColumnSortOrder: how a grid column sorts its rows.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
