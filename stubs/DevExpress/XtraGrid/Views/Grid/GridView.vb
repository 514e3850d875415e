' Stands in for DevExpress.XtraGrid.Views.Grid.GridView: columns, focused row and cell values, answered from the rows the grid control shows.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler
        ' A click in the view, after the clicked cell took the focus (FocusedRowHandle, FocusedColumn).
        Public Event Click As EventHandler
        Public Event FocusedRowChanged As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventHandler
        Public Event DoubleClick As EventHandler
        ' Raised by in-place cell editing: a value typed in a cell, when the cell is left (refused unless Valid) and once it is taken.
        Public Event CellValueChanging As DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler
        Public Event ValidatingEditor As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventHandler

        Private lastFocusedRowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle

        ' The selected row handles while OptionsSelection.MultiSelect is on; the grid control shows them.
        Friend ReadOnly Property Selection As New SortedSet(Of Integer)

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property AppearancePrint As New GridViewAppearances
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property DetailHeight As Integer
        Public Property VertScrollVisibility As DevExpress.XtraGrid.Views.Base.ScrollVisibility
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout
        Public ReadOnly Property SortInfo As New DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection
        Public Property GroupCount As Integer
        Public Property FindFilterText As String = ""
        Public Property ActiveFilterEnabled As Boolean = True

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(Source Is Nothing, 0, Source.Count)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If DataRowCount = 0 Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Return Source.Position
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < DataRowCount Then Source.Position = value
            End Set
        End Property

        ' The DataSource index of the row shown at a row handle, and the row handle of a DataSource row (negative when none).
        Public Function GetDataSourceRowIndex(ByVal rowHandle As Integer) As Integer
            If rowHandle < 0 OrElse rowHandle >= DataRowCount Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Return ListBindingHelper.GetList(GridControl.DataSource).IndexOf(Source(rowHandle))
        End Function

        Public Function GetRowHandle(ByVal dataSourceIndex As Integer) As Integer
            Dim list As IList = If(Source Is Nothing, Nothing, ListBindingHelper.GetList(GridControl.DataSource))
            If list Is Nothing OrElse dataSourceIndex < 0 OrElse dataSourceIndex >= list.Count Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Return Source.IndexOf(list(dataSourceIndex))
        End Function

        Public Property FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn

        Public Function GetFocusedRowCellValue(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ' An edited cell's value as its editor leaves it: False when a ValidatingEditor handler refuses it (with its ErrorText).
        Friend Function ValidateEditor(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Object, ByRef errorText As String) As Boolean
            FocusedColumn = column
            Dim e As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(value)
            RaiseEvent ValidatingEditor(Me, e)
            errorText = e.ErrorText
            Return e.Valid
        End Function

        Friend Sub RaiseCellValueChanging(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Object)
            RaiseEvent CellValueChanging(Me, New DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseFocusedRowChanged()
            Dim focused As Integer = FocusedRowHandle
            ' A view with rows always has one focused: no row (-1) is a passing state of the binding as rows come.
            If focused = lastFocusedRowHandle OrElse (focused < 0 AndAlso DataRowCount > 0) Then Return
            Dim e As New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs(lastFocusedRowHandle, focused)
            lastFocusedRowHandle = focused
            RaiseEvent FocusedRowChanged(Me, e)
        End Sub

        ' Without MultiSelect the focused row is the one selected row, and the selection calls change nothing.
        Public Function IsRowSelected(ByVal rowHandle As Integer) As Boolean
            If Not OptionsSelection.MultiSelect Then Return rowHandle >= 0 AndAlso rowHandle = FocusedRowHandle
            Return rowHandle < DataRowCount AndAlso Selection.Contains(rowHandle)
        End Function

        Public Function GetSelectedRows() As Integer()
            If Not OptionsSelection.MultiSelect Then Return If(FocusedRowHandle >= 0, New Integer() {FocusedRowHandle}, New Integer() {})
            Return Selection.Where(Function(h) h < DataRowCount).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(ByVal rowHandle As Integer)
            If Not OptionsSelection.MultiSelect OrElse rowHandle < 0 OrElse rowHandle >= DataRowCount Then Return
            Selection.Add(rowHandle)
            If GridControl IsNot Nothing Then GridControl.ShowSelection(Me)
        End Sub

        Public Sub SelectAll()
            If Not OptionsSelection.MultiSelect Then Return
            Selection.UnionWith(Enumerable.Range(0, DataRowCount))
            If GridControl IsNot Nothing Then GridControl.ShowSelection(Me)
        End Sub

        Public Sub ClearSelection()
            If Not OptionsSelection.MultiSelect Then Return
            Selection.Clear()
            If GridControl IsNot Nothing Then GridControl.ShowSelection(Me)
        End Sub

        ' The stand-in filters no column, so there is no column filter to clear.
        Public Sub ClearColumnsFilter()
        End Sub

        ' Sets the find panel's text; the stand-in's grid shows every row whatever the text.
        Public Sub ApplyFindFilter(ByVal text As String)
            FindFilterText = text
        End Sub

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Object
            If rowHandle < 0 OrElse rowHandle >= DataRowCount OrElse column Is Nothing Then Return Nothing
            Dim field As System.ComponentModel.PropertyDescriptor = Source.GetItemProperties(Nothing).Find(column.FieldName, True)
            If field Is Nothing Then Return Nothing
            Return field.GetValue(Source(rowHandle))
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As String
            Dim value As Object = GetRowCellValue(rowHandle, column)
            Dim editor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = If(column Is Nothing, Nothing, TryCast(column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit))
            If editor IsNot Nothing Then Return editor.Mask.Display(value)
            Return If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Object)
            If rowHandle < 0 OrElse rowHandle >= DataRowCount OrElse column Is Nothing Then Return
            Dim row As Object = Source(rowHandle)
            If TypeOf row Is DataRowView Then
                ' A column bound to no field of the row (an unbound button column) keeps no value.
                If DirectCast(row, DataRowView).Row.Table.Columns.Contains(column.FieldName) Then DirectCast(row, DataRowView).Row(column.FieldName) = If(value, DBNull.Value)
            Else
                Dim field As System.ComponentModel.PropertyDescriptor = Source.GetItemProperties(Nothing).Find(column.FieldName, True)
                If field IsNot Nothing Then field.SetValue(row, value)
                ' The rows stay as they are (a row style handler may set a value while the grid paints); only the cells are redrawn.
                If GridControl IsNot Nothing Then GridControl.Invalidate(True)
            End If
        End Sub

        ' Makes one visible column for each field of the data source (of the rows shown when it is Nothing).
        Public Sub PopulateColumns(ByVal dataSource As Object)
            Dim fields As System.ComponentModel.PropertyDescriptorCollection
            If dataSource IsNot Nothing Then
                fields = ListBindingHelper.GetListItemProperties(dataSource)
            ElseIf Source IsNot Nothing Then
                fields = Source.GetItemProperties(Nothing)
            Else
                Return
            End If
            BeginUpdate()
            Columns.Clear()
            For Each field As System.ComponentModel.PropertyDescriptor In fields
                If field.PropertyType Is GetType(String) OrElse Not GetType(IEnumerable).IsAssignableFrom(field.PropertyType) Then
                    Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = field.Name, .Caption = field.DisplayName, .Visible = True, .VisibleIndex = Columns.Count})
                End If
            Next
            EndUpdate()
        End Sub

        ' Widens each visible column to its caption and the longest text it shows.
        Public Sub BestFitColumns()
            Dim font As Font = If(GridControl Is Nothing, Control.DefaultFont, GridControl.Font)
            BeginUpdate()
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In Columns
                If Not column.Visible Then Continue For
                Dim width As Integer = TextRenderer.MeasureText(If(column.Caption, ""), font).Width
                For rowHandle As Integer = 0 To DataRowCount - 1
                    width = Math.Max(width, TextRenderer.MeasureText(GetRowCellDisplayText(rowHandle, column), font).Width)
                Next
                column.Width = width + 20
            Next
            EndUpdate()
        End Sub

        ' The fore colour the RowStyle handlers give a row.
        Friend Function RowForeColor(ByVal rowHandle As Integer) As Color
            Return RowAppearance(rowHandle).ForeColor
        End Function

        ' The appearance the RowCellStyle handlers give a cell.
        Friend Function CellAppearance(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.Utils.AppearanceObject
            Dim e As New RowCellStyleEventArgs(rowHandle, column)
            RaiseEvent RowCellStyle(Me, e)
            Return e.Appearance
        End Function

        ' The appearance the RowStyle handlers give a row.
        Friend Function RowAppearance(ByVal rowHandle As Integer) As DevExpress.Utils.AppearanceObject
            Dim e As New RowStyleEventArgs(rowHandle)
            RaiseEvent RowStyle(Me, e)
            Return e.Appearance
        End Function

        ' A field's value in a row, whether or not a column shows the field.
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            If rowHandle < 0 OrElse rowHandle >= DataRowCount Then Return Nothing
            Dim field As System.ComponentModel.PropertyDescriptor = Source.GetItemProperties(Nothing).Find(fieldName, True)
            If field Is Nothing Then Return Nothing
            Return field.GetValue(Source(rowHandle))
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            SetRowCellValue(rowHandle, New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = fieldName}, value)
        End Sub

        ' The sorted columns, in the order they sort.
        Friend Function SortedColumns() As List(Of DevExpress.XtraGrid.Columns.GridColumn)
            Dim sorted As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In Columns
                If column.SortOrder <> DevExpress.Data.ColumnSortOrder.None Then sorted.Add(column)
            Next
            Return sorted
        End Function

        ' Ends the editing of a cell (a combo editor's pick stays in its row).
        Public Sub CloseEditor()
            If GridControl IsNot Nothing Then GridControl.CloseEditor(Me)
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
            RefreshData()
        End Sub

        ' The stand-in shows no groups and no master rows, so there is nothing to expand.
        Public Sub ExpandAllGroups()
        End Sub

        Public Sub ExpandMasterRow(ByVal rowHandle As Integer, ByVal relationIndex As Integer)
        End Sub

        Public Sub ExpandMasterRow(ByVal rowHandle As Integer)
        End Sub

        ' The grid shows the detail rows of the focused row only, so there are none to collapse.
        Public Sub CollapseAllDetails()
        End Sub

        ' The data row (or list item) a row handle shows.
        Friend Function RowObject(ByVal rowHandle As Integer) As Object
            If rowHandle < 0 OrElse rowHandle >= DataRowCount Then Return Nothing
            Return Source(rowHandle)
        End Function

        Public Function GetRow(ByVal rowHandle As Integer) As Object
            Return RowObject(rowHandle)
        End Function

        ' A view of the detail rows of one master row, through the row's relation of that index (Nothing when the row has none).
        Public Function GetDetailView(ByVal rowHandle As Integer, ByVal relationIndex As Integer) As DevExpress.XtraGrid.Views.Base.BaseView
            If rowHandle < 0 OrElse rowHandle >= DataRowCount Then Return Nothing
            Dim row As DataRowView = TryCast(Source(rowHandle), DataRowView)
            If row Is Nothing OrElse relationIndex >= row.DataView.Table.ChildRelations.Count Then Return Nothing
            Return New GridView With {.DetailRows = New BindingSource(row.CreateChildView(row.DataView.Table.ChildRelations(relationIndex)), Nothing)}
        End Function

        ' Writes each column's field, caption, visibility, place, width and sort order to an XML file.
        Public Sub SaveLayoutToXml(ByVal path As String)
            Dim doc As New System.Xml.XmlDocument
            Dim root As System.Xml.XmlElement = doc.CreateElement("GridLayout")
            doc.AppendChild(root)
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In Columns
                Dim node As System.Xml.XmlElement = doc.CreateElement("Column")
                node.SetAttribute("FieldName", column.FieldName)
                node.SetAttribute("Caption", column.Caption)
                node.SetAttribute("Visible", column.Visible.ToString())
                node.SetAttribute("VisibleIndex", column.VisibleIndex.ToString())
                node.SetAttribute("Width", column.Width.ToString())
                node.SetAttribute("SortOrder", column.SortOrder.ToString())
                root.AppendChild(node)
            Next
            doc.Save(path)
        End Sub

        ' Gives the columns the settings a saved layout holds for their fields; a missing file throws.
        Public Sub RestoreLayoutFromXml(ByVal path As String)
            Dim doc As New System.Xml.XmlDocument
            doc.Load(path)
            BeginUpdate()
            For Each node As System.Xml.XmlElement In doc.DocumentElement.SelectNodes("Column")
                Dim column As DevExpress.XtraGrid.Columns.GridColumn = Columns(node.GetAttribute("FieldName"))
                If column Is Nothing Then Continue For
                column.Caption = node.GetAttribute("Caption")
                column.Visible = Boolean.Parse(node.GetAttribute("Visible"))
                column.VisibleIndex = Integer.Parse(node.GetAttribute("VisibleIndex"))
                column.Width = Integer.Parse(node.GetAttribute("Width"))
                column.SortOrder = CType([Enum].Parse(GetType(DevExpress.Data.ColumnSortOrder), node.GetAttribute("SortOrder")), DevExpress.Data.ColumnSortOrder)
            Next
            EndUpdate()
        End Sub
    End Class
End Namespace
