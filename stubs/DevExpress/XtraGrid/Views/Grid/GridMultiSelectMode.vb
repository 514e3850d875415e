' Stands in for DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode: what a multiple selection selects (the stand-in selects rows).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum
End Namespace
