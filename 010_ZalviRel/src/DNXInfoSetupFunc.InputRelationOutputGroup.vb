' Edits and stores input-relation output groups: each group is a header row in
' Input_Relation_Output_Group_Code tied to one input from System_Device_Input, plus one
' Input_Relation_Output_Group_List row per output. Two in-memory lists back the form's two grids:
' myInputRelationOutputList holds outputs still available and myInputRelationOutputGroupOutputList
' holds outputs in the group. Add, Remove and the two Sync methods move or drop entries by
' matching name, area and floor, then rebind the grids. SaveInputRelationOutputGroup validates the
' form, checks that no other group already uses the chosen input, then writes the header followed
' by one list row per group grid row. DeleteInputRelationOutputGroup removes both tables' rows for
' the code in the code combo, whereas Save only inserts.
Imports System.Data.OleDb
Imports CyteTecon

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Outputs in the group being edited, as InputRelationOutputGroupList entries bound to
    ''' grdFuInputRelationOutputListOfOutputGroup.
    ''' </summary>
    ''' <summary>
    ''' Outputs not in the group, as OutputList entries bound to grdFuInputRelationOutputList.
    ''' </summary>

    Private Function SaveInputRelationOutputGroup() As Boolean

        ' Writes nothing and returns False when the name or code is empty or the chosen input is
        ' already used by another group, because Exit Function leaves the Boolean result at its
        ' default False. Otherwise it inserts the rows and returns True, since no later step sets
        ' False.
        Dim intLoop As Integer

        Dim strSQLCmd As String = ""
        Dim strSystemWorkID As String = ""

        Dim strOutputGroupOutputDeviceName As String = ""
        Dim strOutputGroupOutputDeviceID As String = ""
        Dim strOutputGroupOutputDeviceOutputID As String = ""
        Dim strOutputGroupOutputDeviceOutputMode As String = ""
        Dim strOutputGroupOutputDeviceONTime As String = ""
        Dim strOutputGroupOutputDeviceOFFTime As String = ""
        Dim strOutputGroupOutputDeviceOperationCount As String = ""

        Dim strOutputGroupInputDeviceName As String = ""
        Dim strOutputGroupInputDeviceID As String = ""
        Dim strOutputGroupInputDeviceInputID As String = ""
        Dim strOutputGroupInputDeviceInputStatusType As String = ""

        Dim blnResult As Boolean

        blnResult = False

        If Not ValidCheckInputRelationOutputGroup() Then
            Exit Function
        End If

        ' An empty input combo skips both the uniqueness check and the lookup, so the header row
        ' is stored with empty SystemWorkID, DeviceID, InputID and InputStatusType.
        If cmbInputRelationOutputGroupInputDevice.Text <> "" Then
            If Not ValidCheckInputDeviceInOutputGroup(cmbInputRelationOutputGroupInputDevice.Text) Then
                ' msg1801 is shown and focus returns to the input combo so the user can pick
                ' another input before saving again.
                MsgBox(msg1801, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "VantagePoint")
                cmbInputRelationOutputGroupInputDevice.Focus()
                Exit Function
            End If
            strSQLCmd = "SELECT * FROM System_Device_Input" & " WHERE InputName = N'" & Replace(cmbInputRelationOutputGroupInputDevice.Text, "'", "''") & "'"
            Dim myReader As OleDbDataReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)
            If myReader.HasRows Then
                ' If several inputs share this name, the values from the last row read are kept;
                ' if none match, the four strings stay empty and are inserted as empty text.
                While myReader.Read = True
                    ' strOutputGroupInputDeviceName holds the input's SystemWorkID here and is
                    ' written to the header's SystemWorkID column.
                    strOutputGroupInputDeviceName = myReader.Item("SystemWorkID").ToString()
                    strOutputGroupInputDeviceID = myReader.Item("DeviceID").ToString()
                    strOutputGroupInputDeviceInputID = myReader.Item("InputID").ToString()
                    strOutputGroupInputDeviceInputStatusType = myReader.Item("InputStatusType").ToString()
                End While
            End If
            myReader.Close()
        End If

        ' Each text value is wrapped as N'...' with its single quotes doubled, so a group name
        ' such as A'B is stored as A'B.
        strSQLCmd = "INSERT INTO Input_Relation_Output_Group_Code"
        strSQLCmd = strSQLCmd & " (InputRelationOutputGroupCode, InputRelationOutputGroupName, SystemWorkID, DeviceID, InputID, InputStatusType)"
        strSQLCmd = strSQLCmd & " VALUES("
        strSQLCmd = strSQLCmd & "N'" & Replace(cmbInputRelationOutputGroupCode.Text, "'", "''") & "',"
        strSQLCmd = strSQLCmd & "N'" & Replace(txtInputRelationOutputGroupName.Text, "'", "''") & "',"
        strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupInputDeviceName, "'", "''") & "',"
        strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupInputDeviceID, "'", "''") & "',"
        strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupInputDeviceInputID, "'", "''") & "',"
        strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupInputDeviceInputStatusType, "'", "''") & "')"
        DatabaseHelper.cmdExcuteNonQuery(strSQLCmd)

        ' DataRowCount counts the group grid's data rows, so one list row is inserted per output
        ' in the group; an empty group leaves only the header row.
        For intLoop = 0 To gvFuInputRelationOutputListOfOutputGroup.DataRowCount - 1
            ' Columns 0 to 6 follow the caption order set in Add and Remove: output name, area,
            ' floor, mode, ON time, OFF time and count.
            strOutputGroupOutputDeviceName = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(0)).ToString()
            strOutputGroupOutputDeviceID = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(1)).ToString()
            strSystemWorkID = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(2)).ToString()

            ' The DeviceID and OutputID written below come from CommonFunctions lookups by the
            ' output name in column 0, not from the grid cells.
            strOutputGroupOutputDeviceID = CommonFunctions.getDeviceID(gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(0)).ToString, "Output")
            strOutputGroupOutputDeviceOutputID = CommonFunctions.getID(strOutputGroupOutputDeviceID, gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(0)).ToString, "Output")

            strOutputGroupOutputDeviceOutputMode = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(3)).ToString()
            strOutputGroupOutputDeviceONTime = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(4)).ToString()
            strOutputGroupOutputDeviceOFFTime = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(5)).ToString()
            strOutputGroupOutputDeviceOperationCount = gvFuInputRelationOutputListOfOutputGroup.GetRowCellValue(intLoop, gvFuInputRelationOutputListOfOutputGroup.Columns(6)).ToString()

            ' The mode text shown in the grid is turned into a numeric code from 0 to 9. Text that
            ' matches none of the cases keeps the raw grid values for all four fields.
            Select Case strOutputGroupOutputDeviceOutputMode
                ' An empty mode stores all four fields as empty strings, not zeros.
                Case ""
                    strOutputGroupOutputDeviceOutputMode = ""
                    strOutputGroupOutputDeviceONTime = ""
                    strOutputGroupOutputDeviceOFFTime = ""
                    strOutputGroupOutputDeviceOperationCount = ""
                Case itm0061
                    strOutputGroupOutputDeviceOutputMode = "0"
                    strOutputGroupOutputDeviceONTime = "0"
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                ' Only the ON time is kept for itm0062. A cell reading "1" & itm1002, as Add
                ' creates it, loses the itm1002 text and spaces and becomes "1", so the row is
                ' stored as mode 1, ON 1, OFF 0 and count 0. A trimmed value equal to itm1005 is
                ' stored as 65535.
                Case itm0062
                    strOutputGroupOutputDeviceOutputMode = "1"
                    strOutputGroupOutputDeviceONTime = Trim(Replace(strOutputGroupOutputDeviceONTime, itm1002, ""))
                    strOutputGroupOutputDeviceONTime = IIf(strOutputGroupOutputDeviceONTime = itm1005, "65535", strOutputGroupOutputDeviceONTime)
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                ' itm0063 keeps ON time, OFF time and count. The count strips itm1004 instead of
                ' itm1002, and each of the three values becomes 65535 when it equals itm1005 after
                ' trimming.
                Case itm0063
                    strOutputGroupOutputDeviceOutputMode = "2"
                    strOutputGroupOutputDeviceONTime = Trim(Replace(strOutputGroupOutputDeviceONTime, itm1002, ""))
                    strOutputGroupOutputDeviceONTime = IIf(strOutputGroupOutputDeviceONTime = itm1005, "65535", strOutputGroupOutputDeviceONTime)
                    strOutputGroupOutputDeviceOFFTime = Trim(Replace(strOutputGroupOutputDeviceOFFTime, itm1002, ""))
                    strOutputGroupOutputDeviceOFFTime = IIf(strOutputGroupOutputDeviceOFFTime = itm1005, "65535", strOutputGroupOutputDeviceOFFTime)
                    strOutputGroupOutputDeviceOperationCount = Trim(Replace(strOutputGroupOutputDeviceOperationCount, itm1004, ""))
                    strOutputGroupOutputDeviceOperationCount = IIf(strOutputGroupOutputDeviceOperationCount = itm1005, "65535", strOutputGroupOutputDeviceOperationCount)
                ' itm0064 to itm0068, like itm0061, carry no timing and store 0 for ON time, OFF
                ' time and count.
                Case itm0064
                    strOutputGroupOutputDeviceOutputMode = "3"
                    strOutputGroupOutputDeviceONTime = "0"
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                Case itm0065
                    strOutputGroupOutputDeviceOutputMode = "4"
                    strOutputGroupOutputDeviceONTime = "0"
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                Case itm0066
                    strOutputGroupOutputDeviceOutputMode = "5"
                    strOutputGroupOutputDeviceONTime = "0"
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                Case itm0067
                    strOutputGroupOutputDeviceOutputMode = "6"
                    strOutputGroupOutputDeviceONTime = "0"
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                Case itm0068
                    strOutputGroupOutputDeviceOutputMode = "7"
                    strOutputGroupOutputDeviceONTime = "0"
                    strOutputGroupOutputDeviceOFFTime = "0"
                    strOutputGroupOutputDeviceOperationCount = "0"
                ' itm0069 and itm0070 convert their three values exactly as itm0063 does and
                ' differ only in the mode code they store.
                Case itm0069
                    strOutputGroupOutputDeviceOutputMode = "8"
                    strOutputGroupOutputDeviceONTime = Trim(Replace(strOutputGroupOutputDeviceONTime, itm1002, ""))
                    strOutputGroupOutputDeviceONTime = IIf(strOutputGroupOutputDeviceONTime = itm1005, "65535", strOutputGroupOutputDeviceONTime)
                    strOutputGroupOutputDeviceOFFTime = Trim(Replace(strOutputGroupOutputDeviceOFFTime, itm1002, ""))
                    strOutputGroupOutputDeviceOFFTime = IIf(strOutputGroupOutputDeviceOFFTime = itm1005, "65535", strOutputGroupOutputDeviceOFFTime)
                    strOutputGroupOutputDeviceOperationCount = Trim(Replace(strOutputGroupOutputDeviceOperationCount, itm1004, ""))
                    strOutputGroupOutputDeviceOperationCount = IIf(strOutputGroupOutputDeviceOperationCount = itm1005, "65535", strOutputGroupOutputDeviceOperationCount)
                Case itm0070
                    strOutputGroupOutputDeviceOutputMode = "9"
                    strOutputGroupOutputDeviceONTime = Trim(Replace(strOutputGroupOutputDeviceONTime, itm1002, ""))
                    strOutputGroupOutputDeviceONTime = IIf(strOutputGroupOutputDeviceONTime = itm1005, "65535", strOutputGroupOutputDeviceONTime)
                    strOutputGroupOutputDeviceOFFTime = Trim(Replace(strOutputGroupOutputDeviceOFFTime, itm1002, ""))
                    strOutputGroupOutputDeviceOFFTime = IIf(strOutputGroupOutputDeviceOFFTime = itm1005, "65535", strOutputGroupOutputDeviceOFFTime)
                    strOutputGroupOutputDeviceOperationCount = Trim(Replace(strOutputGroupOutputDeviceOperationCount, itm1004, ""))
                    strOutputGroupOutputDeviceOperationCount = IIf(strOutputGroupOutputDeviceOperationCount = itm1005, "65535", strOutputGroupOutputDeviceOperationCount)
            End Select
            ' Each list row carries the group code from the code combo, which ties it to the
            ' header row inserted above. SystemWorkID is written as the fixed text '1'.
            strSQLCmd = "INSERT INTO Input_Relation_Output_Group_List"
            strSQLCmd = strSQLCmd & " (InputRelationOutputGroupCode, SystemWorkID, DeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount)"
            strSQLCmd = strSQLCmd & " VALUES("
            strSQLCmd = strSQLCmd & "N'" & Replace(cmbInputRelationOutputGroupCode.Text, "'", "''") & "',"
            strSQLCmd = strSQLCmd & "N'1',"
            strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupOutputDeviceID, "'", "''") & "',"
            strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupOutputDeviceOutputID, "'", "''") & "',"
            strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupOutputDeviceOutputMode, "'", "''") & "',"
            strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupOutputDeviceONTime, "'", "''") & "',"
            strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupOutputDeviceOFFTime, "'", "''") & "',"
            strSQLCmd = strSQLCmd & "N'" & Replace(strOutputGroupOutputDeviceOperationCount, "'", "''") & "')"
            DatabaseHelper.cmdExcuteNonQuery(strSQLCmd)
        Next

        blnResult = True

        Return blnResult

    End Function

    ''' <summary>
    ''' Deletes the header row and then every list row stored under the code in the code combo, as
    ''' two separate commands, and always returns True. A code with no stored rows deletes nothing.
    ''' Running it before SaveInputRelationOutputGroup clears earlier rows for the same code,
    ''' because Save only inserts.
    ''' </summary>
    Private Function DeleteInputRelationOutputGroup() As Boolean

        Dim strSQLCmd As String = ""

        Dim blnResult As Boolean = False

        strSQLCmd = "DELETE FROM Input_Relation_Output_Group_Code"
        strSQLCmd = strSQLCmd & " WHERE InputRelationOutputGroupCode = N'" & Replace(cmbInputRelationOutputGroupCode.Text, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQLCmd)

        strSQLCmd = "DELETE FROM Input_Relation_Output_Group_List"
        strSQLCmd = strSQLCmd & " WHERE InputRelationOutputGroupCode = N'" & Replace(cmbInputRelationOutputGroupCode.Text, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQLCmd)

        blnResult = True

        Return blnResult
    End Function

    ''' <summary>
    ''' Checks both required fields and marks every empty one, so the user sees all errors at once.
    ''' When both are empty, focus ends on the code combo because it is checked last. The error text
    ''' is a single space, which is non-empty, so ErrorProvider shows its icon with no message.
    ''' </summary>
    Private Function ValidCheckInputRelationOutputGroup() As Boolean

        Dim blnResult As Boolean = True

        ' Marks from an earlier check are cleared first, so fields that have since been filled
        ' lose their icon.
        ErrorProvider.Clear()

        If txtInputRelationOutputGroupName.Text = "" Then
            blnResult = False
            txtInputRelationOutputGroupName.Focus()
            ErrorProvider.SetError(txtInputRelationOutputGroupName, " ")
        End If

        If cmbInputRelationOutputGroupCode.Text = "" Then
            blnResult = False
            cmbInputRelationOutputGroupCode.Focus()
            ErrorProvider.SetError(cmbInputRelationOutputGroupCode, " ")
        End If

        Return blnResult

    End Function

    ''' <summary>
    ''' Returns False when another stored group already uses the same SystemWorkID, DeviceID, InputID
    ''' and InputStatusType as the named input; the group stored under the code being saved is left out.
    ''' </summary>
    Private Function ValidCheckInputDeviceInOutputGroup(ByVal paOutputGroupInputDevice As String) As Boolean

        Dim strSQLCmd As String = ""
        Dim strSystemWorkID As String = ""

        Dim strOutputGroupInputDeviceID As String = ""
        Dim strOutputGroupInputDeviceInputID As String = ""
        Dim strOutputGroupInputDeviceInputStatusType As String = ""

        Dim blnResult As Boolean = True

        ' When the combo's first entry is selected, the check is skipped and True is returned.
        ' Typed text that is not in the list gives SelectedIndex -1, so that text is still
        ' checked.
        If cmbInputRelationOutputGroupInputDevice.SelectedIndex <> 0 Then
            ' 取出Input設備資料
            strSQLCmd = "SELECT * FROM System_Device_Input" & " WHERE InputName = N'" & Replace(paOutputGroupInputDevice, "'", "''") & "'"
            ' If no input has this name, the four values stay empty and the next query looks for
            ' groups stored with empty input fields.
            Dim myReader As OleDbDataReader = DatabaseHelper.cmdExcuteReader(strSQLCmd)
            If myReader.HasRows Then
                While myReader.Read = True
                    strSystemWorkID = myReader.Item("SystemWorkID").ToString()
                    strOutputGroupInputDeviceID = myReader.Item("DeviceID").ToString()
                    strOutputGroupInputDeviceInputID = myReader.Item("InputID").ToString()
                    strOutputGroupInputDeviceInputStatusType = myReader.Item("InputStatusType").ToString()
                End While
            End If
            myReader.Close()

            strSQLCmd = "SELECT * FROM Input_Relation_Output_Group_Code"
            strSQLCmd &= "  WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "' AND DeviceID = N'" & Replace(strOutputGroupInputDeviceID, "'", "''") & "' AND InputID = N'" & Replace(strOutputGroupInputDeviceInputID, "'", "''") & "' AND InputStatusType = N'" & Replace(strOutputGroupInputDeviceInputStatusType, "'", "''") & "'"
            ' OleDb binds ? placeholders by position, so the parameter name given below plays no
            ' part in matching. The current code is excluded so that saving a group again does not
            ' clash with its own stored header.
            Dim cmd As New OleDbCommand(strSQLCmd & " AND InputRelationOutputGroupCode <> ?", DatabaseHelper.gDatabaseConnection)
            cmd.Parameters.AddWithValue("@InputRelationOutputGroupCode", cmbInputRelationOutputGroupCode.Text)
            Dim myReader2 As OleDbDataReader = cmd.ExecuteReader()
            ' Any matching row makes the result False; the loop only reads the rows through to the
            ' end.
            If myReader2.HasRows Then
                While myReader2.Read = True
                    blnResult = False
                End While
            End If
            myReader2.Close()
        End If

        Return blnResult

    End Function

    ''' <summary>
    ''' Moves the rows selected in the available grid into the group. Each one gets a new group
    ''' entry with mode itm0062, ON time "1" &amp; itm1002, and empty OFF time and count, and its
    ''' match by name, area and floor is removed from myInputRelationOutputList.
    ''' </summary>
    Private Sub AddInputRelationOutputGroup()

        Dim intRow As Integer
        Dim pdIndex() As Integer

        Dim tmpList As New ArrayList
        Dim tmpOutput As OutputList
        Dim tmpInputRelationOutputGroupOutputList As OutputList
        Dim DelIndex As Integer
        ' The selected row handles are taken once before the loop, so moving the focused row to
        ' read each one does not change which rows are processed.
        pdIndex = gvFuInputRelationOutputList.GetSelectedRows()

        For intRow = 0 To gvFuInputRelationOutputList.SelectedRowsCount - 1
            gvFuInputRelationOutputList.FocusedRowHandle = pdIndex(intRow)
            myInputRelationOutputGroupOutputList.Add(New InputRelationOutputGroupList(CType(gvFuInputRelationOutputList.GetFocusedRowCellValue(gvFuInputRelationOutputList.Columns(0)), String), CType(gvFuInputRelationOutputList.GetFocusedRowCellValue(gvFuInputRelationOutputList.Columns(1)), String), CType(gvFuInputRelationOutputList.GetFocusedRowCellValue(gvFuInputRelationOutputList.Columns(2)), String), itm0062, "1" & itm1002, "", ""))
            tmpList.Add(New OutputList(CType(gvFuInputRelationOutputList.GetFocusedRowCellValue(gvFuInputRelationOutputList.Columns(0)), String), CType(gvFuInputRelationOutputList.GetFocusedRowCellValue(gvFuInputRelationOutputList.Columns(1)), String), CType(gvFuInputRelationOutputList.GetFocusedRowCellValue(gvFuInputRelationOutputList.Columns(2)), String)))
        Next
        ' Removal waits until every selected row has been read, so the handles in pdIndex still
        ' refer to the rows the user selected.
        For intRow = 0 To tmpList.Count - 1
            tmpOutput = tmpList(intRow)
            ' The scan runs backwards and stops at the first hit, so when entries are duplicated
            ' only the last one is removed for each selected row.
            For DelIndex = myInputRelationOutputList.Count - 1 To 0 Step -1
                tmpInputRelationOutputGroupOutputList = myInputRelationOutputList(DelIndex)
                '移除Output Temp List裡面的值
                If tmpOutput.OutputName = tmpInputRelationOutputGroupOutputList.OutputName And tmpOutput.OutputLocationArea = tmpInputRelationOutputGroupOutputList.OutputLocationArea And tmpOutput.OutputLocationFloor = tmpInputRelationOutputGroupOutputList.OutputLocationFloor Then
                    myInputRelationOutputList.RemoveAt(DelIndex)
                    Exit For
                End If
            Next
        Next
        ' Each DataSource is set to Nothing before the same list is assigned again, which makes
        ' the grid rebind and show the changed contents.
        grdFuInputRelationOutputListOfOutputGroup.DataSource = Nothing
        grdFuInputRelationOutputList.DataSource = Nothing

        grdFuInputRelationOutputListOfOutputGroup.DataSource = myInputRelationOutputGroupOutputList
        grdFuInputRelationOutputList.DataSource = myInputRelationOutputList

        gvFuInputRelationOutputListOfOutputGroup.RefreshData()
        gvFuInputRelationOutputList.RefreshData()

        gvFuInputRelationOutputListOfOutputGroup.BestFitColumns()
        gvFuInputRelationOutputList.BestFitColumns()

        ' Captions are applied again after the rebind. The group grid's columns 3 to 6 are the
        ' mode, ON time, OFF time and count that SaveInputRelationOutputGroup reads by index.
        gvFuInputRelationOutputList.Columns(0).Caption = grdColOutput
        gvFuInputRelationOutputList.Columns(1).Caption = grdColArea
        gvFuInputRelationOutputList.Columns(2).Caption = grdColFloor

        gvFuInputRelationOutputListOfOutputGroup.Columns(0).Caption = grdColOutput
        gvFuInputRelationOutputListOfOutputGroup.Columns(1).Caption = grdColArea
        gvFuInputRelationOutputListOfOutputGroup.Columns(2).Caption = grdColFloor
        gvFuInputRelationOutputListOfOutputGroup.Columns(3).Caption = grdColOPMode
        gvFuInputRelationOutputListOfOutputGroup.Columns(4).Caption = grdColOPONTime
        gvFuInputRelationOutputListOfOutputGroup.Columns(5).Caption = grdColOPOFFTime
        gvFuInputRelationOutputListOfOutputGroup.Columns(6).Caption = grdColOPCount

    End Sub

    ''' <summary>
    ''' Reverses Add: selected group rows go back to the available list as OutputList entries
    ''' carrying only name, area and floor, so their mode and timing values are dropped. For each
    ''' one, the last matching group entry is removed.
    ''' </summary>
    Private Sub RemoveInputRelationOutputGroup()
        ' An empty group grid returns at once, leaving both lists and both bindings unchanged.
        If gvFuInputRelationOutputListOfOutputGroup.RowCount <= 0 Then Exit Sub
        Dim intRow As Integer
        Dim pdIndex() As Integer
        Dim tmpList As New ArrayList
        Dim tmpOutput As OutputList
        Dim tmpInputRelationOutputGroupOutputList As InputRelationOutputGroupList
        Dim DelIndex As Integer

        pdIndex = gvFuInputRelationOutputListOfOutputGroup.GetSelectedRows()
        ' As in Add, handles are read before any entry is removed, so the selection still points
        ' at the rows the user chose.
        For intRow = 0 To gvFuInputRelationOutputListOfOutputGroup.SelectedRowsCount - 1
            gvFuInputRelationOutputListOfOutputGroup.FocusedRowHandle = pdIndex(intRow)
            myInputRelationOutputList.Add(New OutputList(CType(gvFuInputRelationOutputListOfOutputGroup.GetFocusedRowCellValue(gvFuInputRelationOutputListOfOutputGroup.Columns(0)), String), CType(gvFuInputRelationOutputListOfOutputGroup.GetFocusedRowCellValue(gvFuInputRelationOutputListOfOutputGroup.Columns(1)), String), CType(gvFuInputRelationOutputListOfOutputGroup.GetFocusedRowCellValue(gvFuInputRelationOutputListOfOutputGroup.Columns(2)), String)))

            tmpList.Add(New OutputList(CType(gvFuInputRelationOutputListOfOutputGroup.GetFocusedRowCellValue(gvFuInputRelationOutputListOfOutputGroup.Columns(0)), String), CType(gvFuInputRelationOutputListOfOutputGroup.GetFocusedRowCellValue(gvFuInputRelationOutputListOfOutputGroup.Columns(1)), String), CType(gvFuInputRelationOutputListOfOutputGroup.GetFocusedRowCellValue(gvFuInputRelationOutputListOfOutputGroup.Columns(2)), String)))
        Next
        For intRow = 0 To tmpList.Count - 1
            tmpOutput = tmpList(intRow)
            For DelIndex = myInputRelationOutputGroupOutputList.Count - 1 To 0 Step -1
                tmpInputRelationOutputGroupOutputList = myInputRelationOutputGroupOutputList(DelIndex)
                '移除Output Temp List裡面的值
                If tmpOutput.OutputName = tmpInputRelationOutputGroupOutputList.OutputName And tmpOutput.OutputLocationArea = tmpInputRelationOutputGroupOutputList.OutputLocationArea And tmpOutput.OutputLocationFloor = tmpInputRelationOutputGroupOutputList.OutputLocationFloor Then
                    myInputRelationOutputGroupOutputList.RemoveAt(DelIndex)
                    Exit For
                End If
            Next
        Next

        ' Both grids are rebound and their captions set again, in the same way as in
        ' AddInputRelationOutputGroup.
        grdFuInputRelationOutputListOfOutputGroup.DataSource = Nothing
        grdFuInputRelationOutputList.DataSource = Nothing

        grdFuInputRelationOutputListOfOutputGroup.DataSource = myInputRelationOutputGroupOutputList
        grdFuInputRelationOutputList.DataSource = myInputRelationOutputList

        gvFuInputRelationOutputListOfOutputGroup.RefreshData()
        gvFuInputRelationOutputList.RefreshData()

        gvFuInputRelationOutputList.BestFitColumns()
        gvFuInputRelationOutputListOfOutputGroup.BestFitColumns()

        gvFuInputRelationOutputList.Columns(0).Caption = grdColOutput
        gvFuInputRelationOutputList.Columns(1).Caption = grdColArea
        gvFuInputRelationOutputList.Columns(2).Caption = grdColFloor

        gvFuInputRelationOutputListOfOutputGroup.Columns(0).Caption = grdColOutput
        gvFuInputRelationOutputListOfOutputGroup.Columns(1).Caption = grdColArea
        gvFuInputRelationOutputListOfOutputGroup.Columns(2).Caption = grdColFloor
        gvFuInputRelationOutputListOfOutputGroup.Columns(3).Caption = grdColOPMode
        gvFuInputRelationOutputListOfOutputGroup.Columns(4).Caption = grdColOPONTime
        gvFuInputRelationOutputListOfOutputGroup.Columns(5).Caption = grdColOPOFFTime
        gvFuInputRelationOutputListOfOutputGroup.Columns(6).Caption = grdColOPCount


    End Sub

    ''' <summary>
    ''' Removes the last entry in the available list that matches the given name, area and floor,
    ''' then rebinds only that grid. With no match, the list is unchanged but the grid is still
    ''' rebound. Captions are not applied again here.
    ''' </summary>
    Private Sub SyncInputRelationOutputGroupOutputList(ByVal paOutputName As String, ByVal paOutputLocationArea As String, ByVal paOutputLocationFloor As String)

        Dim intOutputDeviceRow As Integer
        Dim tmpOutputDevice As OutputList

        For intOutputDeviceRow = myInputRelationOutputList.Count - 1 To 0 Step -1
            tmpOutputDevice = myInputRelationOutputList(intOutputDeviceRow)
            '移除Output Temp List裡面的值
            If paOutputName = tmpOutputDevice.OutputName And paOutputLocationArea = tmpOutputDevice.OutputLocationArea And paOutputLocationFloor = tmpOutputDevice.OutputLocationFloor Then
                myInputRelationOutputList.RemoveAt(intOutputDeviceRow)
                Exit For
            End If
        Next

        grdFuInputRelationOutputList.DataSource = Nothing
        grdFuInputRelationOutputList.DataSource = myInputRelationOutputList

        gvFuInputRelationOutputList.RefreshData()

        gvFuInputRelationOutputList.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Does the same as SyncInputRelationOutputGroupOutputList, but for the group list and its
    ''' grid; each call removes at most one entry, the last match found.
    ''' </summary>
    Private Sub SyncInputDeviceOutputGroupList(ByVal paOutputName As String, ByVal paOutputLocationArea As String, ByVal paOutputLocationFloor As String)

        Dim intOutputDeviceRow As Integer
        Dim tmpOutputDevice As InputRelationOutputGroupList

        For intOutputDeviceRow = myInputRelationOutputGroupOutputList.Count - 1 To 0 Step -1
            tmpOutputDevice = myInputRelationOutputGroupOutputList(intOutputDeviceRow)
            '移除Output Temp List裡面的值
            If paOutputName = tmpOutputDevice.OutputName And paOutputLocationArea = tmpOutputDevice.OutputLocationArea And paOutputLocationFloor = tmpOutputDevice.OutputLocationFloor Then
                myInputRelationOutputGroupOutputList.RemoveAt(intOutputDeviceRow)
                Exit For
            End If
        Next

        grdFuInputRelationOutputListOfOutputGroup.DataSource = Nothing
        grdFuInputRelationOutputListOfOutputGroup.DataSource = myInputRelationOutputGroupOutputList

        gvFuInputRelationOutputListOfOutputGroup.RefreshData()

        gvFuInputRelationOutputListOfOutputGroup.BestFitColumns()

    End Sub

End Class
