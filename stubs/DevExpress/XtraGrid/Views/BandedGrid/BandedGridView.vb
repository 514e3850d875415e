' Stands in for DevExpress.XtraGrid.Views.BandedGrid.BandedGridView: a grid view whose columns sit under captioned bands.
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
            Columns = New BandedGridColumnCollection(MyBase.Columns)
        End Sub

        Public ReadOnly Property Bands As New GridBandCollection
        Public Shadows ReadOnly Property Columns As BandedGridColumnCollection
        ''' <summary>
        ''' This stub only stores the bounds, whereas DevExpress uses them to place the view's
        ''' column customization form.
        ''' </summary>
        Public Property CustomizationFormBounds As Rectangle
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.Generic.List(Of GridBand)
    End Class

    ' The view's columns, as banded columns.
    Public Class BandedGridColumnCollection
        Implements IEnumerable

        Private ReadOnly columns As DevExpress.XtraGrid.Columns.GridColumnCollection

        Friend Sub New(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection)
            Me.columns = columns
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As BandedGridColumn
            Get
                Return DirectCast(columns(index), BandedGridColumn)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return columns.Count
            End Get
        End Property

        Public Sub AddRange(ByVal items As BandedGridColumn())
            columns.AddRange(items)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return columns.GetEnumerator()
        End Function
    End Class
End Namespace
