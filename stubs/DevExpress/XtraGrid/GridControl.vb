' Stands in for DevExpress.XtraGrid.GridControl: shows its main view's rows from the DataSource in a DataGridView, and the detail rows of the focused row below it.
' The cells of an editable view are edited in place (ValidatingEditor when a cell is left); a combo editor's cell is picked in place; a button editor's cell is a button raising its Click.
Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Const InvalidRowHandle As Integer = -2147483648

        Private ReadOnly masterGrid As New DataGridView
        Private ReadOnly detailGrid As New DataGridView
        Private ReadOnly masterSource As New BindingSource
        Private ReadOnly detailSource As New BindingSource
        Private _mainView As Views.Base.BaseView
        Private detailView As Views.Base.BaseView
        Private _dataSource As Object
        ' Set while the grid's rows or their selection are remade from the main view, whose selection stays as it is.
        Private showingSelection As Boolean
        ' Set while the old rows are dropped before new ones come: the focus passes through no row then.
        Private droppingRows As Boolean

        Public Sub New()
            For Each grid As DataGridView In {masterGrid, detailGrid}
                grid.AutoGenerateColumns = False
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.ReadOnly = True
                grid.MultiSelect = False
                grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                grid.RowHeadersWidth = 24
                AddHandler grid.CellFormatting, AddressOf Grid_CellFormatting
                ' A cell whose value its combo editor does not list shows the value as it is.
                AddHandler grid.DataError, Sub(s As Object, e As DataGridViewDataErrorEventArgs) e.ThrowException = False
            Next
            AddHandler masterGrid.EditingControlShowing, AddressOf MasterGrid_EditingControlShowing
            masterGrid.DataSource = masterSource
            ' A double click in the rows is the grid control's own DoubleClick too.
            AddHandler masterGrid.DoubleClick, Sub(s As Object, e As EventArgs) OnDoubleClick(e)
            detailGrid.DataSource = detailSource
            masterGrid.Dock = DockStyle.Fill
            detailGrid.Dock = DockStyle.Bottom
            detailGrid.Visible = False
            Controls.Add(masterGrid)
            Controls.Add(detailGrid)
            AddHandler masterGrid.Click, Sub(s As Object, e As EventArgs)
                                             OnClick(e)
                                             If TypeOf _mainView Is Views.Grid.GridView Then DirectCast(_mainView, Views.Grid.GridView).RaiseClick()
                                         End Sub
            AddHandler masterGrid.DoubleClick, Sub(s As Object, e As EventArgs)
                                                   If TypeOf _mainView Is Views.Grid.GridView Then DirectCast(_mainView, Views.Grid.GridView).RaiseDoubleClick()
                                               End Sub
            AddHandler masterGrid.CellMouseDown, AddressOf MasterGrid_CellMouseDown
            AddHandler masterGrid.CellValidating, AddressOf MasterGrid_CellValidating
            AddHandler masterGrid.CellValueChanged, AddressOf MasterGrid_CellValueChanged
            AddHandler masterGrid.CellClick, AddressOf MasterGrid_CellClick
            AddHandler masterGrid.SelectionChanged, Sub(s As Object, e As EventArgs) SelectionFromGrid()
            AddHandler masterSource.PositionChanged, Sub(s As Object, e As EventArgs)
                                                         If Not droppingRows AndAlso TypeOf _mainView Is Views.Grid.GridView Then DirectCast(_mainView, Views.Grid.GridView).RaiseFocusedRowChanged()
                                                     End Sub
            AddHandler masterSource.CurrentChanged, Sub(s As Object, e As EventArgs) ShowDetail()
        End Sub

        Public Property MenuManager As Object
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        ' A grid prints through DevExpress.XtraPrinting.PrintableComponentLink.
        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return True
            End Get
        End Property

        Public Property MainView As Views.Base.BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As Views.Base.BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                SyncColumns(value)
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                If TypeOf _mainView Is Views.Grid.GridView Then DirectCast(_mainView, Views.Grid.GridView).Selection.Clear()
                ' The old rows go first: the same list given again (changed meanwhile, which a list tells no one) is
                ' read afresh, and Mono's DataGridView, which moves to the old position while it takes new rows, finds
                ' no position past their end.
                If value IsNot Nothing AndAlso masterSource.DataSource IsNot Nothing Then
                    droppingRows = True
                    masterSource.DataSource = Nothing
                    droppingRows = False
                End If
                ' A view without columns makes one for each field of the data (DevExpress's AutoPopulateColumns), before
                ' the first row takes the focus (FocusedRowChanged reads them).
                Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
                If view IsNot Nothing AndAlso view.Columns.Count = 0 AndAlso value IsNot Nothing Then view.PopulateColumns(value)
                masterSource.DataSource = value
                ShowRows()
                ' Columns made before the data came are bound again, or they stay empty.
                SyncColumns(_mainView)
                ShowDetail()
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ShowDetail()
        End Sub

        ' The rows a view shows: the DataSource for the main view, the child rows of the focused row for the detail view.
        Friend Function SourceOf(ByVal view As Views.Base.BaseView) As BindingSource
            If view Is _mainView Then Return masterSource
            If view Is detailView AndAlso detailSource.DataSource IsNot Nothing Then Return detailSource
            Return Nothing
        End Function

        Private Function GridOf(ByVal view As Views.Base.BaseView) As DataGridView
            If view Is Nothing Then Return Nothing
            If view Is _mainView Then Return masterGrid
            If view Is detailView Then Return detailGrid
            Return Nothing
        End Function

        ' Rebuilds the DataGridView columns from the view's visible columns.
        Friend Sub SyncColumns(ByVal view As Views.Base.BaseView)
            Dim grid As DataGridView = GridOf(view)
            Dim gridView As Views.Grid.GridView = TryCast(view, Views.Grid.GridView)
            If grid Is Nothing OrElse gridView Is Nothing Then Return
            grid.Columns.Clear()
            grid.MultiSelect = gridView.OptionsSelection.MultiSelect
            ' In an editable view the cells are edited in place (a combo editor's cell is picked, a button editor's cell is a button).
            grid.ReadOnly = (grid Is detailGrid) OrElse Not gridView.OptionsBehavior.Editable OrElse gridView.OptionsBehavior.ReadOnly
            Dim shown As New List(Of Columns.GridColumn)
            For Each column As Columns.GridColumn In gridView.Columns
                If column.Visible Then shown.Add(column)
            Next
            For Each column As Columns.GridColumn In shown.OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex))
                Dim combo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = TryCast(column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
                Dim button As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = TryCast(column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
                Dim gridColumn As DataGridViewColumn
                If combo IsNot Nothing Then
                    Dim comboColumn As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing}
                    For Each item As Object In combo.ItemList
                        comboColumn.Items.Add(item)
                    Next
                    gridColumn = comboColumn
                ElseIf button IsNot Nothing Then
                    gridColumn = New DataGridViewButtonColumn With {.Text = button.NullText, .UseColumnTextForButtonValue = String.IsNullOrEmpty(column.FieldName)}
                Else
                    gridColumn = New DataGridViewTextBoxColumn
                End If
                gridColumn.Tag = column
                If Not grid.ReadOnly Then gridColumn.ReadOnly = Not column.OptionsColumn.AllowEdit OrElse column.OptionsColumn.ReadOnly
                gridColumn.Name = If(String.IsNullOrEmpty(column.Name), column.FieldName, column.Name)
                gridColumn.DataPropertyName = column.FieldName
                gridColumn.HeaderText = column.Caption
                gridColumn.Width = Math.Max(column.Width, 5)
                grid.Columns.Add(gridColumn)
            Next
        End Sub

        Public Sub RefreshDataSource()
            RefreshView(_mainView)
        End Sub

        ' Shows the rows in the order of the main view's sorted columns: a table through its view's sort, a list through a sorted copy.
        Private Sub ShowRows()
            Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
            If view Is Nothing Then Return
            Dim sorted As List(Of Columns.GridColumn) = view.SortedColumns()
            If sorted.Count = 0 Then Return
            Dim list As IList = TryCast(_dataSource, IList)
            If list Is Nothing OrElse TypeOf _dataSource Is System.ComponentModel.IBindingList Then
                If masterSource.SupportsSorting Then masterSource.Sort = String.Join(",", sorted.Select(Function(c) c.FieldName & If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, " DESC", " ASC")))
                Return
            End If
            Dim fields As System.ComponentModel.PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(list)
            Dim rows As IEnumerable(Of Object) = list.Cast(Of Object)()
            Dim ordered As IOrderedEnumerable(Of Object) = Nothing
            For Each column As Columns.GridColumn In sorted
                Dim field As System.ComponentModel.PropertyDescriptor = fields.Find(column.FieldName, True)
                If field Is Nothing Then Continue For
                Dim key As Func(Of Object, Object) = Function(row) field.GetValue(row)
                Dim descending As Boolean = (column.SortOrder = DevExpress.Data.ColumnSortOrder.Descending)
                If ordered Is Nothing Then
                    ordered = If(descending, rows.OrderByDescending(key, Comparer(Of Object).Default), rows.OrderBy(key, Comparer(Of Object).Default))
                Else
                    ordered = If(descending, ordered.ThenByDescending(key, Comparer(Of Object).Default), ordered.ThenBy(key, Comparer(Of Object).Default))
                End If
            Next
            If ordered IsNot Nothing Then masterSource.DataSource = New ArrayList(ordered.ToArray())
        End Sub

        Friend Sub RefreshView(ByVal view As Views.Base.BaseView)
            If view Is _mainView Then ShowRows()
            Dim source As BindingSource = SourceOf(view)
            If source IsNot Nothing AndAlso Not TypeOf source.List Is System.ComponentModel.IBindingList Then
                showingSelection = (view Is _mainView)
                source.ResetBindings(False)
                showingSelection = False
                If view Is _mainView Then ShowSelection(view)
            End If
            If view Is _mainView Then ShowDetail()
            Dim grid As DataGridView = GridOf(view)
            If grid IsNot Nothing Then grid.Invalidate()
        End Sub

        ' Shows the rows related to the focused row through the first level's relation, when the data has that relation.
        Private Sub ShowDetail()
            Dim row As DataRowView = If(masterSource.Count > 0, TryCast(masterSource.Current, DataRowView), Nothing)
            Dim level As GridLevelNode = DetailLevel(row)
            Dim template As Views.Base.BaseView = If(level Is Nothing, Nothing, level.LevelTemplate)
            Dim relation As String = If(level Is Nothing, Nothing, level.RelationName)
            If template IsNot detailView Then
                detailView = template
                SyncColumns(template)
            End If
            If template IsNot Nothing AndAlso row IsNot Nothing AndAlso row.DataView.Table.ChildRelations.Contains(relation) Then
                detailSource.DataSource = row.CreateChildView(relation)
                detailGrid.Height = Math.Max(Height \ 3, 60)
                detailGrid.Visible = True
            Else
                detailSource.DataSource = Nothing
                detailGrid.Visible = False
            End If
        End Sub

        ' The level that shows a master row's details: the first whose relation the row's table has (else the first with a view).
        Friend Function DetailLevel(ByVal row As Object) As GridLevelNode
            Dim first As GridLevelNode = Nothing
            Dim rowView As DataRowView = TryCast(row, DataRowView)
            For Each node As GridLevelNode In LevelTree.Nodes
                If node.LevelTemplate Is Nothing Then Continue For
                If rowView IsNot Nothing AndAlso rowView.DataView.Table.ChildRelations.Contains(node.RelationName) Then Return node
                If first Is Nothing Then first = node
            Next
            Return first
        End Function

        ' The combo editor of a cell: a pick of another item writes it to the row, raises the column editor's SelectedIndexChanged
        ' and ends the edit.
        Private editingCombo As ComboBox

        Private Sub MasterGrid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            If editingCombo IsNot Nothing Then RemoveHandler editingCombo.SelectedIndexChanged, AddressOf EditingCombo_SelectedIndexChanged
            editingCombo = TryCast(e.Control, ComboBox)
            If editingCombo IsNot Nothing Then AddHandler editingCombo.SelectedIndexChanged, AddressOf EditingCombo_SelectedIndexChanged
        End Sub

        Private Sub EditingCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
            Dim cell As DataGridViewCell = masterGrid.CurrentCell
            If view Is Nothing OrElse cell Is Nothing OrElse editingCombo.SelectedItem Is Nothing Then Return
            Dim column As Columns.GridColumn = view.Columns(masterGrid.Columns(cell.ColumnIndex).DataPropertyName)
            Dim combo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = TryCast(If(column Is Nothing, Nothing, column.ColumnEdit), DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
            ' The editor opens showing the cell's value; only another item is a pick.
            If combo Is Nothing OrElse Equals(editingCombo.SelectedItem.ToString(), view.GetRowCellDisplayText(cell.RowIndex, column)) Then Return
            view.SetRowCellValue(cell.RowIndex, column, editingCombo.SelectedItem.ToString())
            combo.RaiseSelectedIndexChanged(editingCombo, e)
            ' The pick is the edit: the editor closes, so no open edit holds on to rows the program may replace.
            If masterGrid.IsCurrentCellInEditMode Then masterGrid.EndEdit()
        End Sub

        ' Ends the cell editing of a view (GridView.CloseEditor): the value picked stays in its row.
        Friend Sub CloseEditor(ByVal view As Views.Base.BaseView)
            Dim grid As DataGridView = GridOf(view)
            If grid IsNot Nothing AndAlso grid.IsCurrentCellInEditMode Then grid.EndEdit()
        End Sub

        ' A click focuses the clicked cell: its row (the grid moves the position) and its column.
        Private Sub MasterGrid_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
            If view Is Nothing OrElse e.ColumnIndex < 0 Then Return
            view.FocusedColumn = view.Columns(masterGrid.Columns(e.ColumnIndex).DataPropertyName)
        End Sub

        ' The rows the user selected in the grid become the main view's selection.
        Private Sub SelectionFromGrid()
            Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
            If view Is Nothing OrElse showingSelection Then Return
            view.Selection.Clear()
            For Each row As DataGridViewRow In masterGrid.SelectedRows
                view.Selection.Add(row.Index)
            Next
        End Sub

        ' Shows the main view's selection in the grid.
        Friend Sub ShowSelection(ByVal view As Views.Base.BaseView)
            Dim gridView As Views.Grid.GridView = TryCast(view, Views.Grid.GridView)
            If view IsNot _mainView OrElse gridView Is Nothing OrElse Not gridView.OptionsSelection.MultiSelect Then Return
            showingSelection = True
            For Each row As DataGridViewRow In masterGrid.Rows
                row.Selected = gridView.Selection.Contains(row.Index)
            Next
            showingSelection = False
        End Sub

        ' The grid column a DataGridView column shows, and the editor behind it.
        Private Shared Function ColumnOf(ByVal grid As DataGridView, ByVal columnIndex As Integer) As Columns.GridColumn
            Return If(columnIndex < 0, Nothing, TryCast(grid.Columns(columnIndex).Tag, Columns.GridColumn))
        End Function

        Private Shared Function TextEditorOf(ByVal column As Columns.GridColumn) As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Return If(column Is Nothing, Nothing, TryCast(column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit))
        End Function

        ' A cell's editor is left: the view's ValidatingEditor may refuse the typed value, which keeps the cell in its editor.
        Private Sub MasterGrid_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
            Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
            Dim column As Columns.GridColumn = ColumnOf(masterGrid, e.ColumnIndex)
            If view Is Nothing OrElse column Is Nothing OrElse Not masterGrid.IsCurrentCellInEditMode Then Return
            Dim text As String = If(e.FormattedValue, "").ToString()
            Dim editor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = TextEditorOf(column)
            Dim value As Object = If(editor Is Nothing, text, editor.Mask.Value(text))
            Dim errorText As String = ""
            e.Cancel = Not view.ValidateEditor(column, value, errorText)
            masterGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = If(e.Cancel, errorText, "")
            If e.Cancel Then Return
            view.RaiseCellValueChanging(e.RowIndex, column, value)
        End Sub

        ' An edited cell keeps its value as its mask saves it (without the literals).
        Private Sub MasterGrid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim editor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = TextEditorOf(ColumnOf(masterGrid, e.ColumnIndex))
            If editor Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim cell As DataGridViewCell = masterGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim text As String = If(cell.Value, "").ToString()
            If editor.Mask.Value(text) <> text Then cell.Value = editor.Mask.Value(text)
        End Sub

        ' A click on a button editor's cell focuses its row and column, then raises the editor's Click.
        Private Sub MasterGrid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim view As Views.Grid.GridView = TryCast(_mainView, Views.Grid.GridView)
            Dim column As Columns.GridColumn = ColumnOf(masterGrid, e.ColumnIndex)
            Dim button As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = If(column Is Nothing, Nothing, TryCast(column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit))
            If view Is Nothing OrElse button Is Nothing OrElse e.RowIndex < 0 Then Return
            view.FocusedRowHandle = e.RowIndex
            view.FocusedColumn = column
            button.PerformClick()
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim view As Views.Grid.GridView = TryCast(If(sender Is masterGrid, _mainView, detailView), Views.Grid.GridView)
            If view Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim editor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = TextEditorOf(ColumnOf(DirectCast(sender, DataGridView), e.ColumnIndex))
            If editor IsNot Nothing AndAlso editor.Mask.Display(e.Value) <> If(e.Value, "").ToString() Then
                e.Value = editor.Mask.Display(e.Value)
                e.FormattingApplied = True
            End If
            Dim row As DevExpress.Utils.AppearanceObject = view.RowAppearance(e.RowIndex)
            Dim cell As Columns.GridColumn = view.Columns(DirectCast(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName)
            If cell IsNot Nothing Then
                Dim style As DevExpress.Utils.AppearanceObject = view.CellAppearance(e.RowIndex, cell)
                If Not style.ForeColor.IsEmpty AndAlso style.ForeColor.A > 0 Then e.CellStyle.ForeColor = style.ForeColor
                If Not style.BackColor.IsEmpty AndAlso style.BackColor.A > 0 Then e.CellStyle.BackColor = style.BackColor
                If Not cell.AppearanceCell.ForeColor.IsEmpty AndAlso cell.AppearanceCell.ForeColor.A > 0 Then e.CellStyle.ForeColor = cell.AppearanceCell.ForeColor
                If Not cell.AppearanceCell.BackColor.IsEmpty AndAlso cell.AppearanceCell.BackColor.A > 0 Then e.CellStyle.BackColor = cell.AppearanceCell.BackColor
            End If
            If Not row.ForeColor.IsEmpty AndAlso row.ForeColor.A > 0 Then e.CellStyle.ForeColor = row.ForeColor
            If Not row.BackColor.IsEmpty AndAlso row.BackColor.A > 0 Then e.CellStyle.BackColor = row.BackColor
        End Sub
    End Class
End Namespace
