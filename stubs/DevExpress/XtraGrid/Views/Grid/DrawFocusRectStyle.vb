' Stands in for DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
        None
        RowFullFocus
    End Enum
End Namespace
