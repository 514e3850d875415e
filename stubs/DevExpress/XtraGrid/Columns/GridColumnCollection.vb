' Stands in for DevExpress.XtraGrid.Columns.GridColumnCollection: the columns of a grid view, by index.
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnCollection
        Implements IEnumerable

        Private ReadOnly list As New List(Of GridColumn)
        Private ReadOnly view As DevExpress.XtraGrid.Views.Base.BaseView

        Friend Sub New(ByVal view As DevExpress.XtraGrid.Views.Base.BaseView)
            Me.view = view
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As GridColumn
            Get
                Return list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Sub Add(ByVal column As GridColumn)
            column.View = view
            list.Add(column)
            view.LayoutChanged()
        End Sub

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each column As GridColumn In columns
                Add(column)
            Next
        End Sub

        Public Sub Clear()
            list.Clear()
            view.LayoutChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class
End Namespace
