' Validates times typed into the banded interval grid, copies one grid row's times to another, and
' saves or deletes a time schedule in the database. A save writes the master row first, then
' replaces all of that schedule's detail rows with one row per grid row. A delete asks for
' confirmation and stops when any access right, individual access right, input, output or reader
' still refers to the schedule. The form fields strGlobalTimescheduleID, strGlobalTimescheduleName
' and bTimeScheduleNew carry the current schedule between these calls, and every query keys on the
' global ID. NewTimeseheduleData sets the new flag, and a successful save clears it and records
' the saved name.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Paint
Imports System.Data.OleDb
Imports UNIONCOMM.SDK.UCBioBSP
Imports CyteTecon
Imports Suprema
Imports System.Drawing.Imaging
Imports AxSFC3KPCLib
Imports System.Security.Permissions

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks each value typed into the interval grid as an HHMM time before the grid accepts it.
    ''' Any failure sets the same error text and marks the entry invalid, so the editor keeps focus
    ''' until the value is corrected or cleared.
    ''' </summary>
    Private Sub gvBandedTimeIntervalList_ValidatingEditor(sender As System.Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gvBandedTimeIntervalList.ValidatingEditor
        Try
            ' These two columns are not time cells, so their edits are accepted without any check.
            If gvBandedTimeIntervalList.FocusedColumn.Name = "BandedGridColumn23" Or _
             gvBandedTimeIntervalList.FocusedColumn.Name = "BandedGridColumn24" Then
                Exit Sub
            End If
            ' An empty value skips every check and is accepted, which leaves the cell blank.
            If e.Value <> "" Then
                If IsNumeric(e.Value) Then
                    ' Only the last four characters of the constant joined to the entry are
                    ' checked, so a longer entry is reduced to its final four characters. For
                    ' example, "1275" stays "1275".
                    Dim sResult = Microsoft.VisualBasic.Right(strPersonPasswordConst & e.Value, 4)

                    ' The value as a whole must lie in 0..2400. "2530" fails here, and "-930"
                    ' fails because it is negative.
                    If Convert.ToInt16(sResult) < 0 Or Convert.ToInt16(sResult) > 2400 Then
                        e.ErrorText = msg0030
                        e.Valid = False
                        Exit Sub
                    End If

                    ' The first two characters are the hour, limited to 0..24.
                    If Convert.ToInt16(Mid(sResult, 1, 2)) < 0 Or Convert.ToInt16(Mid(sResult, 1, 2)) > 24 Then
                        e.ErrorText = msg0030
                        e.Valid = False
                        Exit Sub
                    End If

                    ' The last two characters are the minutes, limited to 0..59. "1275" passes the
                    ' two checks above but fails here because 75 > 59, while "2400" passes all
                    ' three checks.
                    If Convert.ToInt16(Mid(sResult, 3, 2)) < 0 Or Convert.ToInt16(Mid(sResult, 3, 2)) > 59 Then
                        e.ErrorText = msg0030
                        e.Valid = False
                        Exit Sub
                    End If

                Else
                    e.ErrorText = msg0030
                    e.Valid = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            e.ErrorText = msg0030
            e.Valid = False
        End Try
    End Sub

#Region "Setup Time Schedule Control"
    ''' <summary>
    ''' Resets the editor for a new schedule: it enables the inputs, clears the name and memo, shows
    ''' the default time grid and sets the new flag. The flag makes the next SaveTimescheduleData
    ''' insert a row instead of updating one.
    ''' </summary>
    Private Sub NewTimeseheduleData()
        ' BeginUpdate/EndUpdate batch the layout changes so the form redraws once, after all the
        ' controls are reset.
        Me.LayoutControlGroup.BeginUpdate()

        TimescheduleInputEnableDisable("Enable")

        setHolidayList()

        tbTimescheduleName.Text = ""
        tbTimescheduleMemo.Text = ""

        setDisplayDefaultTimeschedule()

        ' The three holiday lists are filled again after the default schedule is displayed, so
        ' they end with the blank entry followed by the current holiday names.
        setHolidayList()

        Me.LayoutControlGroup.EndUpdate()

        bTimeScheduleNew = True
    End Sub

    ''' <summary>
    ''' Fills the three holiday combo boxes from the holiday master table, sorted by name. Each box
    ''' gets the same entries.
    ''' </summary>
    Private Sub setHolidayList()
        Dim myReader As OleDb.OleDbDataReader
        Dim strQuery As String = ""

        strQuery = "SELECT HolidayName FROM System_Holiday_Master ORDER BY HolidayName"
        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        cmbHoliday1List.Properties.Items.Clear()
        cmbHoliday2List.Properties.Items.Clear()
        cmbHoliday3List.Properties.Items.Clear()

        ' The leading blank entry lets the user leave a holiday slot unset. SaveTimescheduleData
        ' then passes that blank text to getID.
        cmbHoliday1List.Properties.Items.Add("")
        cmbHoliday2List.Properties.Items.Add("")
        cmbHoliday3List.Properties.Items.Add("")

        Do While myReader.Read()
            cmbHoliday1List.Properties.Items.Add(myReader("HolidayName").ToString)
            cmbHoliday2List.Properties.Items.Add(myReader("HolidayName").ToString)
            cmbHoliday3List.Properties.Items.Add(myReader("HolidayName").ToString)
        Loop

        ' The reader is closed here because it comes from the helper, and the other queries in
        ' this file open their own readers.
        myReader.Close()
    End Sub

    ''' <summary>
    ''' Copy button: stores the focused row's values from grid columns 2 through 22, 21 values in
    ''' all, into arTimeCopyPaste at indexes 0..20.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_Click(sender As Object, e As EventArgs) Handles RepositoryItemButtonEdit1.Click
        ' Clearing first keeps the list at exactly 21 entries, so the paste indexes line up with
        ' the copied columns.
        arTimeCopyPaste.Clear()

        For i = 2 To 22
            arTimeCopyPaste.Add(gvBandedTimeIntervalList.GetFocusedRowCellValue(gvBandedTimeIntervalList.Columns(i)))
        Next
    End Sub

    ''' <summary>
    ''' Paste button: writes the 21 copied values back into columns 2..22 of the focused row, with
    ''' column i taking list item i - 2. A copy must have run first, or the list has no items to
    ''' read.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit2_Click(sender As Object, e As EventArgs) Handles RepositoryItemButtonEdit2.Click
        For i = 2 To 22
            gvBandedTimeIntervalList.SetRowCellValue(gvBandedTimeIntervalList.FocusedRowHandle, gvBandedTimeIntervalList.Columns(i), arTimeCopyPaste.Item(i - 2))
        Next
    End Sub
#End Region

#Region "Save Time Schedule Data"
    ''' <summary>
    ''' Saves the schedule shown in the editor and returns True only when the master and detail rows
    ''' were written. It returns False when validation fails or the name is already taken.
    ''' </summary>
    Private Function SaveTimescheduleData() As Boolean
        If ValidCheckTimeschedule() = False Then
            Return False
        End If

        Dim strTimescheduleID As String
        Dim strTimescheduleName As String
        Dim strTimescheduleHoliday1 As String
        Dim strTimescheduleHoliday2 As String
        Dim strTimescheduleHoliday3 As String
        Dim strTimescheduleMemo As String

        Dim strQuery As String

        strTimescheduleName = Trim(tbTimescheduleName.Text)
        strTimescheduleMemo = Trim(tbTimescheduleMemo.Text)

        ' Each holiday combo text is turned into its holiday ID, and single quotes are doubled so
        ' the ID can be placed inside the SQL string literals below.
        strTimescheduleHoliday1 = Replace(getID("", cmbHoliday1List.Text, "Holiday"), "'", "''")
        strTimescheduleHoliday2 = Replace(getID("", cmbHoliday2List.Text, "Holiday"), "'", "''")
        strTimescheduleHoliday3 = Replace(getID("", cmbHoliday3List.Text, "Holiday"), "'", "''")

        ' A new schedule is always checked for a duplicate name. An existing one is checked only
        ' when its name differs from the name it was loaded or last saved with, so resaving under
        ' the same name does not find itself as a duplicate.
        If bTimeScheduleNew = True Then
            'Check Name Duplicate
            If CheckTimescheduleNameDuplicate(strTimescheduleName) = True Then
                MsgBox(msg0023, MsgBoxStyle.Information, "VantagePoint")

                Return False
            End If
        Else
            'Check Name Duplicate
            If strGlobalTimescheduleName <> strTimescheduleName Then
                If CheckTimescheduleNameDuplicate(strTimescheduleName) = True Then
                    MsgBox(msg0023, MsgBoxStyle.Information, "VantagePoint")

                    Return False
                End If
            End If
        End If


        If bTimeScheduleNew = True Then
            ' New IDs are the current maximum plus one, formatted to three digits. For example, a
            ' maximum of "007" returns 7, giving "008", and an empty table returns 0, giving
            ' "001".
            strTimescheduleID = CheckTimescheduleMaxID()

            ' The global ID has to be set before SaveTimescheduleDetail runs, because the detail
            ' rows are keyed on it.
            strGlobalTimescheduleID = Format(strTimescheduleID + 1, "000")

            strQuery = "INSERT INTO System_Timeschedule_Master"
            strQuery += " (TimescheduleID, TimescheduleName, HolidayID_1, HolidayID_2, HolidayID_3, TimescheduleMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strQuery += " VALUES("
            strQuery += "N'" & strGlobalTimescheduleID & "',"
            strQuery += "N'" & Replace(strTimescheduleName, "'", "''") & "',"
            strQuery += "N'" & strTimescheduleHoliday1 & "',"
            strQuery += "N'" & strTimescheduleHoliday2 & "',"
            strQuery += "N'" & strTimescheduleHoliday3 & "',"
            strQuery += "N'" & Replace(strTimescheduleMemo, "'", "''") & "',"
            strQuery += "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strQuery += "N'" & gLoginID & "',"
            strQuery += "N'127.0.0.1')"

        Else
            ' The update is keyed on the same global ID it sets, so the ID itself does not change.
            ' Only the name, holidays, memo and audit columns are rewritten.
            strQuery = "UPDATE System_Timeschedule_Master"

            strQuery += " SET TimescheduleID = N'" & strGlobalTimescheduleID & "',"
            strQuery += " TimescheduleName = N'" & Replace(strTimescheduleName, "'", "''") & "',"
            strQuery += " HolidayID_1 = N'" & strTimescheduleHoliday1 & "',"
            strQuery += " HolidayID_2 = N'" & strTimescheduleHoliday2 & "',"
            strQuery += " HolidayID_3 = N'" & strTimescheduleHoliday3 & "',"
            strQuery += " TimescheduleMemo = N'" & Replace(strTimescheduleMemo, "'", "''") & "',"
            strQuery += " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strQuery += " LastUpdateLoginID = N'" & gLoginID & "',"
            strQuery += " LastUpdateIP = N'192.0.0.1'"

            strQuery += " WHERE TimescheduleID ="
            strQuery += "N'" & strGlobalTimescheduleID & "'"
        End If

        DatabaseHelper.cmdExcuteNonQuery(strQuery)

        ' The detail rows are written after the master row and use the same global ID.
        SaveTimescheduleDetail()

        strGlobalTimescheduleName = strTimescheduleName
        ' After a successful save the editor is in edit mode, so a second save updates this row
        ' instead of inserting another.
        bTimeScheduleNew = False

        setAccessRightTimeschedule()

        MsgBox(msg0024, MsgBoxStyle.Information, "VantagePoint")

        Return True
    End Function

    ''' <summary>
    ''' Replaces all detail rows for the current schedule with the grid's contents. It deletes the
    ''' existing rows and then inserts one row per grid row.
    ''' </summary>
    Private Sub SaveTimescheduleDetail()
        Dim strQuery As String
        Dim strCmdText As String

        Dim intRowHandle As Integer
        Dim intColumns As Integer

        ' The array has indexes 0..20. Index 0 is unused, and indexes 1..20 hold the ten start/end
        ' pairs in column order.
        Dim arTempText(20) As String

        strQuery = "DELETE FROM System_Timeschedule_Detail"
        strQuery += " WHERE TimescheduleID ="
        strQuery += "N'" & strGlobalTimescheduleID & "'"

        DatabaseHelper.cmdExcuteNonQuery(strQuery)

        For intRowHandle = 0 To gvBandedTimeIntervalList.DataRowCount - 1
            For intColumns = 1 To 20
                ' Value n comes from grid column n + 1, so grid columns 2..21 map to
                ' Time1S..Time10E. The display text has its colon removed, so "08:30" is stored as
                ' "0830".
                arTempText(intColumns) = Replace(gvBandedTimeIntervalList.GetRowCellDisplayText(intRowHandle, gvBandedTimeIntervalList.Columns(intColumns + 1)), ":", "")

                ' A cell left at its empty mask shows "____", which is stored as "9999".
                If arTempText(intColumns) = "____" Then
                    arTempText(intColumns) = "9999"
                End If

                arTempText(intColumns) = Replace(arTempText(intColumns), "'", "''")
            Next

            Dim strTimescheduleWeekID As String
            ' The week ID is the row position plus one, so the first grid row is saved as week
            ' "1".
            strTimescheduleWeekID = intRowHandle + 1

            strCmdText = "INSERT INTO System_Timeschedule_Detail"
            strCmdText += " (TimescheduleID, TimescheduleWeekID, TimescheduleTime1S, TimescheduleTime1E, TimescheduleTime2S, TimescheduleTime2E, TimescheduleTime3S, TimescheduleTime3E,"
            strCmdText += " TimescheduleTime4S, TimescheduleTime4E, TimescheduleTime5S, TimescheduleTime5E, TimescheduleTime6S, TimescheduleTime6E, TimescheduleTime7S, TimescheduleTime7E,"
            strCmdText += " TimescheduleTime8S, TimescheduleTime8E, TimescheduleTime9S, TimescheduleTime9E, TimescheduleTime10S, TimescheduleTime10E, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strCmdText += " VALUES("
            strCmdText += "N'" & strGlobalTimescheduleID & "',"
            strCmdText += "N'" & strTimescheduleWeekID & "',"
            strCmdText += "N'" & arTempText(1) & "',"
            strCmdText += "N'" & arTempText(2) & "',"
            strCmdText += "N'" & arTempText(3) & "',"
            strCmdText += "N'" & arTempText(4) & "',"
            strCmdText += "N'" & arTempText(5) & "',"
            strCmdText += "N'" & arTempText(6) & "',"
            strCmdText += "N'" & arTempText(7) & "',"
            strCmdText += "N'" & arTempText(8) & "',"
            strCmdText += "N'" & arTempText(9) & "',"
            strCmdText += "N'" & arTempText(10) & "',"
            strCmdText += "N'" & arTempText(11) & "',"
            strCmdText += "N'" & arTempText(12) & "',"
            strCmdText += "N'" & arTempText(13) & "',"
            strCmdText += "N'" & arTempText(14) & "',"
            strCmdText += "N'" & arTempText(15) & "',"
            strCmdText += "N'" & arTempText(16) & "',"
            strCmdText += "N'" & arTempText(17) & "',"
            strCmdText += "N'" & arTempText(18) & "',"
            strCmdText += "N'" & arTempText(19) & "',"
            strCmdText += "N'" & arTempText(20) & "',"
            strCmdText += "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strCmdText += "N'" & gLoginID & "',"
            strCmdText += "N'127.0.0.1')"

            DatabaseHelper.cmdExcuteNonQuery(strCmdText)
        Next
    End Sub
#End Region

#Region "Delete Time Schedule Data"
    ''' <summary>
    ''' Delete flow: validate, ask for confirmation, then delete only when CheckTimescheduleInUse
    ''' finds no references. The in-use check shows its own messages, so nothing more is reported
    ''' here when deletion is refused.
    ''' </summary>
    Private Sub UnregisterTimeschedule()
        Dim resultMsgBox As MsgBoxResult
        Dim strMsg As String = ""

        Dim bTimescheduleInUseMessages As Boolean = False

        Dim bTimescheduleInUseAccessRight As Boolean = False
        Dim bTimescheduleInUseIndiAccessRight As Boolean = False
        Dim bTimescheduleInUseInput As Boolean = False

        If ValidCheckTimeschedule() = False Then
            Exit Sub
        End If

        resultMsgBox = MsgBox(msg0025, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

        If resultMsgBox = MsgBoxResult.No Then
            Exit Sub
        End If

        bTimescheduleInUseMessages = CheckTimescheduleInUse()

        If bTimescheduleInUseMessages = False Then
            DeleteTimescheduleData()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any table still refers to the current schedule ID. Each category found
    ''' shows its own message listing the references, so the user may see several messages in a row.
    ''' </summary>
    Private Function CheckTimescheduleInUse() As Boolean
        Dim myReader As OleDb.OleDbDataReader
        Dim strQuery As String = ""

        Dim strTempText2 As String
        Dim strTempText3 As String
        Dim strTempText4 As String
        Dim strTempText6 As String
        Dim strTempText7 As String
        Dim strTempText8 As String
        Dim strTempText9 As String
        Dim strTempText10 As String
        Dim strTempText11 As String

        Dim bResult As Boolean = False

        'Access Right
        strTempText2 = ""
        strTempText3 = ""
        strTempText6 = ""

        strQuery = "SELECT * FROM Data_AccessRight_Detail"
        strQuery += " WHERE TimeScheduleID = N'" & strGlobalTimescheduleID & "'"
        strQuery += " ORDER BY AccessRightID, SystemWorkID, DeviceID, DoorID"

        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        ' Each line of the list names the access right, the door and the schedule. The door name
        ' is looked up from the combination of work, device and door IDs.
        Do While myReader.Read()
            strTempText2 = getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", myReader("AccessRightID").ToString)
            strTempText3 = getFieldValueWhere("DoorName", "System_Device_Door", "SystemWorkID = N'" & Replace(myReader("SystemWorkID").ToString, "'", "''") & "' AND DeviceID = N'" & Replace(myReader("DeviceID").ToString, "'", "''") & "' AND DoorID = N'" & Replace(myReader("DoorID").ToString, "'", "''") & "'")

            strTempText6 &= strTempText2 & " - " & strTempText3 & " - " & strGlobalTimescheduleName & vbCr

            bResult = True
        Loop

        myReader.Close()

        If strTempText6 <> "" Then
            MsgBox(msg0041 & vbCr & vbCr & strTempText6, MsgBoxStyle.Exclamation, "VantagePoint")

            bResult = True
        End If

        'Individual Access Right
        strTempText8 = ""
        strTempText9 = ""
        strTempText3 = ""

        strQuery = "SELECT * FROM Data_Person_Cardholder_Indi_AccessRight"
        strQuery += " WHERE TimeScheduleID = N'" & strGlobalTimescheduleID & "'"
        strQuery += " ORDER BY PersonID, IDIndex"

        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        ' Each line names the person's last name and the door for an individual access right that
        ' uses this schedule.
        Do While myReader.Read()
            strTempText8 = getFieldValue("PersonLastName", "Data_Person", "PersonID", myReader("PersonID").ToString)
            strTempText3 = getFieldValueWhere("DoorName", "System_Device_Door", "SystemWorkID = N'" & Replace(myReader("SystemWorkID").ToString, "'", "''") & "' AND DeviceID = N'" & Replace(myReader("DeviceID").ToString, "'", "''") & "' AND DoorID = N'" & Replace(myReader("DoorID").ToString, "'", "''") & "'")

            strTempText9 &= strTempText8 & " - " & strTempText3 & " - " & strGlobalTimescheduleName & vbCr

            bResult = True
        Loop

        myReader.Close()

        If strTempText9 <> "" Then
            MsgBox(msg0042 & vbCr & vbCr & strTempText9, MsgBoxStyle.Exclamation, "VantagePoint")

            bResult = True
        End If


        'Input TimeSchedule
        strTempText4 = ""
        strTempText6 = ""

        strQuery = "SELECT * FROM System_Device_Input"
        strQuery += " WHERE InputTimeSchedule = N'" & strGlobalTimescheduleID & "'"
        strQuery += " ORDER BY InputLocationArea, InputLocationFloor, InputName"

        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        ' Each line lists the input's name, area and floor. Rows come sorted by area, floor and
        ' name.
        Do While myReader.Read()
            strTempText4 = myReader("InputName").ToString & " - " & myReader("InputLocationArea").ToString & " - " & myReader("InputLocationFloor").ToString

            strTempText6 &= strTempText4 & " - " & strGlobalTimescheduleName & vbCr

            bResult = True
        Loop

        myReader.Close()

        If strTempText6 <> "" Then
            MsgBox(msg0043 & vbCr & vbCr & strTempText6, MsgBoxStyle.Exclamation, "VantagePoint")

            bResult = True
        End If

        'Output TimeSchedule
        strTempText7 = ""
        strTempText8 = ""

        strQuery = "SELECT * FROM System_Device_Output"
        strQuery += " WHERE OutputTimeSchedule = N'" & strGlobalTimescheduleID & "'"
        strQuery += " ORDER BY OutputLocationArea, OutputLocationFloor, OutputName"

        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        ' Output rows are listed the same way as inputs. Here the result flag is set only after
        ' the loop, through the non-empty check below.
        Do While myReader.Read()
            strTempText7 = myReader("OutputName").ToString & " - " & myReader("OutputLocationArea").ToString & " - " & myReader("OutputLocationFloor").ToString

            strTempText8 &= strTempText7 & " - " & strGlobalTimescheduleName & vbCr
        Loop

        myReader.Close()

        If strTempText8 <> "" Then
            MsgBox(msg0044 & vbCr & vbCr & strTempText8, MsgBoxStyle.Exclamation, "VantagePoint")

            bResult = True
        End If

        'Reader AccessVerification - ReaderMode - AccessofRequest
        strTempText10 = ""
        strTempText11 = ""

        ' First reader check: readers whose ReaderTimeSchedule column holds this schedule.
        strQuery = "SELECT * FROM System_Device_Reader_Function"
        strQuery += " WHERE ReaderTimeSchedule = N'" & strGlobalTimescheduleID & "'"
        strQuery += " ORDER BY SystemWorkID, DeviceID, ReaderID"

        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        Do While myReader.Read()
            strTempText10 = getFieldValueWhere("ReaderName", "System_Device_Reader", "SystemWorkID = N'" & Replace(myReader("SystemWorkID").ToString, "'", "''") & "' AND DeviceID = N'" & Replace(myReader("DeviceID").ToString, "'", "''") & "' AND ReaderID = N'" & Replace(myReader("ReaderID").ToString, "'", "''") & "'")

            strTempText11 &= strTempText10 & " - " & strGlobalTimescheduleName & vbCr
        Loop

        myReader.Close()

        If strTempText11 <> "" Then
            MsgBox(msg0045 & vbCr & vbCr & strTempText11, MsgBoxStyle.Exclamation, "VantagePoint")

            bResult = True
        End If

        'Reader AccessVerification - ReaderMode - AccessofRequest
        strTempText10 = ""
        strTempText11 = ""

        ' Second reader check: the same table, filtered on ReaderModeTimeSchedule. It shows the
        ' same message text as the first check.
        strQuery = "SELECT * FROM System_Device_Reader_Function"
        strQuery += " WHERE ReaderModeTimeSchedule = N'" & strGlobalTimescheduleID & "'"
        strQuery += " ORDER BY SystemWorkID, DeviceID, ReaderID"

        myReader = DatabaseHelper.cmdExcuteReader(strQuery)

        Do While myReader.Read()
            strTempText10 = getFieldValueWhere("ReaderName", "System_Device_Reader", "SystemWorkID = N'" & Replace(myReader("SystemWorkID").ToString, "'", "''") & "' AND DeviceID = N'" & Replace(myReader("DeviceID").ToString, "'", "''") & "' AND ReaderID = N'" & Replace(myReader("ReaderID").ToString, "'", "''") & "'")

            strTempText11 &= strTempText10 & " - " & strGlobalTimescheduleName & vbCr
        Loop

        myReader.Close()

        If strTempText11 <> "" Then
            MsgBox(msg0045 & vbCr & vbCr & strTempText11, MsgBoxStyle.Exclamation, "VantagePoint")

            bResult = True
        End If

        Return bResult
    End Function

    ''' <summary>
    ''' Deletes the master row and then the detail rows for the current schedule. It then resets the
    ''' editor to an empty new schedule, refreshes the access-right schedule data and disables the
    ''' inputs.
    ''' </summary>
    Private Sub DeleteTimescheduleData()
        Dim strQuery As String = ""

        If ValidCheckTimeschedule() = False Then
            Exit Sub
        End If

        strQuery = "DELETE FROM System_Timeschedule_Master"
        strQuery += " WHERE TimescheduleID = N'" & strGlobalTimescheduleID & "'"

        DatabaseHelper.cmdExcuteNonQuery(strQuery)

        strQuery = ""
        strQuery = "DELETE FROM System_Timeschedule_Detail"
        strQuery += " WHERE TimescheduleID = N'" & strGlobalTimescheduleID & "'"

        DatabaseHelper.cmdExcuteNonQuery(strQuery)

        ' Resetting sets the new flag, so a save after a delete inserts a fresh schedule instead
        ' of updating the deleted ID.
        NewTimeseheduleData()

        setAccessRightTimeschedule()

        TimescheduleInputEnableDisable("Disable")

        MsgBox(msg0026, MsgBoxStyle.Information, "VantagePoint")

        Exit Sub
    End Sub
#End Region

    ''' <summary>
    ''' Returns True when any master row already has the given name. The scalar result is the first
    ''' column of the first matching row, which is Nothing when no row matches.
    ''' </summary>
    Private Function CheckTimescheduleNameDuplicate(ByVal strT As String) As Boolean
        Dim strQuery As String = "SELECT * FROM System_Timeschedule_Master WHERE TimescheduleName = N'" & Replace(strT, "'", "''") & "'"

        Dim sResult As Object = DatabaseHelper.cmdExcuteScalar(strQuery)

        If sResult = Nothing Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the highest stored schedule ID as a number, or 0 when the table is empty.
    ''' </summary>
    Private Function CheckTimescheduleMaxID() As Long
        Dim strQuery As String = "SELECT MAX(TimescheduleID) FROM System_Timeschedule_Master"

        Dim sResult As Object = DatabaseHelper.cmdExcuteScalar(strQuery)

        ' MAX over an empty table gives NULL, which arrives as DBNull.
        If IsDBNull(sResult) Then
            Return 0
        End If

        ' The ID text is converted to Long on return, so "012" becomes 12.
        Return sResult.ToString
    End Function
End Class
