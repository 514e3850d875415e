' Edits fire-alarm door-lock groups keyed by the code in cmbFireGroupCode: the group's locks and
' input device are read from the database, and selected locks move between the group grid and the
' available-lock grid. DisplayFireDoorGroupInGrid rebuilds the available list with
' SetDoorLockListOfFireDoorGroup, then removes each group member from it through
' SyncFireDoorGroupDoorList, so no lock is listed twice. The two ArrayLists are the shared state,
' and every change to one is followed by setting the bound grid's DataSource to Nothing and back
' so the grid reads the list again. Validation checks the name and code fields and whether another
' group already uses the chosen input, and deletion removes a group's header rows and member rows
' by code.
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports CyteTecon.DatabaseHelper

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Locks in the chosen group, held as FireDoorLockGroupList items. The move routines keep each
    ''' lock in either this list or myFireDoorLockList, never both.
    ''' </summary>
    ''' <summary>
    ''' Enabled locks not yet in the group, held as DoorLockList items.
    ''' </summary>

    Private Function DeleteFireDoorLockGroup() As Boolean
        ' Removes the group's header rows from Fire_Alarm_Door_Group_Code, then its member rows
        ' from Fire_Alarm_Door_Group_List, both selected by the combo text. Each single quote is
        ' doubled, so a code such as A'1 is sent as N'A''1'. The result is True once both calls
        ' return and does not depend on how many rows were deleted.
        Dim SQL As String = ""
        Dim blnReturn As Boolean = False

        SQL = "DELETE FROM Fire_Alarm_Door_Group_Code"
        SQL = SQL & " WHERE FireAlarmCode = N'" & Replace(cmbFireGroupCode.Text, "'", "''") & "'"
        cmdExcuteNonQuery(SQL)

        SQL = "DELETE FROM Fire_Alarm_Door_Group_List"
        SQL = SQL & " WHERE FireAlarmCode = N'" & Replace(cmbFireGroupCode.Text, "'", "''") & "'"
        cmdExcuteNonQuery(SQL)
        blnReturn = True
        Return blnReturn
    End Function

    ''' <summary>
    ''' Both checks always run, so both empty controls get an error mark. The code check runs
    ''' second, so focus ends on cmbFireGroupCode when both fields are empty.
    ''' </summary>
    Private Function ValidCheckFireDoorLockGroup() As Boolean
        Dim blnReturn As Boolean = True
        Me.ErrorProvider.Clear()

        If txtFireDoorLockGroupName.Text = "" Then
            blnReturn = False
            txtFireDoorLockGroupName.Focus()
            ' A single-space message is not empty, so the provider shows its icon; passing an
            ' empty string would clear the error instead.
            Me.ErrorProvider.SetError(txtFireDoorLockGroupName, Space(1))
        End If

        If cmbFireGroupCode.Text = "" Then
            blnReturn = False
            cmbFireGroupCode.Focus()
            Me.ErrorProvider.SetError(cmbFireGroupCode, Space(1))
        End If
        Return blnReturn
    End Function

    Private Function ValidCheckFireInputDevice(ByVal paFireInputDeviceName As String) As Boolean
        Dim SQL As String = ""
        Dim strSystemWorkID As String = ""
        Dim strDeviceID As String = ""
        Dim strInputID As String = ""
        Dim strInputStatusType As String = ""
        Dim dr As System.Data.OleDb.OleDbDataReader
        Dim blnReturn As Boolean = True

        ' When the first entry of the input combo is selected, no query runs and the result stays
        ' True.
        If cmbFireInputDevice.SelectedIndex <> 0 Then
            SQL = "SELECT * FROM System_Device_Input WHERE InputName = N'" & Replace(paFireInputDeviceName, "'", "''") & "'"
            dr = cmdExcuteReader(SQL)
            If dr.HasRows Then
                ' If several inputs share the name, the IDs of the last row read are used. If none
                ' match, the four values keep their initial values and are matched as they are.
                Do While dr.Read
                    strSystemWorkID = dr("SystemWorkID").ToString
                    strDeviceID = dr("DeviceID").ToString
                    strInputID = dr("InputID").ToString
                    strInputStatusType = dr("InputStatusType").ToString
                Loop
            End If
            dr.Close()
            ' Any other group already bound to this input makes the result False; the group being
            ' saved, stored under the same code, is left out.
            SQL = "SELECT * FROM Fire_Alarm_Door_Group_Code"
            SQL = SQL & "  WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "' AND InputID = N'" & Replace(strInputID, "'", "''") & "' AND InputStatusType = N'" & Replace(strInputStatusType, "'", "''") & "'"

            ' OleDb binds "?" placeholders by position, not by name, so the parameter added next
            ' fills this single placeholder and its name plays no part.
            Dim cmd As New OleDbCommand(SQL & " AND FireAlarmCode <> ?", gDatabaseConnection)
            cmd.Parameters.AddWithValue("@FireAlarmCode", cmbFireGroupCode.Text)
            dr = cmd.ExecuteReader()
            If dr.HasRows Then
                ' The loop only drains the reader; a single matching row is enough to make the
                ' result False.
                Do While dr.Read
                    blnReturn = False
                Loop
            End If
            ' The reader is closed before returning so the shared connection is free for the next
            ' command.
            dr.Close()
        End If
        Return blnReturn
    End Function

    ''' <summary>
    ''' Copies each selected available lock into the group list and removes one matching entry from
    ''' the available list, keeping each lock in one list only. New group entries go to the end of
    ''' the group list and are not sorted.
    ''' </summary>
    Private Sub AddDoorLockOfFireGroup()
        Dim idx As Integer
        Dim selected() As Integer
        Dim SelectDoorLocklist As New System.Collections.ArrayList
        Dim SelectDoorLock As DoorLockList
        Dim tempDoorLock As DoorLockList
        ' The selected handles are read once, before focus starts moving, and each is then focused
        ' in turn so GetFocusedRowCellValue reads that row. Columns 0, 1 and 2 must hold name,
        ' area and floor, the order both constructors take. With handles 3 and 7 selected, focus
        ' ends on row 7.
        selected = gvFuDoorLockListInFireDoorGroupSetting.GetSelectedRows()
        For idx = 0 To gvFuDoorLockListInFireDoorGroupSetting.SelectedRowsCount - 1
            gvFuDoorLockListInFireDoorGroupSetting.FocusedRowHandle = selected(idx)
            myFireDoorLockGroupDoorLockList.Add(New FireDoorLockGroupList(CStr(gvFuDoorLockListInFireDoorGroupSetting.GetFocusedRowCellValue(gvFuDoorLockListInFireDoorGroupSetting.Columns(0))), CStr(gvFuDoorLockListInFireDoorGroupSetting.GetFocusedRowCellValue(gvFuDoorLockListInFireDoorGroupSetting.Columns(1))), CStr(gvFuDoorLockListInFireDoorGroupSetting.GetFocusedRowCellValue(gvFuDoorLockListInFireDoorGroupSetting.Columns(2)))))
            SelectDoorLocklist.Add(New DoorLockList(CStr(gvFuDoorLockListInFireDoorGroupSetting.GetFocusedRowCellValue(gvFuDoorLockListInFireDoorGroupSetting.Columns(0))), CStr(gvFuDoorLockListInFireDoorGroupSetting.GetFocusedRowCellValue(gvFuDoorLockListInFireDoorGroupSetting.Columns(1))), CStr(gvFuDoorLockListInFireDoorGroupSetting.GetFocusedRowCellValue(gvFuDoorLockListInFireDoorGroupSetting.Columns(2)))))
        Next
        For idx = 0 To SelectDoorLocklist.Count - 1
            SelectDoorLock = CType(SelectDoorLocklist(idx), DoorLockList)
            ' The scan runs backwards and stops at the first match on all three fields. If two
            ' available entries are identical, one selected row removes only one of them.
            For doorlock_index = myFireDoorLockList.Count - 1 To 0 Step -1
                tempDoorLock = CType(myFireDoorLockList(doorlock_index), DoorLockList)
                If SelectDoorLock.OutputName = tempDoorLock.OutputName And SelectDoorLock.OutputLocationArea = tempDoorLock.OutputLocationArea And SelectDoorLock.OutputLocationFloor = tempDoorLock.OutputLocationFloor Then
                    myFireDoorLockList.RemoveAt(doorlock_index)
                    Exit For
                End If
            Next
        Next
        ' Unbinding and rebinding makes each grid read its ArrayList again, since an ArrayList
        ' sends no change notice to a bound grid.
        grdFuDoorLockListOfFireDoorGroup.DataSource = Nothing
        grdFuDoorLockListInFireDoorGroupSetting.DataSource = Nothing
        grdFuDoorLockListOfFireDoorGroup.DataSource = myFireDoorLockGroupDoorLockList
        grdFuDoorLockListInFireDoorGroupSetting.DataSource = myFireDoorLockList

        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

        gvFuDoorLockListOfFireDoorGroup.BestFitColumns()
        gvFuDoorLockListInFireDoorGroupSetting.BestFitColumns()
        ' Captions are set again after rebinding, as the columns are filled from the new data
        ' source.
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Caption = grdColDoorLock
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Caption = grdColArea
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Caption = grdColFloor
        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Caption = grdColDoorLock
        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Caption = grdColArea
        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Caption = grdColFloor
    End Sub

    ''' <summary>
    ''' Does the reverse of AddDoorLockOfFireGroup: the selected group locks are appended to the end
    ''' of the available list, which therefore loses the order it was loaded in, and one matching
    ''' entry per selection leaves the group list. When the group grid has no rows the routine
    ''' returns at once.
    ''' </summary>
    Private Sub RemoveDoorOfFireGroup()
        If gvFuDoorLockListOfFireDoorGroup.RowCount <= 0 Then Exit Sub

        Dim idx As Integer
        Dim selected() As Integer
        Dim SelectDoorLocklist As New System.Collections.ArrayList
        Dim SelectDoorLock As DoorLockList
        Dim tempDoorLock As FireDoorLockGroupList

        selected = gvFuDoorLockListOfFireDoorGroup.GetSelectedRows()
        For idx = 0 To gvFuDoorLockListOfFireDoorGroup.SelectedRowsCount - 1
            gvFuDoorLockListOfFireDoorGroup.FocusedRowHandle = selected(idx)
            myFireDoorLockList.Add(New DoorLockList(CStr(gvFuDoorLockListOfFireDoorGroup.GetFocusedRowCellValue(gvFuDoorLockListOfFireDoorGroup.Columns(0))), CStr(gvFuDoorLockListOfFireDoorGroup.GetFocusedRowCellValue(gvFuDoorLockListOfFireDoorGroup.Columns(1))), CStr(gvFuDoorLockListOfFireDoorGroup.GetFocusedRowCellValue(gvFuDoorLockListOfFireDoorGroup.Columns(2)))))
            SelectDoorLocklist.Add(New DoorLockList(CStr(gvFuDoorLockListOfFireDoorGroup.GetFocusedRowCellValue(gvFuDoorLockListOfFireDoorGroup.Columns(0))), CStr(gvFuDoorLockListOfFireDoorGroup.GetFocusedRowCellValue(gvFuDoorLockListOfFireDoorGroup.Columns(1))), CStr(gvFuDoorLockListOfFireDoorGroup.GetFocusedRowCellValue(gvFuDoorLockListOfFireDoorGroup.Columns(2)))))
        Next
        For idx = 0 To SelectDoorLocklist.Count - 1
            SelectDoorLock = CType(SelectDoorLocklist(idx), DoorLockList)
            ' Only the first match from the end is removed, so an identical pair in the group list
            ' loses one entry per selected row.
            For doorlock_index = myFireDoorLockGroupDoorLockList.Count - 1 To 0 Step -1
                tempDoorLock = CType(myFireDoorLockGroupDoorLockList(doorlock_index), FireDoorLockGroupList)
                If SelectDoorLock.OutputName = tempDoorLock.OutputName And SelectDoorLock.OutputLocationArea = tempDoorLock.OutputLocationArea And SelectDoorLock.OutputLocationFloor = tempDoorLock.OutputLocationFloor Then
                    myFireDoorLockGroupDoorLockList.RemoveAt(doorlock_index)
                    Exit For
                End If
            Next
        Next
        grdFuDoorLockListOfFireDoorGroup.DataSource = Nothing
        grdFuDoorLockListInFireDoorGroupSetting.DataSource = Nothing
        grdFuDoorLockListOfFireDoorGroup.DataSource = myFireDoorLockGroupDoorLockList
        grdFuDoorLockListInFireDoorGroupSetting.DataSource = myFireDoorLockList

        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

        gvFuDoorLockListInFireDoorGroupSetting.BestFitColumns()
        gvFuDoorLockListOfFireDoorGroup.BestFitColumns()

        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Caption = grdColDoorLock
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Caption = grdColArea
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Caption = grdColFloor

        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Caption = grdColDoorLock
        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Caption = grdColArea
        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Caption = grdColFloor
    End Sub

    ''' <summary>
    ''' Removes one available lock matching all three values and rebinds only the available grid.
    ''' DisplayFireDoorGroupInGrid calls this once per group member, so the grid is rebound once for
    ''' each member read.
    ''' </summary>
    Private Sub SyncFireDoorGroupDoorList(ByVal paOutputName As String, ByVal paOutputLocationArea As String, ByVal paOutputLocationFloor As String)
        Dim tempDoorLock As DoorLockList
        For doorlock_index = myFireDoorLockList.Count - 1 To 0 Step -1
            tempDoorLock = CType(myFireDoorLockList(doorlock_index), DoorLockList)
            If paOutputName = tempDoorLock.OutputName And paOutputLocationArea = tempDoorLock.OutputLocationArea And paOutputLocationFloor = tempDoorLock.OutputLocationFloor Then
                myFireDoorLockList.RemoveAt(doorlock_index)
                Exit For
            End If
        Next

        grdFuDoorLockListInFireDoorGroupSetting.DataSource = Nothing
        grdFuDoorLockListInFireDoorGroupSetting.DataSource = myFireDoorLockList

        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

        gvFuDoorLockListInFireDoorGroupSetting.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Same removal as SyncFireDoorGroupDoorList, but on the group list and its grid.
    ''' </summary>
    Private Sub SyncFireDoorGroupList(ByVal paOutputName As String, ByVal paOutputLocationArea As String, ByVal paOutputLocationFloor As String)
        Dim tempDoorLock As FireDoorLockGroupList
        For doorlock_index = myFireDoorLockGroupDoorLockList.Count - 1 To 0 Step -1
            tempDoorLock = CType(myFireDoorLockGroupDoorLockList(doorlock_index), FireDoorLockGroupList)
            If paOutputName = tempDoorLock.OutputName And paOutputLocationArea = tempDoorLock.OutputLocationArea And paOutputLocationFloor = tempDoorLock.OutputLocationFloor Then
                myFireDoorLockGroupDoorLockList.RemoveAt(doorlock_index)
                Exit For
            End If
        Next

        grdFuDoorLockListOfFireDoorGroup.DataSource = Nothing
        grdFuDoorLockListOfFireDoorGroup.DataSource = myFireDoorLockGroupDoorLockList

        DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

        gvFuDoorLockListOfFireDoorGroup.BestFitColumns()
    End Sub

    Private Sub cmbFireGroupCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbFireGroupCode.KeyPress
        ' Every typed character is discarded, so the code can only change by choosing an item from
        ' the list.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Rebuilds the available list from scratch with every output of type '1' that is not disabled;
    ''' group members are removed afterwards by the caller.
    ''' </summary>
    Private Sub SetDoorLockListOfFireDoorGroup()
        Dim SQL As String = ""
        Dim dr As System.Data.OleDb.OleDbDataReader

        myFireDoorLockList.Clear()
        grdFuDoorLockListInFireDoorGroupSetting.DataSource = Nothing

        SQL = "SELECT * FROM System_Device_Output"
        ' A NULL OutputEnable counts as enabled: a row with NULL is listed, a row with '0' is not.
        SQL = SQL & " WHERE OutputType = N'1' AND (OutputEnable <> N'0' OR OutputEnable IS NULL)"
        dr = cmdExcuteReader(SQL)

        If dr.HasRows Then
            Do While dr.Read
                myFireDoorLockList.Add(New DoorLockList(dr("OutputName").ToString, _
                                                dr("OutputLocationArea").ToString, _
                                                dr("OutputLocationFloor").ToString))
            Loop
        End If
        dr.Close()

        grdFuDoorLockListInFireDoorGroupSetting.DataSource = myFireDoorLockList

        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Caption = grdColDoorLock
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Caption = grdColArea
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Caption = grdColFloor

        ' Columns are made visible and captioned here because this routine binds the grid to a
        ' list that has just been rebuilt.
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = True
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Visible = True
        DirectCast(gvFuDoorLockListInFireDoorGroupSetting, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Visible = True
        gvFuDoorLockListInFireDoorGroupSetting.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Loads the group named by the combo: first its member locks, with their names from
    ''' System_Device_Output, then its name and input device from the header table. It exits early
    ''' when no code is chosen or when the connection is closed.
    ''' </summary>
    Private Sub DisplayFireDoorGroupInGrid()
        Dim SQL As String = ""
        Dim dr As System.Data.OleDb.OleDbDataReader
        Dim List As New System.Collections.ArrayList

        If cmbFireGroupCode.Text = "" Then Exit Sub

        SQL = "SELECT        Fire_Alarm_Door_Group_List.FireAlarmCode, Fire_Alarm_Door_Group_List.SystemWorkID, Fire_Alarm_Door_Group_List.DeviceID, Fire_Alarm_Door_Group_List.OutputID, "
        SQL = SQL & "     System_Device_Output.OutputName, System_Device_Output.OutputLocationArea, System_Device_Output.OutputLocationFloor"
        ' Because of the inner join, a member row whose output no longer exists in
        ' System_Device_Output is not shown.
        SQL = SQL & " FROM Fire_Alarm_Door_Group_List INNER JOIN"
        SQL = SQL & "     System_Device_Output ON Fire_Alarm_Door_Group_List.SystemWorkID = System_Device_Output.SystemWorkID AND "
        SQL = SQL & "     Fire_Alarm_Door_Group_List.DeviceID = System_Device_Output.DeviceID AND Fire_Alarm_Door_Group_List.OutputID = System_Device_Output.OutputID"
        SQL = SQL & " WHERE FireAlarmCode = '" & Replace(Me.cmbFireGroupCode.Text, "'", "''") & "'"
        SQL = SQL & " ORDER BY OutputLocationArea, OutputLocationFloor, OutputName"

        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        dr = cmdExcuteReader(SQL)

        ' The first reader is used only to test HasRows. It is closed and the query is run again
        ' because SetDoorLockListOfFireDoorGroup opens its own reader on the same connection. If
        ' available holds A, B and C and the group holds B, the group list ends as [B] and
        ' available as [A, C].
        If dr.HasRows = True Then
            myFireDoorLockGroupDoorLockList.Clear()
            grdFuDoorLockListOfFireDoorGroup.DataSource = Nothing
            DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

            dr.Close()
            SetDoorLockListOfFireDoorGroup()
            dr = cmdExcuteReader(SQL)
            While dr.Read
                myFireDoorLockGroupDoorLockList.Add(New FireDoorLockGroupList(dr("OutputName").ToString, dr("OutputLocationArea").ToString, dr("OutputLocationFloor").ToString))
                SyncFireDoorGroupDoorList(dr("OutputName").ToString, dr("OutputLocationArea").ToString, dr("OutputLocationFloor").ToString)
            End While
            dr.Close()

            grdFuDoorLockListOfFireDoorGroup.DataSource = myFireDoorLockGroupDoorLockList
            DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()

            gvFuDoorLockListOfFireDoorGroup.BestFitColumns()
        Else
            txtFireDoorLockGroupName.Text = ""
            myFireDoorLockGroupDoorLockList.Clear()
            grdFuDoorLockListOfFireDoorGroup.DataSource = Nothing
            DirectCast(gvFuDoorLockListOfFireDoorGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()
            dr.Close()
            SetDoorLockListOfFireDoorGroup()
        End If
        ' The left outer join keeps the header row even when its input is missing from
        ' System_Device_Input. A database NULL gives "" through ToString, which IIf replaces with
        ' itm2101.
        SQL = "SELECT        Fire_Alarm_Door_Group_Code.FireAlarmCode, Fire_Alarm_Door_Group_Code.FireAlarmName, Fire_Alarm_Door_Group_Code.SystemWorkID, Fire_Alarm_Door_Group_Code.DeviceID, "
        SQL = SQL & "     Fire_Alarm_Door_Group_Code.InputID, Fire_Alarm_Door_Group_Code.InputStatusType, System_Device_Input.InputName, System_Device_Input.InputLocationArea, System_Device_Input.InputLocationFloor"
        SQL = SQL & " FROM Fire_Alarm_Door_Group_Code LEFT OUTER JOIN"
        SQL = SQL & "     System_Device_Input ON Fire_Alarm_Door_Group_Code.SystemWorkID = System_Device_Input.SystemWorkID AND "
        SQL = SQL & "     Fire_Alarm_Door_Group_Code.DeviceID = System_Device_Input.DeviceID AND Fire_Alarm_Door_Group_Code.InputID = System_Device_Input.InputID AND "
        SQL = SQL & "     Fire_Alarm_Door_Group_Code.InputStatusType = System_Device_Input.InputStatusType"
        SQL = SQL & " WHERE FireAlarmCode = '" & Replace(Me.cmbFireGroupCode.Text, "'", "''") & "'"

        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        dr = cmdExcuteReader(SQL)

        If dr.HasRows = True Then
            ' If several header rows share the code, the values of the last row read remain.
            While dr.Read
                txtFireDoorLockGroupName.Text = dr("FireAlarmName").ToString
                cmbFireInputDevice.Text = CStr(IIf(dr("InputName").ToString = "", itm2101, dr("InputName").ToString))
            End While
        Else
            ' With no header row the input combo shows itm2101. The name field keeps its value,
            ' which was cleared above only when the group had no members.
            cmbFireInputDevice.Text = itm2101
        End If
        dr.Close()

    End Sub

    ''' <summary>
    ''' Empties the name box and unbinds the member grid before the four reload routines run, in the
    ''' order shown.
    ''' </summary>
    Private Sub ClearInputRelationOutputGroupItems()
        txtInputRelationOutputGroupName.Text = ""
        grdFuInputRelationOutputListOfOutputGroup.DataSource = Nothing
        DirectCast(gvFuInputRelationOutputListOfOutputGroup, DevExpress.XtraGrid.Views.Base.ColumnView).RefreshData()
        LoadInputRelationOutputGroupItemList()
        SetOutputListOfInputRelationOutputGroup()
        SetInputRelationOutputGroupGridInitialize()
        LoadInputRelationOutputGroupTreeList()
    End Sub

End Class
