' Saves and deletes the output group set-up of one device across three tables, issuing each SQL
' statement through CyteTecon.DatabaseHelper.cmdExcuteNonQuery. SaveOutputSetUp calls
' ValidCheckOutputSetUp against the form's name, controller and code fields before it changes
' anything. It then removes the set-up's header and list rows and rewrites them from two grids,
' tagging rows from one grid "L" and rows from the other "G". Each grid row's mode label is turned
' into a digit code, and its time and count texts are normalised before the row is inserted.
' DeleteOutputSetUp removes the same header and list rows, plus the rows in
' System_Device_Output_Group_List that point at the set-up.
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

#Region " --- END CODE --- OUTPUT SET UP OF OUTPUT "
    ''' <summary>
    ''' Returns False without touching the database when validation fails, and True after all
    ''' statements have been issued. The three parameters key every delete and each list insert. The
    ''' header row takes its set-up ID from cmbFuOutputSetUpCode.Text and its name from
    ''' txtFuOutputSetUpName.Text.
    ''' </summary>
    Private Function SaveOutputSetUp(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paOutputSetupID As String) As Boolean
        Dim strSQL As String = ""
        Dim strOutputDeviceID As String = ""
        Dim strOutputSecurityID As String = ""
        Dim strOutputSystemWorkID As String = ""
        Dim strOutputName As String = ""
        Dim strOutputMode As String = ""
        Dim strOutputONTime As String = ""
        Dim strOutputOFFTime As String = ""
        Dim strOutputOperationCount As String = ""
        Dim strOutputLocalGlobalSelection As String = ""
        Dim iCount As Integer
        Dim strLoalGlobal As String
        Dim blnCheck As Boolean = False

        ' Validation runs before any delete, so a rejected form leaves the stored set-up exactly
        ' as it was.
        If Not ValidCheckOutputSetUp() Then Return blnCheck

        ' Existing header and list rows for this set-up are removed first, so saving an already
        ' stored set-up replaces its rows instead of adding a second copy beside the old ones.
        ' Each value is wrapped as an N'' literal with single quotes doubled, so a name such as
        ' Door's A is sent as N'Door''s A'.
        strSQL = "DELETE FROM System_Device_Output_Group_Set_Up_Code"
        strSQL = strSQL + " WHERE SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND OutputGroupSetUpID = N'" + Replace(paOutputSetupID, "'", "''") + "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' List rows go by the same three-part key as the header, so this clears both the L and the
        ' G rows of the set-up in one statement.
        strSQL = "DELETE FROM System_Device_Output_Group_Set_Up_List"
        strSQL = strSQL + " WHERE SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND OutputGroupSetUpID = N'" + Replace(paOutputSetupID, "'", "''") + "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' The header row is written even when both grids are empty, and in that case it is the
        ' only row stored for the set-up.
        strSQL = "INSERT INTO System_Device_Output_Group_Set_Up_Code"
        strSQL = strSQL + " (SystemWorkID, DeviceID, OutputGroupSetUpID, OutputGroupSetUpName)"
        strSQL = strSQL + " VALUES("
        strSQL = strSQL + "N'" + Replace(paSystemWorkID, "'", "''") + "',"
        strSQL = strSQL + "N'" + Replace(paDeviceID, "'", "''") + "',"
        strSQL = strSQL + "N'" + Replace(cmbFuOutputSetUpCode.Text, "'", "''") + "',"
        strSQL = strSQL + "N'" + Replace(txtFuOutputSetUpName.Text, "'", "''") + "')"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' DataRowCount counts the grid's data rows, so the loop runs zero times for an empty grid.
        ' Columns are read by position: 0 is the output name, 3 the mode label, 4 the ON time, 5
        ' the OFF time and 6 the operation count. Reordering the grid's columns therefore changes
        ' what gets saved.
        For iCount = 0 To gvFuOutputSetUpOutputListOfOutputSetUpLocal.DataRowCount - 1
            strOutputName = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(0)).ToString()
            strOutputMode = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(1)).ToString()
            strOutputLocalGlobalSelection = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(2)).ToString()

            ' The output name in column 0 is passed to getDeviceID with the category "Output", and
            ' the result goes into OutputDeviceID.
            strOutputDeviceID = getDeviceID(gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(0)).ToString, "Output")
            ' The device ID found above and the same output name are passed to getID, and its
            ' result is stored as OutputID. The lookups must run in this order because getID needs
            ' the device ID.
            strOutputSecurityID = getID(strOutputDeviceID, gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(0)).ToString, "Output")
            strOutputSystemWorkID = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(3)).ToString
            strOutputONTime = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(4)).ToString
            strOutputOFFTime = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(5)).ToString
            strOutputOperationCount = gvFuOutputSetUpOutputListOfOutputSetUpLocal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(6)).ToString

            ' The mode label in column 3 is compared with the labels itm0061 to itm0070, which map
            ' in that order to the codes "0" through "9". ON time, OFF time and count are then
            ' rewritten to suit the chosen code. A label that matches no case falls through
            ' unchanged, so the raw label and raw cell texts are inserted as they are.
            Select Case strOutputSystemWorkID
                ' An empty mode keeps all four values empty, so the row is still inserted, with a
                ' blank mode, blank times and a blank count.
                Case ""
                    strOutputSystemWorkID = ""
                    strOutputONTime = ""
                    strOutputOFFTime = ""
                    strOutputOperationCount = ""

                ' Codes 0 and 3 through 7 carry no timing, so ON time, OFF time and count are
                ' forced to "0" whatever the grid cells hold.
                Case itm0061
                    strOutputSystemWorkID = "0"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                ' Code 1 uses only the ON time. The itm1002 text is removed from the cell and the
                ' rest is trimmed, and a result equal to itm1005 is stored as 65535. For example,
                ' a cell reading "15" followed by the itm1002 text becomes "15". OFF time and
                ' count are forced to "0".
                Case itm0062
                    strOutputSystemWorkID = "1"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                ' Codes 2, 8 and 9 use all three values. Both times lose the itm1002 text, the
                ' count loses the itm1004 text, and each is trimmed. Any of the three that then
                ' equals itm1005 is stored as 65535.
                Case itm0063
                    strOutputSystemWorkID = "2"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = Trim(Replace(strOutputOFFTime, itm1002, ""))
                    strOutputOFFTime = CStr(IIf(strOutputOFFTime = itm1005, "65535", strOutputOFFTime))
                    strOutputOperationCount = Trim(Replace(strOutputOperationCount, itm1004, ""))
                    strOutputOperationCount = CStr(IIf(strOutputOperationCount = itm1005, "65535", strOutputOperationCount))

                ' From here through code 7, each branch differs only in the digit it stores; its
                ' timing fields are always zeroed.
                Case itm0064
                    strOutputSystemWorkID = "3"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0065
                    strOutputSystemWorkID = "4"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0066
                    strOutputSystemWorkID = "5"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0067
                    strOutputSystemWorkID = "6"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0068
                    strOutputSystemWorkID = "7"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                ' Code 8 is normalised exactly as code 2; only the stored digit differs.
                Case itm0069
                    strOutputSystemWorkID = "8"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = Trim(Replace(strOutputOFFTime, itm1002, ""))
                    strOutputOFFTime = CStr(IIf(strOutputOFFTime = itm1005, "65535", strOutputOFFTime))
                    strOutputOperationCount = Trim(Replace(strOutputOperationCount, itm1004, ""))
                    strOutputOperationCount = CStr(IIf(strOutputOperationCount = itm1005, "65535", strOutputOperationCount))

                ' Code 9 is normalised exactly as code 2; only the stored digit differs.
                Case itm0070
                    strOutputSystemWorkID = "9"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = Trim(Replace(strOutputOFFTime, itm1002, ""))
                    strOutputOFFTime = CStr(IIf(strOutputOFFTime = itm1005, "65535", strOutputOFFTime))
                    strOutputOperationCount = Trim(Replace(strOutputOperationCount, itm1004, ""))
                    strOutputOperationCount = CStr(IIf(strOutputOperationCount = itm1005, "65535", strOutputOperationCount))

            End Select

            ' "L" goes into OutputGroupSetUpLocalGlobal for rows from this grid. It is the only
            ' column that separates them from the "G" rows written by the second loop under the
            ' same set-up key.
            strLoalGlobal = "L"

            strSQL = "INSERT INTO System_Device_Output_Group_Set_Up_List"
            strSQL = strSQL + " (SystemWorkID, DeviceID, OutputGroupSetUpID, OutputGroupSetUpLocalGlobal, OutputSystemWorkID, OutputDeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount)"
            strSQL = strSQL + " VALUES("
            strSQL = strSQL + "N'" + Replace(paSystemWorkID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(paDeviceID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(paOutputSetupID, "'", "''") + "',"
            strSQL = strSQL + "N'" + strLoalGlobal + "',"
            ' OutputSystemWorkID is written as the fixed value "1" for every row rather than read
            ' from the grid.
            strSQL = strSQL + "N'" + "1" + "',"
            strSQL = strSQL + "N'" + Replace(strOutputDeviceID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputSecurityID, "'", "''") + "',"
            ' The digit code from the Select Case is stored in OutputMode, followed by the
            ' normalised ON time, OFF time and count.
            strSQL = strSQL + "N'" + Replace(strOutputSystemWorkID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputONTime, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputOFFTime, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputOperationCount, "'", "''") + "')"
            ' One INSERT runs per grid row, so a grid with three rows adds three list rows under
            ' this set-up.
            CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)
        Next iCount

        ' The second grid is processed with the same column positions, lookups and mode mapping as
        ' the first. A change to one loop has to be copied to the other for both lists to be
        ' stored alike.
        For iCount = 0 To gvFuOutputSetUpOutputListOfOutputSetUpGlobal.DataRowCount - 1
            strOutputName = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0)).ToString()
            strOutputMode = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(1)).ToString()
            strOutputLocalGlobalSelection = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(2)).ToString()

            strOutputDeviceID = getDeviceID(gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0)).ToString, "Output")
            strOutputSecurityID = getID(strOutputDeviceID, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(0)).ToString, "Output")
            strOutputSystemWorkID = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(3)).ToString
            strOutputONTime = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(4)).ToString
            strOutputOFFTime = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(5)).ToString
            strOutputOperationCount = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellValue(iCount, gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(6)).ToString

            ' This mapping is the same as in the first loop, including the fall-through for an
            ' unmatched label and the 65535 substitution for itm1005.
            Select Case strOutputSystemWorkID
                Case ""
                    strOutputSystemWorkID = ""
                    strOutputONTime = ""
                    strOutputOFFTime = ""
                    strOutputOperationCount = ""

                Case itm0061
                    strOutputSystemWorkID = "0"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0062
                    strOutputSystemWorkID = "1"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0063
                    strOutputSystemWorkID = "2"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = Trim(Replace(strOutputOFFTime, itm1002, ""))
                    strOutputOFFTime = CStr(IIf(strOutputOFFTime = itm1005, "65535", strOutputOFFTime))
                    strOutputOperationCount = Trim(Replace(strOutputOperationCount, itm1004, ""))
                    strOutputOperationCount = CStr(IIf(strOutputOperationCount = itm1005, "65535", strOutputOperationCount))

                Case itm0064
                    strOutputSystemWorkID = "3"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0065
                    strOutputSystemWorkID = "4"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0066
                    strOutputSystemWorkID = "5"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0067
                    strOutputSystemWorkID = "6"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0068
                    strOutputSystemWorkID = "7"
                    strOutputONTime = "0"
                    strOutputOFFTime = "0"
                    strOutputOperationCount = "0"

                Case itm0069
                    strOutputSystemWorkID = "8"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = Trim(Replace(strOutputOFFTime, itm1002, ""))
                    strOutputOFFTime = CStr(IIf(strOutputOFFTime = itm1005, "65535", strOutputOFFTime))
                    strOutputOperationCount = Trim(Replace(strOutputOperationCount, itm1004, ""))
                    strOutputOperationCount = CStr(IIf(strOutputOperationCount = itm1005, "65535", strOutputOperationCount))

                Case itm0070
                    strOutputSystemWorkID = "9"
                    strOutputONTime = Trim(Replace(strOutputONTime, itm1002, ""))
                    strOutputONTime = CStr(IIf(strOutputONTime = itm1005, "65535", strOutputONTime))
                    strOutputOFFTime = Trim(Replace(strOutputOFFTime, itm1002, ""))
                    strOutputOFFTime = CStr(IIf(strOutputOFFTime = itm1005, "65535", strOutputOFFTime))
                    strOutputOperationCount = Trim(Replace(strOutputOperationCount, itm1004, ""))
                    strOutputOperationCount = CStr(IIf(strOutputOperationCount = itm1005, "65535", strOutputOperationCount))

            End Select

            ' "G" marks the rows from this grid and separates them from the "L" rows inserted
            ' above under the same key.
            strLoalGlobal = "G"

            strSQL = "INSERT INTO System_Device_Output_Group_Set_Up_List"
            strSQL = strSQL + " (SystemWorkID, DeviceID, OutputGroupSetUpID, OutputGroupSetUpLocalGlobal, OutputSystemWorkID, OutputDeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount)"
            strSQL = strSQL + " VALUES("
            strSQL = strSQL + "N'" + Replace(paSystemWorkID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(paDeviceID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(paOutputSetupID, "'", "''") + "',"
            strSQL = strSQL + "N'" + strLoalGlobal + "',"
            strSQL = strSQL + "N'" + "1" + "',"
            strSQL = strSQL + "N'" + Replace(strOutputDeviceID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputSecurityID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputSystemWorkID, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputONTime, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputOFFTime, "'", "''") + "',"
            strSQL = strSQL + "N'" + Replace(strOutputOperationCount, "'", "''") + "')"
            CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)
        Next iCount
        ' This is reached only after every statement has been issued; no result of any delete or
        ' insert is checked before True is returned.
        blnCheck = True
        SaveOutputSetUp = blnCheck
    End Function

    ''' <summary>
    ''' Removes the header row, its list rows and the rows in System_Device_Output_Group_List that
    ''' refer to this set-up, then returns True. No validation runs here, so the three key values
    ''' alone decide what is deleted.
    ''' </summary>
    Private Function DeleteOutputSetUp(ByVal paSystemWorkID As String, ByVal paDeviceID As String, ByVal paOutputSetupID As String) As Boolean
        Dim strSQL As String = ""
        Dim blnCheck As Boolean = False

        ' Rows are matched with the same doubled-quote N'' literals as in SaveOutputSetUp, so the
        ' keys compare in the same form in which they were stored.
        strSQL = "DELETE FROM System_Device_Output_Group_Set_Up_Code"
        strSQL = strSQL + " WHERE SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND OutputGroupSetUpID = N'" + Replace(paOutputSetupID, "'", "''") + "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        strSQL = "DELETE FROM System_Device_Output_Group_Set_Up_List"
        strSQL = strSQL + " WHERE SystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND DeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND OutputGroupSetUpID = N'" + Replace(paOutputSetupID, "'", "''") + "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' This table records the owning system, device and set-up in OutputGroupSystemWorkID,
        ' OutputGroupDeviceID and OutputSetUpID. Its filter therefore uses those columns rather
        ' than the ones used for the two tables above.
        strSQL = "DELETE FROM System_Device_Output_Group_List"
        strSQL = strSQL + " WHERE OutputGroupSystemWorkID = N'" + Replace(paSystemWorkID, "'", "''") + "' AND OutputGroupDeviceID = N'" + Replace(paDeviceID, "'", "''") + "' AND OutputSetUpID = N'" + Replace(paOutputSetupID, "'", "''") + "'"
        CyteTecon.DatabaseHelper.cmdExcuteNonQuery(strSQL)

        blnCheck = True
        DeleteOutputSetUp = blnCheck
    End Function

    ''' <summary>
    ''' Returns True unless a required field is empty. All three checks always run, so every empty
    ''' field gets marked in a single pass rather than one per attempt.
    ''' </summary>
    Private Function ValidCheckOutputSetUp() As Boolean
        ValidCheckOutputSetUp = True
        ' Markers from an earlier attempt are cleared first, so only the fields that fail this
        ' time show an error.
        ErrorProvider.Clear()
        ' An empty field gets focus and a marker whose message is a single space, which is enough
        ' to show the marker. Because the checks run in order, the last empty field among name,
        ' controller and code ends up holding focus.
        If txtFuOutputSetUpName.Text = "" Then
            ValidCheckOutputSetUp = False
            txtFuOutputSetUpName.Focus()
            ErrorProvider.SetError(txtFuOutputSetUpName, " ")
        End If
        ' Only the combo's text is checked, so any non-empty text passes, including one that is
        ' not among its items.
        If cmbFuOutputSetUpController.Text = "" Then
            ValidCheckOutputSetUp = False
            cmbFuOutputSetUpController.Focus()
            ErrorProvider.SetError(cmbFuOutputSetUpController, " ")
        End If
        ' The code combo's text becomes the set-up ID of the header row written by
        ' SaveOutputSetUp, so it must not be empty.
        If cmbFuOutputSetUpCode.Text = "" Then
            ValidCheckOutputSetUp = False
            cmbFuOutputSetUpCode.Focus()
            ErrorProvider.SetError(cmbFuOutputSetUpCode, " ")
        End If
    End Function
#End Region '--- END CODE --- OUTPUT SET UP OF OUTPUT
End Class
