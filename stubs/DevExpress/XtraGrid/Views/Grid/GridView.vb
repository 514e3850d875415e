' Stands in for DevExpress.XtraGrid.Views.Grid.GridView: columns, focused row and cell values, answered from the rows the grid control shows.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView

        Public Event RowStyle As RowStyleEventHandler

        Public Sub New()
            Columns = New DevExpress.XtraGrid.Columns.GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As DevExpress.XtraGrid.Columns.GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property FocusRectStyle As DrawFocusRectStyle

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

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Object
            If rowHandle < 0 OrElse rowHandle >= DataRowCount OrElse column Is Nothing Then Return Nothing
            Dim field As System.ComponentModel.PropertyDescriptor = Source.GetItemProperties(Nothing).Find(column.FieldName, True)
            If field Is Nothing Then Return Nothing
            Return field.GetValue(Source(rowHandle))
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As String
            Dim value As Object = GetRowCellValue(rowHandle, column)
            Return If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Object)
            If rowHandle < 0 OrElse rowHandle >= DataRowCount OrElse column Is Nothing Then Return
            Dim row As Object = Source(rowHandle)
            If TypeOf row Is DataRowView Then
                DirectCast(row, DataRowView).Row(column.FieldName) = If(value, DBNull.Value)
            Else
                Dim field As System.ComponentModel.PropertyDescriptor = Source.GetItemProperties(Nothing).Find(column.FieldName, True)
                If field IsNot Nothing Then field.SetValue(row, value)
                RefreshData()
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

        ' The fore colour the RowStyle handlers give a row.
        Friend Function RowForeColor(ByVal rowHandle As Integer) As Color
            Dim e As New RowStyleEventArgs(rowHandle)
            RaiseEvent RowStyle(Me, e)
            Return e.Appearance.ForeColor
        End Function
    End Class
End Namespace
