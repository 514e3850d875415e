' Stands in for DevExpress.XtraGrid.Views.Base.ColumnView: a view that shows its data in columns.
Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class ColumnView
        Inherits BaseView

        Public Sub New()
            Columns = New DevExpress.XtraGrid.Columns.GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As DevExpress.XtraGrid.Columns.GridColumnCollection
    End Class
End Namespace
