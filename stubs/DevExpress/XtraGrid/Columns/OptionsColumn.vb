' Stands in for DevExpress.XtraGrid.Columns.OptionsColumn: a column's options, held only.
Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class
End Namespace
