' Stands in for DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs and RowCellStyleEventHandler: the appearance a handler gives one cell.
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Appearance starts blank, unlike DevExpress, which prefills the cell's appearance.
    ''' </summary>
    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
