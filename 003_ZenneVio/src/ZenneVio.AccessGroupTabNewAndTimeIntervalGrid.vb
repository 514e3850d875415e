' Edits access rights and shows default time schedules on the ZenneVio form.
' setAccessRightTimescheduleNew reads schedule names from System_Timeschedule_Master into
' myTimescheduleList and binds that one list to two grids. AddAccessRightItemNew and
' RemoveRegisteredDeviceItemNew move door entries between myDoorList and myAccessRightList,
' pairing each door with the focused schedule, then rebind both grids, reset captions and set
' blnAccessRightDetailModify. setDisplayDefaultTimeschedule loads System_Timeschedule_Default into
' a banded grid, labels its bands and columns, turns week IDs into labels and blanks "9999" time
' cells. The RowStyle handler colours rows by those labels, so it relies on that method having run
' first.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Resources.ResourceManager
Imports System.Globalization.CultureInfo

Imports System.Drawing.Imaging

Imports CyteTecon

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods - Set AccessRight TimeSchedule (New)"
    ''' <summary>
    ''' Rebuilds the schedule list and binds the same ArrayList instance to both schedule grids, so
    ''' a change to myTimescheduleList reaches both views on their next refresh.
    ''' </summary>
    Private Sub setAccessRightTimescheduleNew()

        Dim mydr As OleDb.OleDbDataReader
        Dim strSQL As String = ""

        ' Both grids are detached before the rebuild so neither draws the list while it is being
        ' cleared and refilled.
        myTimescheduleList.Clear()
        grdAccessRightTimezoneList.DataSource = Nothing
        grdAccessRightTimezoneListNew.DataSource = Nothing

        ' An entry built from itm1003 is always first, ahead of the database names. For example,
        ' three stored schedules give four rows, with the itm1003 entry at index 0.
        myTimescheduleList.Add(New AccessRightTimescheduleList(itm1003))

        strSQL = "SELECT * FROM System_Timeschedule_Master"
        strSQL += " ORDER BY TimescheduleName"

        ' The ORDER BY sorts only the names read from the table; the itm1003 entry stays first
        ' because it is added before the reader loop.
        mydr = DatabaseHelper.cmdExcuteReader(strSQL)

        While mydr.Read
            myTimescheduleList.Add(New AccessRightTimescheduleList(mydr("TimescheduleName").ToString))
        End While
        ' The reader is closed before binding; the list already holds plain strings, so the grids
        ' do not depend on it.
        mydr.Close()

        grdAccessRightTimezoneList.DataSource = myTimescheduleList
        gvTimeList.RefreshData()
        ' Column 0 is the only column the caption code touches, so the list's item type is
        ' expected to show the name in that position.
        gvTimeList.Columns(0).Caption = grdColTimeschedule
        gvTimeList.BestFitColumns()

        grdAccessRightTimezoneListNew.DataSource = myTimescheduleList
        gvTimeListNew.RefreshData()
        gvTimeListNew.Columns(0).Caption = grdColTimeschedule
        gvTimeListNew.BestFitColumns()

    End Sub
#End Region

