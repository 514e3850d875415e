' Backs a form for editing weekly work schedules, where each schedule maps seven weekdays plus a
' holiday slot to time rules, holds one work-off ID and lists the persons assigned to it.
' InitControl fills the combo boxes and the person grid. ShowDataInControl loads a saved schedule
' and its assigned persons. Persons are added to and removed from an in-memory list bound to the
' assignment grid. CheckValidation runs before NewData or SaveData, which write the schedule row
' and then replace its assignment rows. The module-level flag, ID, name and the two ArrayLists are
' shared by every routine. All SQL is built as text, with quotes escaped by EscapeSql.
Option Explicit On
Option Strict On

Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.UserAdministrativeAuthority

Module modWeekWorkTimeRule

    ''' <summary>
    ''' Set to True by DeleteData and by ShowDataInControl when no schedule matches the name. Set to
    ''' False after NewData, SaveData or a successful load.
    ''' </summary>
    Public bWeekTimeRuleNew As Boolean

    ''' <summary>
    ''' ID of the schedule on the form. SaveData uses it as the WHERE key before overwriting it.
    ''' SavePersonWeekTimeRule deletes and inserts under it, so it must hold the target ID before
    ''' that routine runs.
    ''' </summary>
    Public gWeekTimeRuleGlobalID As Int32
    Public gWeekTimeRuleGlobalName As String

    ''' <summary>
    ''' Bound to grdPersonList. SetPersonListInGrid only appends, so the list must be cleared first,
    ''' as InitControl does, or persons appear twice.
    ''' </summary>
    Public arPersonList As New ArrayList
    ''' <summary>
    ''' Bound to grdPersonWorkRuleList and changed only in memory by the add and remove routines.
    ''' Nothing reaches the database until SavePersonWeekTimeRule reads the grid rows back out.
    ''' </summary>
    Public arPersonWorkRuleList As New ArrayList

    ''' <summary>
    ''' Loads every person the login may see into arPersonList and binds it to the left grid. The
    ''' list is not cleared here.
    ''' </summary>
    Public Sub SetPersonListInGrid()

        Dim objReader As OleDb.OleDbDataReader
        Dim strSQL As String

        strSQL = "SELECT PersonID, PersonLastName, CompanyName, DepartmentName, TitleName FROM Data_Person"

        Dim str As String = ""

        ' A first entry of "ALL" means no company filter. Otherwise every entry becomes an OR
        ' term; for example, {"A","B"} gives " WHERE CompanyName = N'A' OR CompanyName = N'B'".
        ' Element 0 is read unconditionally, so the list needs at least one entry.
        If gUserAuthCompanyList(0) <> "ALL" Then
            str = " WHERE "
            For i = 0 To gUserAuthCompanyList.Count - 1
                If i >= 1 Then
                    str = str & " OR " & "CompanyName = N'" & EscapeSql(gUserAuthCompanyList(i)) & "'"
                Else
                    str = str & "CompanyName = N'" & EscapeSql(gUserAuthCompanyList(i)) & "'"
                End If
            Next
            strSQL = strSQL + str
        End If

        ' Appended after the optional WHERE so the clause order stays valid either way.
        strSQL = strSQL + " ORDER BY PersonID, PersonLastName"

        objReader = cmdExcuteReader(strSQL)

        While objReader.Read()

            arPersonList.Add(New PersonList(objReader.Item("PersonID").ToString, objReader.Item("PersonLastName").ToString,
                                 objReader.Item("CompanyName").ToString, objReader.Item("DepartmentName").ToString,
                                 objReader.Item("TitleName").ToString))

        End While

        objReader.Close()

        ' Captions are reapplied after binding, because the bound grid's columns are the ones
        ' shown.
        With BrabeLix
            .grdPersonList.DataSource = arPersonList
            .gvPersonList.Columns(0).Caption = col0201
            .gvPersonList.Columns(1).Caption = col0202
            .gvPersonList.Columns(2).Caption = col0203
            .gvPersonList.Columns(3).Caption = col0204
            .gvPersonList.Columns(4).Caption = col0205
            .gvPersonList.RefreshData()
            .gvPersonList.BestFitColumns()
        End With

    End Sub

    ''' <summary>
    ''' MAX over an empty table returns NULL, which is mapped to 0. For stored IDs 1, 2 and 5 the
    ''' result is 5.
    ''' </summary>
    Public Function GetMaxID() As Integer

        Dim strSQL As String
        Dim objID As Object

        strSQL = "SELECT MAX(TimeWorkSchID) FROM Time_WorkSch"

        objID = cmdExcuteScalar(strSQL)

        If IsDBNull(objID) Then
            GetMaxID = 0
        Else
            GetMaxID = CInt(objID.ToString)
        End If

    End Function

    ''' <summary>
    ''' The scalar query returns the first matching name, or Nothing when no row matches. Any match
    ''' makes the result True. Whether case counts depends on the database collation.
    ''' </summary>
    Public Function CheckNameDuplicate(ByVal strT As String) As Boolean

        Dim strSQL As String
        Dim objID As Object

        strSQL = "SELECT TimeWorkSchName FROM Time_WorkSch WHERE TimeWorkSchName = N'" & EscapeSql(strT) & "'"

        objID = cmdExcuteScalar(strSQL)

        If objID Is Nothing Then
            CheckNameDuplicate = False
        Else
            CheckNameDuplicate = True
        End If

    End Function

    ''' <summary>
    ''' Inserts a new schedule row and returns True on every path that reaches its end. The globals
    ''' are assigned before SavePersonWeekTimeRule because that routine keys its delete and inserts
    ''' on gWeekTimeRuleGlobalID.
    ''' </summary>
    Public Function NewData(ByVal weektimeruleinfo As WeekTimeRule) As Boolean

        Dim strSQL As String

        ' The day fields go into the TimeRuleIDof* columns. ShowDataInControl later reads those
        ' with CInt, so the fields must hold numeric IDs as text, such as "3" or "-1", and not
        ' rule names.
        strSQL = "INSERT INTO Time_WorkSch" & _
                 "(TimeWorkSchID, TimeWorkSchName, TimeRuleIDofMon, TimeRuleIDofTue," & _
                  "TimeRuleIDofWed, TimeRuleIDofThr, TimeRuleIDofFri, TimeRuleIDofSat," & _
                  "TimeRuleIDofSun, TimeRuleIDofHol, TimeWorkOffID," & _
                  "LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)" & _
                  "VALUES ("

        ' The numeric ID is written as an N'' text literal, the same as in every other query on
        ' this table.
        strSQL = strSQL + "N'" & CType(weektimeruleinfo.ID, String) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strWeekTimeRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strMonRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strTueRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strWedRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strThrRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strFriRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strSatRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strSunRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strHolRuleName) & "',"
        strSQL = strSQL + "N'" & EscapeSql(weektimeruleinfo.strHolWorkOffID) & "',"
        ' The timestamp is always formatted as yyyy-MM-dd HH:mm:ss, with a 24-hour clock.
        strSQL = strSQL + "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strSQL = strSQL + "N'" & EscapeSql(gLoginID) & "',"
        strSQL = strSQL + "N'" & "127.0.0.1')"

        cmdExcuteNonQuery(strSQL)

        gWeekTimeRuleGlobalName = weektimeruleinfo.strWeekTimeRuleName
        gWeekTimeRuleGlobalID = weektimeruleinfo.ID

        SavePersonWeekTimeRule()

        bWeekTimeRuleNew = False

        MsgBox(msg0008, vbInformation, "VantagePoint")

        Return True

    End Function

    ''' <summary>
    ''' Replaces all stored assignments of the current schedule with the rows in the assignment
    ''' grid, by deleting first and then inserting one row per person.
    ''' </summary>
    Private Sub SavePersonWeekTimeRule()
        Dim strSQL As String

        strSQL = "DELETE FROM Time_PersonWorkSch"

        strSQL = strSQL + " WHERE TimeWorkSchID = N'" & CType(gWeekTimeRuleGlobalID, String) & "'"

        cmdExcuteNonQuery(strSQL)

        ' Clearing the find filter puts every row back into DataRowCount. Without it, persons
        ' hidden by a search would be deleted above and never reinserted.
        BrabeLix.gvPersonWorkRuleList.ApplyFindFilter("")

        Dim intI As Int64
        Dim strID As String
        Dim strName As String
        Dim strCompany As String
        Dim strDepeartment As String
        Dim strTitle As String

        ' Reads display text by column index 0 to 4, which InitGridStyle binds to ID, name,
        ' company, department and title in that order.
        For intI = 0 To BrabeLix.gvPersonWorkRuleList.DataRowCount - 1

            strID = BrabeLix.gvPersonWorkRuleList.GetRowCellDisplayText(CInt(intI), BrabeLix.gvPersonWorkRuleList.Columns(0))
            strName = BrabeLix.gvPersonWorkRuleList.GetRowCellDisplayText(CInt(intI), BrabeLix.gvPersonWorkRuleList.Columns(1))
            strCompany = BrabeLix.gvPersonWorkRuleList.GetRowCellDisplayText(CInt(intI), BrabeLix.gvPersonWorkRuleList.Columns(2))
            strDepeartment = BrabeLix.gvPersonWorkRuleList.GetRowCellDisplayText(CInt(intI), BrabeLix.gvPersonWorkRuleList.Columns(3))
            strTitle = BrabeLix.gvPersonWorkRuleList.GetRowCellDisplayText(CInt(intI), BrabeLix.gvPersonWorkRuleList.Columns(4))

            strSQL = "INSERT INTO Time_PersonWorkSch(TimeWorkSchID, PersonID, PersonLastName, CompanyName, DepartmentName, TitleName,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("

            strSQL = strSQL + "N'" & CType(gWeekTimeRuleGlobalID, String) & "',"
            strSQL = strSQL + "N'" & EscapeSql(strID) & "',"
            strSQL = strSQL + "N'" & EscapeSql(strName) & "',"
            strSQL = strSQL + "N'" & EscapeSql(strCompany) & "',"
            strSQL = strSQL + "N'" & EscapeSql(strDepeartment) & "',"
            strSQL = strSQL + "N'" & EscapeSql(strTitle) & "',"
            strSQL = strSQL + "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL + "N'" & EscapeSql(gLoginID) & "',"
            strSQL = strSQL + "N'" & "127.0.0.1')"

            cmdExcuteNonQuery(strSQL)

        Next

    End Sub

    ''' <summary>
    ''' Updates the row whose key is the ID currently loaded, and may change that key to
    ''' weektimeruleinfo.ID. The global ID is then moved to the new value, so the person rows are
    ''' rewritten under it.
    ''' </summary>
    Public Function SaveData(ByVal weektimeruleinfo As WeekTimeRule) As Boolean

        Dim strSQL As String

        strSQL = "UPDATE Time_WorkSch"
        strSQL = strSQL + " SET TimeWorkSchID = N'" & CType(weektimeruleinfo.ID, String) & "',"
        strSQL = strSQL + " TimeWorkSchName = N'" & EscapeSql(weektimeruleinfo.strWeekTimeRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofMon = N'" & EscapeSql(weektimeruleinfo.strMonRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofTue = N'" & EscapeSql(weektimeruleinfo.strTueRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofWed = N'" & EscapeSql(weektimeruleinfo.strWedRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofThr = N'" & EscapeSql(weektimeruleinfo.strThrRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofFri = N'" & EscapeSql(weektimeruleinfo.strFriRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofSat = N'" & EscapeSql(weektimeruleinfo.strSatRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofSun = N'" & EscapeSql(weektimeruleinfo.strSunRuleName) & "',"
        strSQL = strSQL + " TimeRuleIDofHol = N'" & EscapeSql(weektimeruleinfo.strHolRuleName) & "',"
        strSQL = strSQL + " TimeWorkOffID = N'" & EscapeSql(weektimeruleinfo.strHolWorkOffID) & "',"
        strSQL = strSQL + " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strSQL = strSQL + " LastUpdateLoginID  = N'" & EscapeSql(gLoginID) & "',"
        strSQL = strSQL + "LastUpdateIP = N'" & "192.0.0.1'"
        ' The WHERE uses the previous global ID, not the one being written into SET.
        strSQL = strSQL + " WHERE TimeWorkSchID ="
        strSQL = strSQL + "N'" & CType(gWeekTimeRuleGlobalID, String) & "'"

        cmdExcuteNonQuery(strSQL)

        gWeekTimeRuleGlobalName = weektimeruleinfo.strWeekTimeRuleName
        gWeekTimeRuleGlobalID = weektimeruleinfo.ID

        SavePersonWeekTimeRule()

        bWeekTimeRuleNew = False

        MsgBox(msg0008, vbInformation, "VantagePoint")

        Return True

    End Function

    ''' <summary>
    ''' Asks for confirmation. Answering No returns True with nothing deleted.
    ''' </summary>
    Public Function DeleteData(ByVal ID As Int32) As Boolean

        Dim strSQL As String
        Dim iResult As MsgBoxResult

        iResult = MsgBox(msg0010, vbQuestion Or vbYesNo, "VantagePoint")

        If iResult = vbNo Then
            Return True
        End If

        ' Removes the schedule row first and then its assignment rows, both matched by the same ID
        ' text.
        strSQL = "DELETE FROM Time_WorkSch"
        strSQL = strSQL + " WHERE TimeWorkSchID = N'" & CType(ID, String) & "'"

        cmdExcuteNonQuery(strSQL)

        strSQL = "DELETE FROM Time_PersonWorkSch"
        strSQL = strSQL + " WHERE TimeWorkSchID = N'" & CType(ID, String) & "'"

        cmdExcuteNonQuery(strSQL)

        MsgBox(msg0009, vbInformation, "VantagePoint")

        ' Resetting the form and marking it new leaves no loaded schedule behind the deleted one.
        InitControl()
        bWeekTimeRuleNew = True

        Return True

    End Function

    ''' <summary>
    ''' Copies the selected rows of the person grid into arPersonWorkRuleList. A person already in
    ''' the list or already stored in any schedule is skipped with a message. Each skipped person
    ''' gets its own message, so a selection of three duplicates shows three boxes.
    ''' </summary>
    Public Sub AddPersonToWorkRuleList()

        Dim iret As Integer
        Dim aryPositions() As Int32

        Dim strPersonID As String
        Dim strPersonLastName As String
        Dim strCompanyName As String
        Dim strDepartmentName As String
        Dim strTitleName As String

        With BrabeLix

            ' Returns at once when the grid has no rows, which also leaves the assignment grid
            ' unchanged.
            If .gvPersonList.RowCount <= 0 Then
                Exit Sub
            End If

            ' Returns row handles in selection order. They stay valid because the person grid is
            ' not changed inside the loop.
            aryPositions = .gvPersonList.GetSelectedRows

            For iret = 0 To (.gvPersonList.SelectedRowsCount - 1)

                ' Values are read through the focused row, so focus is moved to each selected
                ' handle. Focus ends on the last selected row.
                .gvPersonList.FocusedRowHandle = aryPositions(iret)

                strPersonID = CType(.gvPersonList.GetFocusedRowCellValue(.gvPersonList.Columns(0)), String)
                strPersonLastName = CType(.gvPersonList.GetFocusedRowCellValue(.gvPersonList.Columns(1)), String)
                strCompanyName = CType(.gvPersonList.GetFocusedRowCellValue(.gvPersonList.Columns(2)), String)
                strDepartmentName = CType(.gvPersonList.GetFocusedRowCellValue(.gvPersonList.Columns(3)), String)
                strTitleName = CType(.gvPersonList.GetFocusedRowCellValue(.gvPersonList.Columns(4)), String)

                ' The in-memory list is checked before the database. A person shown in the grid
                ' therefore gets msg0012 even if also stored.
                If CheckDupInGrid(strPersonID) = False Then
                    If CheckDupInDB(strPersonID) = False Then
                        arPersonWorkRuleList.Add(New PersonWorkRuleList(strPersonID, strPersonLastName, strCompanyName, strDepartmentName, strTitleName))
                    Else
                        MsgBox(msg0011, vbInformation, "VantagePoint")
                    End If
                Else
                    MsgBox(msg0012, vbInformation, "VantagePoint")
                End If

            Next

            ' The DataSource is set to Nothing and then set again, because a plain ArrayList sends
            ' no change notice. Rebinding makes the grid pick up the new items.
            .grdPersonWorkRuleList.DataSource = Nothing
            .grdPersonWorkRuleList.DataSource = arPersonWorkRuleList

            .gvPersonWorkRuleList.Columns(0).Caption = col0201
            .gvPersonWorkRuleList.Columns(1).Caption = col0202
            .gvPersonWorkRuleList.Columns(2).Caption = col0203
            .gvPersonWorkRuleList.Columns(3).Caption = col0204
            .gvPersonWorkRuleList.Columns(4).Caption = col0205

            .gvPersonWorkRuleList.RefreshData()
            .gvPersonWorkRuleList.BestFitColumns()

        End With

    End Sub

    ''' <summary>
    ''' Removes the selected rows of the assignment grid from arPersonWorkRuleList by PersonID. The
    ''' database is not touched until the next save.
    ''' </summary>
    Public Sub RemovePersonFromWorkRuleList()

        Dim iret As Integer
        Dim aryPositions() As Int32
        Dim arySelectedList As New ArrayList
        Dim pInfo As PersonWorkRuleList
        Dim i As Integer
        Dim pInfoList As PersonWorkRuleList

        With BrabeLix

            If .gvPersonWorkRuleList.RowCount <= 0 Then
                Exit Sub
            End If

            ' Row handles are turned into a copy list before anything is removed, because removing
            ' items changes the rows that the later handles point to.
            aryPositions = .gvPersonWorkRuleList.GetSelectedRows

            For iret = 0 To (.gvPersonWorkRuleList.SelectedRowsCount - 1)

                .gvPersonWorkRuleList.FocusedRowHandle = aryPositions(iret)

                arySelectedList.Add(New PersonWorkRuleList(CType(.gvPersonWorkRuleList.GetFocusedRowCellValue(.gvPersonWorkRuleList.Columns(0)), String),
                                    CType(.gvPersonWorkRuleList.GetFocusedRowCellValue(.gvPersonWorkRuleList.Columns(1)), String),
                                    CType(.gvPersonWorkRuleList.GetFocusedRowCellValue(.gvPersonWorkRuleList.Columns(2)), String),
                                    CType(.gvPersonWorkRuleList.GetFocusedRowCellValue(.gvPersonWorkRuleList.Columns(3)), String),
                                    CType(.gvPersonWorkRuleList.GetFocusedRowCellValue(.gvPersonWorkRuleList.Columns(4)), String)))

            Next

            For iret = 0 To arySelectedList.Count - 1

                pInfo = CType(arySelectedList(iret), PersonWorkRuleList)

                ' The loop runs backwards so RemoveAt does not shift items it has yet to visit.
                ' For [A,B,A] with A selected, index 2 goes first, then index 0, and B stays.
                For i = arPersonWorkRuleList.Count - 1 To 0 Step -1

                    pInfoList = CType(arPersonWorkRuleList(i), PersonWorkRuleList)

                    ' Every entry with the same PersonID is removed, not only the selected row.
                    If pInfo.strPersonID = pInfoList.strPersonID Then
                        arPersonWorkRuleList.RemoveAt(i)
                    End If

                Next

            Next

            .grdPersonWorkRuleList.DataSource = Nothing
            .grdPersonWorkRuleList.DataSource = arPersonWorkRuleList

            .gvPersonWorkRuleList.Columns(0).Caption = col0201
            .gvPersonWorkRuleList.Columns(1).Caption = col0202
            .gvPersonWorkRuleList.Columns(2).Caption = col0203
            .gvPersonWorkRuleList.Columns(3).Caption = col0204
            .gvPersonWorkRuleList.Columns(4).Caption = col0205

            .gvPersonWorkRuleList.RefreshData()
            .gvPersonWorkRuleList.BestFitColumns()

        End With

    End Sub

    ''' <summary>
    ''' Resets the form to an empty new schedule. It clears the inputs and both lists, reloads the
    ''' rule and work-off combos, reloads the person grid, and then reapplies the grid settings.
    ''' </summary>
    Public Sub InitControl()

        With BrabeLix

            .tbWorkScheduleName.Text = ""
            .cbMonday.Text = ""
            .cbTuesday.Text = ""
            .cbWednesday.Text = ""
            .cbThursday.Text = ""
            .cbFriday.Text = ""
            .cbSaturday.Text = ""
            .cbSunday.Text = ""
            .cbHoliday.Text = ""
            .tbWorkHolidayName.Text = ""
            .tbHolidayName.Text = ""
            .deHolidayDate.Text = ""
            ' Clearing before SetPersonListInGrid keeps the person list from doubling on each
            ' reset.
            arPersonList.Clear()
            .grdPersonList.DataSource = Nothing
            arPersonWorkRuleList.Clear()
            .grdPersonWorkRuleList.DataSource = Nothing
            ' Caps the schedule name at 50 characters in the editor.
            .tbWorkScheduleName.Properties.MaxLength = 50

            SetWeekTimeRuleList()
            SetWorkHolidayList()

            SetPersonListInGrid()

            InitGridStyle()
        End With

    End Sub

    ''' <summary>
    ''' Refills all eight day combos with the same items: citDisable first, then every TimeRuleName
    ''' in alphabetical order.
    ''' </summary>
    Public Sub SetWeekTimeRuleList()

        Dim objReader As OleDb.OleDbDataReader
        Dim strSQL As String

        strSQL = "SELECT TimeRuleName FROM Time_TimeRule ORDER BY TimeRuleName"

        With BrabeLix
            .cbMonday.Properties.Items.Clear()
            .cbMonday.Properties.Items.Add(citDisable)
            .cbTuesday.Properties.Items.Clear()
            .cbTuesday.Properties.Items.Add(citDisable)
            .cbWednesday.Properties.Items.Clear()
            .cbWednesday.Properties.Items.Add(citDisable)
            .cbThursday.Properties.Items.Clear()
            .cbThursday.Properties.Items.Add(citDisable)
            .cbFriday.Properties.Items.Clear()
            .cbFriday.Properties.Items.Add(citDisable)
            .cbSaturday.Properties.Items.Clear()
            .cbSaturday.Properties.Items.Add(citDisable)
            .cbSunday.Properties.Items.Clear()
            .cbSunday.Properties.Items.Add(citDisable)
            .cbHoliday.Properties.Items.Clear()
            .cbHoliday.Properties.Items.Add(citDisable)
        End With

        ' Each row read adds one identical entry to all eight combos, so the combos always match
        ' in content and order.
        objReader = cmdExcuteReader(strSQL)

        While objReader.Read()
            With BrabeLix
                .cbMonday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbTuesday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbWednesday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbThursday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbFriday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbSaturday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbSunday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
                .cbHoliday.Properties.Items.Add(objReader.Item("TimeRuleName").ToString)
            End With
        End While

        objReader.Close()

    End Sub

    ''' <summary>
    ''' Refills the work-off combo with citDisable followed by the work-off names.
    ''' </summary>
    Public Sub SetWorkHolidayList()

        Dim objReader As OleDb.OleDbDataReader
        Dim strSQL As String

        ' DISTINCT lists a name once even when several Time_WorkOffDay rows carry it.
        strSQL = "SELECT DISTINCT(TimeWorkOffName) FROM Time_WorkOffDay ORDER BY TimeWorkOffName"

        With BrabeLix

            .cbWorkHoliday.Properties.Items.Clear()
            .cbWorkHoliday.Properties.Items.Add(citDisable)

            objReader = cmdExcuteReader(strSQL)

            While objReader.Read()
                .cbWorkHoliday.Properties.Items.Add(objReader.Item("TimeWorkOffName").ToString)
            End While

            objReader.Close()
        End With
    End Sub

    ''' <summary>
    ''' Maps a rule name to its ID, or to -1 when no rule has that name. If several rules share the
    ''' name, the scalar takes the first row returned.
    ''' </summary>
    Public Function GetTimeRuleID(ByVal str As String) As Integer

        Dim strSQL As String
        Dim objID As Object

        strSQL = "SELECT TimeRuleID FROM Time_TimeRule"
        strSQL = strSQL + " WHERE TimeRuleName = N'" & EscapeSql(str) & "'"

        objID = cmdExcuteScalar(strSQL)

        ' Both DBNull and Nothing are treated as not found.
        If IsDBNull(objID) Or objID Is Nothing Then
            GetTimeRuleID = -1
        Else
            GetTimeRuleID = CInt(objID.ToString)
        End If

    End Function

    ''' <summary>
    ''' Reverses GetTimeRuleID. The value -1 maps to citDisable without a query. An ID with no
    ''' matching rule gives an empty string, which leaves the combo blank.
    ''' </summary>
    Public Function GetTimeRuleName(ByVal ID As Integer) As String

        Dim strSQL As String
        Dim objName As Object

        If ID = -1 Then
            GetTimeRuleName = citDisable
            Exit Function
        End If

        strSQL = "SELECT TimeRuleName FROM Time_TimeRule"
        strSQL = strSQL + " WHERE TimeRuleID = N'" & CType(ID, String) & "'"

        objName = cmdExcuteScalar(strSQL)

        If IsDBNull(objName) Or objName Is Nothing Then
            GetTimeRuleName = ""
        Else
            GetTimeRuleName = objName.ToString
        End If

    End Function

    ''' <summary>
    ''' Maps a work-off name to its TimeWorkOffID, or to -1 when none matches. With duplicate names,
    ''' the first row returned decides.
    ''' </summary>
    Public Function GetWorkOffDayID(ByVal str As String) As Integer

        Dim strSQL As String
        Dim objID As Object

        strSQL = "SELECT TimeWorkOffID FROM Time_WorkOffDay"
        strSQL = strSQL + " WHERE TimeWorkOffName = N'" & EscapeSql(str) & "'"

        objID = cmdExcuteScalar(strSQL)

        If IsDBNull(objID) Or objID Is Nothing Then
            GetWorkOffDayID = -1
        Else
            GetWorkOffDayID = CInt(objID.ToString)
        End If

    End Function

    ''' <summary>
    ''' Reverses GetWorkOffDayID. The value -1 gives citDisable, and an unknown ID gives an empty
    ''' string.
    ''' </summary>
    Public Function GetWorkOffDayName(ByVal ID As Integer) As String

        Dim strSQL As String
        Dim objName As Object

        If ID = -1 Then
            GetWorkOffDayName = citDisable
            Exit Function
        End If

        strSQL = "SELECT TimeWorkOffName FROM Time_WorkOffDay"
        strSQL = strSQL + " WHERE TimeWorkOffID = N'" & CType(ID, String) & "'"

        objName = cmdExcuteScalar(strSQL)

        If IsDBNull(objName) Or objName Is Nothing Then
            GetWorkOffDayName = ""
        Else
            GetWorkOffDayName = objName.ToString
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the name and all eight day slots are non-empty. The checks run in a
    ''' fixed order: name, Monday through Sunday, then Holiday. The first empty field gets focus and
    ''' an error mark, and later fields are not checked. In Visual Basic a Nothing string equals "",
    ''' so unset fields fail too. The work-off field is not checked.
    ''' </summary>
    Public Function CheckValidation(ByVal weektimeruleinfo As WeekTimeRule) As Boolean

        CheckValidation = False

        With BrabeLix

            ' Clears earlier error marks so only the current failure is shown.
            .DxErrorProvider1.ClearErrors()

            If weektimeruleinfo.strWeekTimeRuleName = "" Then
                .tbWorkScheduleName.Focus()
                .DxErrorProvider1.SetError(.tbWorkScheduleName, msg0013)
                Exit Function
            End If

            If weektimeruleinfo.strMonRuleName = "" Then
                .cbMonday.Focus()
                .DxErrorProvider1.SetError(.cbMonday, msg0014)
                Exit Function
            End If

            If weektimeruleinfo.strTueRuleName = "" Then
                .cbTuesday.Focus()
                .DxErrorProvider1.SetError(.cbTuesday, msg0015)
                Exit Function
            End If

            If weektimeruleinfo.strWedRuleName = "" Then
                .cbWednesday.Focus()
                .DxErrorProvider1.SetError(.cbWednesday, msg0016)
                Exit Function
            End If

            If weektimeruleinfo.strThrRuleName = "" Then
                .cbThursday.Focus()
                .DxErrorProvider1.SetError(.cbThursday, msg0017)
                Exit Function
            End If

            If weektimeruleinfo.strFriRuleName = "" Then
                .cbFriday.Focus()
                .DxErrorProvider1.SetError(.cbFriday, msg0018)
                Exit Function
            End If

            If weektimeruleinfo.strSatRuleName = "" Then
                .cbSaturday.Focus()
                .DxErrorProvider1.SetError(.cbSaturday, msg0019)
                Exit Function
            End If

            If weektimeruleinfo.strSunRuleName = "" Then
                .cbSunday.Focus()
                .DxErrorProvider1.SetError(.cbSunday, msg0020)
                Exit Function
            End If

            If weektimeruleinfo.strHolRuleName = "" Then
                .cbHoliday.Focus()
                .DxErrorProvider1.SetError(.cbHoliday, msg0021)
                Exit Function
            End If

            CheckValidation = True
        End With

    End Function

    ''' <summary>
    ''' Sets both grids to read-only, multi-row selection with an always-visible find panel. Each
    ''' column is bound to a property name of PersonList or PersonWorkRuleList. Those FieldName
    ''' strings must match the property names exactly, or the columns show nothing.
    ''' </summary>
    Public Sub InitGridStyle()

        ' 設定 Staff GridView
        With BrabeLix.gvPersonList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsFind.AlwaysVisible = True
            .Columns(0).FieldName = "strPersonID"
            .Columns(1).FieldName = "strPersonName"
            .Columns(2).FieldName = "strPersonCompany"
            .Columns(3).FieldName = "strPersonDepartment"
            .Columns(4).FieldName = "strPersonTitle"
            .Columns(0).Caption = col0201
            .Columns(1).Caption = col0202
            .Columns(2).Caption = col0203
            .Columns(3).Caption = col0204
            .Columns(4).Caption = col0205
        End With

        ' The assignment grid also blocks column moving, unlike the person grid.
        With BrabeLix.gvPersonWorkRuleList
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowColumnMoving = False
            .OptionsFind.AlwaysVisible = True
            .Columns(0).FieldName = "strPersonID"
            .Columns(1).FieldName = "strPersonName"
            .Columns(2).FieldName = "strPersonCompany"
            .Columns(3).FieldName = "strPersonDepartment"
            .Columns(4).FieldName = "strPersonTitle"
            .Columns(0).Caption = col0201
            .Columns(1).Caption = col0202
            .Columns(2).Caption = col0203
            .Columns(3).Caption = col0204
            .Columns(4).Caption = col0205
        End With

    End Sub

    ''' <summary>
    ''' Loads the schedule whose name matches exactly, fills the form and then loads the persons
    ''' assigned to it. When no row matches, the form stays reset.
    ''' </summary>
    Public Sub ShowDataInControl(ByVal Name As String)

        Dim strSQL As String

        Dim objReader As OleDb.OleDbDataReader
        Dim bFound As Boolean = False

        strSQL = "SELECT * FROM Time_WorkSch WHERE TimeWorkSchName = N'" & EscapeSql(Name) & "'"

        objReader = cmdExcuteReader(strSQL)

        ' A null reader returns before InitControl, so the form keeps whatever it showed.
        If objReader Is Nothing Then
            Exit Sub
        End If

        ' Clears the previous schedule, including its assigned persons, before the new values are
        ' written.
        InitControl()

        While objReader.Read()
            With BrabeLix
                ' With several rows of the same name, the last row read sets the ID and the
                ' controls.
                gWeekTimeRuleGlobalID = CType(objReader.Item("TimeWorkSchID").ToString, Int32)
                bFound = True
                gWeekTimeRuleGlobalName = objReader.Item("TimeWorkSchName").ToString
                .tbWorkScheduleName.Text = objReader.Item("TimeWorkSchName").ToString
                ' Stored IDs are parsed as integers and resolved to names. For example, a stored
                ' "-1" shows citDisable, and an ID with no rule shows blank.
                .cbMonday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofMon").ToString))
                .cbTuesday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofTue").ToString))
                .cbWednesday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofWed").ToString))
                .cbThursday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofThr").ToString))
                .cbFriday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofFri").ToString))
                .cbSaturday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofSat").ToString))
                .cbSunday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofSun").ToString))
                .cbHoliday.Text = GetTimeRuleName(CInt(objReader.Item("TimeRuleIDofHol").ToString))
                .cbWorkHoliday.Text = GetWorkOffDayName(CInt(objReader.Item("TimeWorkOffID").ToString))
            End With
        End While

        objReader.Close()

        ' From here on, the loaded schedule counts as existing and not new; a name that matched no
        ' row leaves a new schedule, without the persons of the one loaded before.
        bWeekTimeRuleNew = Not bFound
        If bWeekTimeRuleNew Then Exit Sub

        ' Assigned persons are loaded by the ID just read, not by the name.
        strSQL = "SELECT * FROM Time_PersonWorkSch WHERE TimeWorkSchID = N'" & CType(gWeekTimeRuleGlobalID, String) & "'"
        objReader = cmdExcuteReader(strSQL)

        If objReader Is Nothing Then
            Exit Sub
        End If

        While objReader.Read()
            ' Rows are added to the list that InitControl has just emptied, so only this
            ' schedule's persons appear.
            arPersonWorkRuleList.Add(New PersonWorkRuleList(objReader.Item("PersonID").ToString, objReader.Item("PersonLastName").ToString,
                                                            objReader.Item("CompanyName").ToString, objReader.Item("DepartmentName").ToString,
                                                            objReader.Item("TitleName").ToString))
        End While

        objReader.Close()

        ' Rebinding is needed here for the same reason as in AddPersonToWorkRuleList.
        BrabeLix.grdPersonWorkRuleList.DataSource = Nothing
        BrabeLix.grdPersonWorkRuleList.DataSource = arPersonWorkRuleList

        BrabeLix.gvPersonWorkRuleList.Columns(0).Caption = col0201
        BrabeLix.gvPersonWorkRuleList.Columns(1).Caption = col0202
        BrabeLix.gvPersonWorkRuleList.Columns(2).Caption = col0203
        BrabeLix.gvPersonWorkRuleList.Columns(3).Caption = col0204
        BrabeLix.gvPersonWorkRuleList.Columns(4).Caption = col0205

        BrabeLix.gvPersonWorkRuleList.RefreshData()
        BrabeLix.gvPersonWorkRuleList.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Compares against the PersonID of every entry in the bound assignment list, including rows
    ''' hidden by the find panel.
    ''' </summary>
    Private Function CheckDupInGrid(ByVal strPersonelID As String) As Boolean

        With BrabeLix

            For i As Int64 = 0 To arPersonWorkRuleList.Count - 1
                ' The match is on the exact string, so IDs that differ only in case or spacing
                ' count as different.
                If strPersonelID = CType(arPersonWorkRuleList(CInt(i)), PersonWorkRuleList).strPersonID Then
                    Return True
                End If
            Next

        End With

        Return False
    End Function

    ''' <summary>
    ''' True when the person has an assignment row under any schedule, including the one being
    ''' edited. The scalar returns Nothing when no row matches.
    ''' </summary>
    Private Function CheckDupInDB(ByVal strPersonID As String) As Boolean

        Dim strSQL As String
        Dim objID As Object

        strSQL = "SELECT * FROM Time_PersonWorkSch WHERE PersonID = N'" & EscapeSql(strPersonID) & "'"

        objID = cmdExcuteScalar(strSQL)

        If IsDBNull(objID) Or objID Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside an N'...' literal. For example, O'Neil
    ''' becomes O''Neil, and Nothing becomes an empty string.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String

        If value Is Nothing Then
            Return ""
        End If

        Return value.Replace("'", "''")

    End Function

    ''' <summary>
    ''' Carries the form values to CheckValidation, NewData and SaveData. The day fields and
    ''' strHolWorkOffID are written into ID columns as text.
    ''' </summary>
    Public Structure WeekTimeRule

        Public ID As Int32
        Public strWeekTimeRuleName As String
        Public strMonRuleName As String
        Public strTueRuleName As String
        Public strWedRuleName As String
        Public strThrRuleName As String
        Public strFriRuleName As String
        Public strSatRuleName As String
        Public strSunRuleName As String
        Public strHolRuleName As String
        Public strHolWorkOffID As String

    End Structure

    ''' <summary>
    ''' One row of the person grid. Its property names are the FieldName values set in
    ''' InitGridStyle, so renaming a property unbinds its column.
    ''' </summary>
    Public Class PersonList

        Private _strPersonID As String
        Private _strPersonName As String
        Private _strPersonCompany As String
        Private _strPersonDepartment As String
        Private _strPersonTitle As String

        Public Sub New(ByVal strPersonID As String, ByVal strPersonName As String,
                       ByVal strPersonCompany As String, ByVal strPersonDepartment As String,
                       ByVal strPersonTitle As String)

            _strPersonID = strPersonID
            _strPersonName = strPersonName
            _strPersonCompany = strPersonCompany
            _strPersonDepartment = strPersonDepartment
            _strPersonTitle = strPersonTitle

        End Sub

        Public Property strPersonID() As String
            Get
                Return _strPersonID
            End Get
            Set(ByVal value As String)
                _strPersonID = value
            End Set
        End Property

        Public Property strPersonName() As String
            Get
                Return _strPersonName
            End Get
            Set(ByVal value As String)
                _strPersonName = value
            End Set
        End Property

        Public Property strPersonCompany() As String
            Get
                Return _strPersonCompany
            End Get
            Set(ByVal value As String)
                _strPersonCompany = value
            End Set
        End Property

        Public Property strPersonDepartment() As String
            Get
                Return _strPersonDepartment
            End Get
            Set(ByVal value As String)
                _strPersonDepartment = value
            End Set
        End Property

        Public Property strPersonTitle() As String
            Get
                Return _strPersonTitle
            End Get
            Set(ByVal value As String)
                _strPersonTitle = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Same shape and property names as PersonList, bound to the assignment grid. CheckDupInGrid
    ''' and RemovePersonFromWorkRuleList match entries by strPersonID.
    ''' </summary>
    Public Class PersonWorkRuleList

        Private _strPersonID As String
        Private _strPersonName As String
        Private _strPersonCompany As String
        Private _strPersonDepartment As String
        Private _strPersonTitle As String

        Public Sub New(ByVal strPersonID As String, ByVal strPersonName As String,
                       ByVal strPersonCompany As String, ByVal strPersonDepartment As String,
                       ByVal strPersonTitle As String)

            _strPersonID = strPersonID
            _strPersonName = strPersonName
            _strPersonCompany = strPersonCompany
            _strPersonDepartment = strPersonDepartment
            _strPersonTitle = strPersonTitle

        End Sub

        Public Property strPersonID() As String
            Get
                Return _strPersonID
            End Get
            Set(ByVal value As String)
                _strPersonID = value
            End Set
        End Property

        Public Property strPersonName() As String
            Get
                Return _strPersonName
            End Get
            Set(ByVal value As String)
                _strPersonName = value
            End Set
        End Property

        Public Property strPersonCompany() As String
            Get
                Return _strPersonCompany
            End Get
            Set(ByVal value As String)
                _strPersonCompany = value
            End Set
        End Property

        Public Property strPersonDepartment() As String
            Get
                Return _strPersonDepartment
            End Get
            Set(ByVal value As String)
                _strPersonDepartment = value
            End Set
        End Property

        Public Property strPersonTitle() As String
            Get
                Return _strPersonTitle
            End Get
            Set(ByVal value As String)
                _strPersonTitle = value
            End Set
        End Property

    End Class

End Module
