' Stands in for DevExpress.XtraGrid.Columns.GridColumn: a column of a grid view, bound to a field by FieldName.
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits System.ComponentModel.Component

        Private _caption As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _sortOrder As DevExpress.Data.ColumnSortOrder

        Public Property Name As String
        Public Property FieldName As String = ""
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property DisplayFormat As New DevExpress.Utils.FormatInfo
        Public Property ShowButtonMode As DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Friend Property View As DevExpress.XtraGrid.Views.Base.BaseView

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Here VisibleIndex and Visible are set apart, and setting an index does not show the
        ''' column, unlike DevExpress, where a non-negative VisibleIndex makes the column visible
        ''' and -1 hides it.
        ''' </summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(ByVal value As Integer)
                _visibleIndex = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        ' Sorting by this column orders the rows the grid shows.
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(ByVal value As DevExpress.Data.ColumnSortOrder)
                _sortOrder = value
                If View IsNot Nothing Then View.RefreshData()
            End Set
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub
    End Class
End Namespace