#Region "Methods - Add New Access Right List"
    ''' <summary>
    ''' Assigns the focused schedule to every door selected in gvDoorListNew. Each door moves from
    ''' myDoorList into myAccessRightList as a RegisteredAccessRightList.
    ''' </summary>
    Private Sub AddAccessRightItemNew()

        ' Nothing is done when the schedule grid is empty, because no focused schedule can be
        ' read.
        If gvTimeListNew.RowCount <= 0 Then
            Exit Sub
        End If

        ' The focused schedule cell must hold a name. An empty cell shows msg0028 and leaves both
        ' lists unchanged.
        If gvTimeListNew.GetFocusedRowCellValue(gvTimeListNew.Columns(0)) = "" Then
            MsgBox(msg0028, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        Dim i As Integer
        Dim myRow() As Integer
        Dim myRemoveList As ArrayList = New ArrayList

        ' The selected row handles are captured once before the loop, so refocusing rows inside
        ' the loop does not change which rows are processed.
        myRow = gvDoorListNew.GetSelectedRows

        For i = 0 To gvDoorListNew.SelectedRowsCount - 1

            ' Each selected row is focused in turn because the values below are read with
            ' GetFocusedRowCellValue. When the loop ends, focus rests on the last selected row.
            gvDoorListNew.FocusedRowHandle = myRow(i)

            ' Argument order is door, schedule, area, floor. The captions set later for
            ' gvAccessRightListNew use the same order for columns 0 to 3.
            myAccessRightList.Add( _
                      New RegisteredAccessRightList( _
                      gvDoorListNew.GetFocusedRowCellValue(gvDoorListNew.Columns(0)), _
                      gvTimeListNew.GetFocusedRowCellValue(gvTimeListNew.Columns(0)), _
                      gvDoorListNew.GetFocusedRowCellValue(gvDoorListNew.Columns(1)), _
                      gvDoorListNew.GetFocusedRowCellValue(gvDoorListNew.Columns(2))))

            ' A copy of the door's name, area and floor is kept so the matching entry can be found
            ' in myDoorList after the loop.
            myRemoveList.Add(New AccessRightDoorList( _
                             gvDoorListNew.GetFocusedRowCellValue(gvDoorListNew.Columns(0)), _
                             gvDoorListNew.GetFocusedRowCellValue(gvDoorListNew.Columns(1)), _
                             gvDoorListNew.GetFocusedRowCellValue(gvDoorListNew.Columns(2))))

        Next

        Dim i2 As Integer
        Dim myItem1 As AccessRightDoorList
        Dim i3 As Integer
        Dim myItem2 As AccessRightDoorList

        ' For each copied door, the last entry in myDoorList with the same name, area and floor is
        ' removed. Exit For stops after one match, so if two identical doors are listed and one is
        ' selected, one of them stays.
        For i2 = 0 To myRemoveList.Count - 1
            myItem1 = CType(myRemoveList.Item(i2), AccessRightDoorList)
            For i3 = myDoorList.Count - 1 To 0 Step -1
                myItem2 = CType(myDoorList.Item(i3), AccessRightDoorList)
                If myItem1.DoorName = myItem2.DoorName And _
                   myItem1.DoorLocationArea = myItem2.DoorLocationArea And _
                   myItem1.DoorLocationFloor = myItem2.DoorLocationFloor Then

                    myDoorList.RemoveAt(i3)
                    Exit For
                End If
            Next
        Next

        ' ArrayList raises no change notifications, so each grid is set to Nothing and then bound
        ' again to make it read the changed lists.
        grdAccessRightDoorListNew.DataSource = Nothing
        grdAccessRightListNew.DataSource = Nothing

        grdAccessRightListNew.DataSource = myAccessRightList
        grdAccessRightDoorListNew.DataSource = myDoorList

        gvAccessRightListNew.RefreshData()
        gvDoorListNew.RefreshData()

        gvAccessRightListNew.BestFitColumns()

        ' Captions are written again after rebinding, using fixed column positions: door, area and
        ' floor for the door grid.
        gvDoorListNew.Columns(0).Caption = grdColDoor
        gvDoorListNew.Columns(1).Caption = grdColArea
        gvDoorListNew.Columns(2).Caption = grdColFloor

        gvTimeListNew.Columns(0).Caption = grdColTimeschedule

        gvAccessRightListNew.Columns(0).Caption = grdColDoor
        gvAccessRightListNew.Columns(1).Caption = grdColTimeschedule
        gvAccessRightListNew.Columns(2).Caption = grdColArea
        gvAccessRightListNew.Columns(3).Caption = grdColFloor

        ' ShowAccessRightAdvancedCol has an empty body, so this call has no effect on the grids.
        ShowAccessRightAdvancedCol()

        ' Marks the access right detail as changed.
        blnAccessRightDetailModify = True

    End Sub
#End Region

#Region "Methods - Remove Access Right List"
    ''' <summary>
    ''' Moves each selected access right back into myDoorList and deletes it from myAccessRightList.
    ''' </summary>
    Private Sub RemoveRegisteredDeviceItemNew()

        If gvAccessRightListNew.RowCount <= 0 Then
            Exit Sub
        End If

        Dim i As Integer
        Dim myRow() As Integer
        Dim myRemoveList As ArrayList = New ArrayList
        Dim myRemoveRow As ArrayList = New ArrayList

        ' As in the add routine, the handles are captured first and each row is focused in turn so
        ' the focused-cell reads return that row.
        myRow = gvAccessRightListNew.GetSelectedRows

        For i = 0 To gvAccessRightListNew.SelectedRowsCount - 1

            gvAccessRightListNew.FocusedRowHandle = myRow(i)
            ' GetRow returns the bound object itself, which the removal loop below compares by
            ' reference.
            myRemoveRow.Add(gvAccessRightListNew.GetRow(myRow(i)))

            ' The door goes back to myDoorList with columns 0, 2 and 3. Column 1 holds the
            ' schedule and is not part of a door entry.
            myDoorList.Add( _
                      New AccessRightDoorList( _
                      gvAccessRightListNew.GetFocusedRowCellValue(gvAccessRightListNew.Columns(0)), _
                      gvAccessRightListNew.GetFocusedRowCellValue(gvAccessRightListNew.Columns(2)), _
                      gvAccessRightListNew.GetFocusedRowCellValue(gvAccessRightListNew.Columns(3))))

            myRemoveList.Add(New AccessRightDoorList( _
                             gvAccessRightListNew.GetFocusedRowCellValue(gvAccessRightListNew.Columns(0)), _
                             gvAccessRightListNew.GetFocusedRowCellValue(gvAccessRightListNew.Columns(2)), _
                             gvAccessRightListNew.GetFocusedRowCellValue(gvAccessRightListNew.Columns(3))))

        Next

        Dim i2 As Integer
        Dim myItem1 As AccessRightDoorList
        Dim i3 As Integer
        Dim myItem2 As RegisteredAccessRightList

        ' Matching uses the selected entry itself, so when the same door appears with two
        ' schedules only the entry the user selected is removed.
        For i2 = 0 To myRemoveList.Count - 1
            myItem1 = CType(myRemoveList.Item(i2), AccessRightDoorList)
            For i3 = myAccessRightList.Count - 1 To 0 Step -1
                myItem2 = CType(myAccessRightList.Item(i3), RegisteredAccessRightList)
                ' Is compares references, and VB And evaluates every operand. A row is removed
                ' only when it is the captured object and its name, area and floor also match.
                If myAccessRightList.Item(i3) Is myRemoveRow.Item(i2) And _
                   myItem1.DoorName = myItem2.DoorName And _
                   myItem1.DoorLocationArea = myItem2.DoorLocationArea And _
                   myItem1.DoorLocationFloor = myItem2.DoorLocationFloor Then
                    myAccessRightList.RemoveAt(i3)
                    Exit For
                End If
            Next
        Next

        ' Same rebind-and-caption sequence as the add routine, so both grids show the changed
        ' ArrayLists.
        grdAccessRightDoorListNew.DataSource = Nothing
        grdAccessRightListNew.DataSource = Nothing

        grdAccessRightListNew.DataSource = myAccessRightList
        grdAccessRightDoorListNew.DataSource = myDoorList

        gvAccessRightListNew.RefreshData()
        gvDoorListNew.RefreshData()

        ' Only the door grid is best-fitted here, since that is the grid that gained rows.
        gvDoorListNew.BestFitColumns()

        gvDoorListNew.Columns(0).Caption = grdColDoor
        gvDoorListNew.Columns(1).Caption = grdColArea
        gvDoorListNew.Columns(2).Caption = grdColFloor

        gvTimeListNew.Columns(0).Caption = grdColTimeschedule

        gvAccessRightListNew.Columns(0).Caption = grdColDoor
        gvAccessRightListNew.Columns(1).Caption = grdColTimeschedule
        gvAccessRightListNew.Columns(2).Caption = grdColArea
        gvAccessRightListNew.Columns(3).Caption = grdColFloor

        ShowAccessRightAdvancedCol()

        blnAccessRightDetailModify = True

    End Sub
#End Region

#Region "Methods - Show ACcess Right Advanced Col"
    Private Sub ShowAccessRightAdvancedCol()
    End Sub
#End Region

#Region "Controls - Access Right Tree (New)"
    Private Sub btAccessRightAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAccessRightAddNew.Click
        AddAccessRightItemNew()
    End Sub

    Private Sub btAccessRightRemoveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAccessRightRemoveNew.Click
        ' Removal is skipped when strGlobalAccessGroupID is "000"; adding through the button or
        ' double-click has no such check.
        If strGlobalAccessGroupID <> "000" Then
            RemoveRegisteredDeviceItemNew()
        End If
    End Sub

    ''' <summary>
    ''' A double-click on the door grid adds the selected doors, the same as the add button.
    ''' </summary>
    Private Sub grdAccessGroupDoorListNew_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdAccessRightDoorListNew.DoubleClick
        AddAccessRightItemNew()
    End Sub

    ''' <summary>
    ''' A double-click on the access right grid removes the selected entries, with the same "000"
    ''' check as the remove button.
    ''' </summary>
    Private Sub grdAccessGroupListNew_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdAccessRightListNew.DoubleClick
        If strGlobalAccessGroupID <> "000" Then
            RemoveRegisteredDeviceItemNew()
        End If
    End Sub

    Private Sub btAccessGroupNewNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAccessRightNewNew.Click
        NewAccessGroupDataNew()
    End Sub

    Private Sub btAccessGroupSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAccessRightSaveNew.Click
        SaveAccessGroupDataNew()
    End Sub

    Private Sub btAccessGroupDeleteNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAccessRightDeleteNew.Click
        DeleteAccessGroupDataNew()
    End Sub

    Private Sub chkAccessGroupAdvancedNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub gvAccessRightListNew_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvAccessRightListNew.RowStyle

    End Sub
#End Region

#Region "Methods - Set Display Default TimeSchedule"
    ''' <summary>
    ''' Loads System_Timeschedule_Default into the banded grid and prepares it for display. Week IDs
    ''' become labels and "9999" time cells become blank. BeginUpdate and EndUpdate hold back
    ''' repainting until every change is done.
    ''' </summary>
    Private Sub setDisplayDefaultTimeschedule()

        Dim i As Integer
        Dim strKey As String
        Dim objTime As String
        Dim j As Integer
        Dim objBand As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

        Dim ds As New DataSet

        ds = DatabaseHelper.cmdGetDataSet("SELECT * FROM System_Timeschedule_Default", "DefaultTime")

        gvBandedTimeIntervalList.BeginUpdate()
        ' The grid is bound to the table's DefaultView, so SetRowCellValue below writes into the
        ' in-memory DataTable rows. Nothing here writes back to the database.
        grdTimeIntervalList.DataSource = ds.Tables(0).DefaultView

        objBand = gvBandedTimeIntervalList

        ' Rows cannot be added or deleted, and columns 0 and 1 are read-only. This keeps the row
        ' set and its ID and week columns fixed.
        objBand.OptionsBehavior.AllowAddRows = DefaultBoolean.False
        objBand.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False


        objBand.Columns(0).OptionsColumn.ReadOnly = True
        objBand.Columns(1).OptionsColumn.ReadOnly = True
        objBand.OptionsCustomization.AllowFilter = False
        objBand.OptionsCustomization.AllowSort = False
        objBand.OptionsCustomization.AllowColumnMoving = False

        ' Each band caption is set through a column in that band. Setting the caption on every
        ' even column from 2 to 20 implies each band holds one pair; for example, column 6 names
        ' band #3, which also holds column 7.
        objBand.Columns.Item(0).OwnerBand.Caption = itm1091
        objBand.Columns.Item(2).OwnerBand.Caption = itm1092 & " #1"
        objBand.Columns.Item(4).OwnerBand.Caption = itm1092 & " #2"
        objBand.Columns.Item(6).OwnerBand.Caption = itm1092 & " #3"
        objBand.Columns.Item(8).OwnerBand.Caption = itm1092 & " #4"
        objBand.Columns.Item(10).OwnerBand.Caption = itm1092 & " #5"
        objBand.Columns.Item(12).OwnerBand.Caption = itm1092 & " #6"
        objBand.Columns.Item(14).OwnerBand.Caption = itm1092 & " #7"
        objBand.Columns.Item(16).OwnerBand.Caption = itm1092 & " #8"
        objBand.Columns.Item(18).OwnerBand.Caption = itm1092 & " #9"
        objBand.Columns.Item(20).OwnerBand.Caption = itm1092 & " #10"
        objBand.Columns.Item(22).OwnerBand.Caption = itm1093 'Maximum Gap 

        objBand.Columns(0).Caption = itm1094 'System ID
        objBand.Columns(1).Caption = itm1095 'Week

        objBand.Columns(2).Caption = itm1096  'Time
        objBand.Columns(3).Caption = itm1097  'Status
        objBand.Columns(4).Caption = itm1096  'Time
        objBand.Columns(5).Caption = itm1097  'Status
        objBand.Columns(6).Caption = itm1096  'Time
        objBand.Columns(7).Caption = itm1097  'Status
        objBand.Columns(8).Caption = itm1096  'Time
        objBand.Columns(9).Caption = itm1097  'Status
        objBand.Columns(10).Caption = itm1096  'Time
        objBand.Columns(11).Caption = itm1097  'Status
        objBand.Columns(12).Caption = itm1096  'Time
        objBand.Columns(13).Caption = itm1097  'Status
        objBand.Columns(14).Caption = itm1096  'Time
        objBand.Columns(15).Caption = itm1097  'Status
        objBand.Columns(16).Caption = itm1096  'Time
        objBand.Columns(17).Caption = itm1097  'Status
        objBand.Columns(18).Caption = itm1096  'Time
        objBand.Columns(19).Caption = itm1097  'Status
        objBand.Columns(20).Caption = itm1096  'Time
        objBand.Columns(21).Caption = itm1097  'Status
        objBand.Columns(22).Caption = itm1098  'Priority
        objBand.Columns(23).Caption = itm1099  'Interval


        ' Field names are assigned by position after binding. Columns 2 to 21 hold ten start/end
        ' pairs, for example column 4 is TimescheduleTime2S and column 5 is TimescheduleTime2E.
        ' Columns 22 and 23 keep whatever field names they already had.
        objBand.Columns(0).FieldName = "IDX"                   'System ID
        objBand.Columns(1).FieldName = "TimescheduleWeekID"    'Week

        objBand.Columns(2).FieldName = "TimescheduleTime1S"
        objBand.Columns(3).FieldName = "TimescheduleTime1E"
        objBand.Columns(4).FieldName = "TimescheduleTime2S"
        objBand.Columns(5).FieldName = "TimescheduleTime2E"
        objBand.Columns(6).FieldName = "TimescheduleTime3S"
        objBand.Columns(7).FieldName = "TimescheduleTime3E"
        objBand.Columns(8).FieldName = "TimescheduleTime4S"
        objBand.Columns(9).FieldName = "TimescheduleTime4E"
        objBand.Columns(10).FieldName = "TimescheduleTime5S"
        objBand.Columns(11).FieldName = "TimescheduleTime5E"
        objBand.Columns(12).FieldName = "TimescheduleTime6S"
        objBand.Columns(13).FieldName = "TimescheduleTime6E"
        objBand.Columns(14).FieldName = "TimescheduleTime7S"
        objBand.Columns(15).FieldName = "TimescheduleTime7E"
        objBand.Columns(16).FieldName = "TimescheduleTime8S"
        objBand.Columns(17).FieldName = "TimescheduleTime8E"
        objBand.Columns(18).FieldName = "TimescheduleTime9S"
        objBand.Columns(19).FieldName = "TimescheduleTime9E"
        objBand.Columns(20).FieldName = "TimescheduleTime10S"
        objBand.Columns(21).FieldName = "TimescheduleTime10E"

        ' The ID column stays bound but is hidden.
        objBand.Columns(0).Visible = False

        ' Replaces each week ID with a label: "1" to "7" become itm1101 to itm1107, and "8" to
        ' "10" become itm1108 with " #1" to " #3". For example, a row with ID 9 shows itm1108 & "
        ' #2". Any other value is left as it is.
        For i = 0 To objBand.DataRowCount - 1

            strKey = objBand.GetRowCellValue(i, objBand.Columns(1)).ToString

            Select Case strKey

                Case "1"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1101)

                Case "2"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1102)

                Case "3"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1103)

                Case "4"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1104)

                Case "5"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1105)

                Case "6"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1106)

                Case "7"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1107)

                Case "8"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1108 & " #1")

                Case "9"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1108 & " #2")

                Case "10"
                    objBand.SetRowCellValue(i, objBand.Columns(1), itm1108 & " #3")

            End Select


            ' Time cells holding "9999" in any of the twenty time columns are set to an empty
            ' string.
            For j = 2 To 21

                objTime = objBand.GetRowCellValue(i, objBand.Columns(j)).ToString

                Select Case objTime

                    Case "9999"
                        objBand.SetRowCellValue(i, objBand.Columns(j), "")

                End Select


            Next


        Next

        objBand.BestFitColumns()

        ' Focus is drawn around the cell, and the focused row gets a transparent background, so
        ' the colours from the RowStyle handler stay visible.
        objBand.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        objBand.Appearance.FocusedRow.BackColor = Color.Transparent


        ' Columns 2 to 21 share RepositoryItemTextEdit1. Its mask is used for display, and
        ' literals are not stored with the value.
        For i = 2 To 21
            gvBandedTimeIntervalList.Columns(i).ColumnEdit = RepositoryItemTextEdit1
        Next
        With RepositoryItemTextEdit1
            .Mask.UseMaskAsDisplayFormat = True
            .Mask.SaveLiteral = False
        End With

        gvBandedTimeIntervalList.EndUpdate()

    End Sub
#End Region

#Region "Controls - Company (New)"
    Private Sub gvBandedTimeIntervalList_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvBandedTimeIntervalList.CellValueChanging
    End Sub

    ''' <summary>
    ''' Colours each data row by the week label that setDisplayDefaultTimeschedule wrote into column
    ''' 1. Rows labelled itm1108 #1 to #3 are GreenYellow, itm1101 rows are OrangeRed and itm1107
    ''' rows are Aqua.
    ''' </summary>
    Private Sub gvBandedTimeIntervalList_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvBandedTimeIntervalList.RowStyle

        Dim strKey As String
        Dim strTime As String
        Dim i As Integer
        Dim objBand As DevExpress.XtraGrid.Views.Grid.GridView

        Try

            objBand = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            If e.RowHandle >= 0 Then

                ' The comparison uses display text, so it matches the labels rather than the
                ' numeric week IDs.
                strKey = objBand.GetRowCellDisplayText(e.RowHandle, objBand.Columns(1))

                If strKey = itm1108 & " #1" Or _
                   strKey = itm1108 & " #2" Or _
                   strKey = itm1108 & " #3" Then
                    e.Appearance.ForeColor = Color.GreenYellow
                End If

                If strKey = itm1101 Then
                    e.Appearance.ForeColor = Color.OrangeRed
                End If

                If strKey = itm1107 Then
                    e.Appearance.ForeColor = Color.Aqua
                End If

            End If

            ' This check sits outside the row-handle test, so it also runs for negative handles.
            ' The empty Catch discards any exception it or the styling above throws.
            For i = 2 To 21

                strTime = objBand.GetRowCellValue(e.RowHandle, objBand.Columns(i)).ToString

                Select Case strTime

                    ' Blanks "9999" time values again while rows are styled, so the same cleanup
                    ' as in setDisplayDefaultTimeschedule is repeated whenever a row is drawn.
                    Case "9999"
                        objBand.SetRowCellValue(e.RowHandle, objBand.Columns(i), "")

                End Select

            Next

        Catch ex As Exception
        End Try

    End Sub
#End Region

End Class
