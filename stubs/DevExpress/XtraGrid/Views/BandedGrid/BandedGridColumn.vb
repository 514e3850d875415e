' Stands in for DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn: a grid column under a band.
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits DevExpress.XtraGrid.Columns.GridColumn

        Public Property OwnerBand As GridBand
    End Class
End Namespace
