Imports DevExpress.XtraGrid.Views.Grid

' The time and attendance program's jobs, through the form as BrabeLix.exe creates it, on a database made from
' Database/Schema.sql.
<Collection("BrabeLix")>
Public Class TimeAttendanceTests
    Implements IDisposable

    ''' <summary>
    ''' Records the text of each message box the program shows and replies with its Answer; Take
    ''' returns the texts shown since the previous Take, as the successive Take calls below show.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Set by each test that starts the form in this process and left Nothing by the test that runs
    ''' the program in its own process, so Dispose closes only a form that exists.
    ''' </summary>
    Private form As Global.BrabeLix.BrabeLix

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test starts on a database rebuilt from the
    ''' schema with these rows: one company, two departments, and three persons of whom P2 and P3
    ''' share a last name in different departments. There is also fixed rule 1 with its in and out
    ''' windows, and holiday group 1 with one date. Dates go in through CStr, the same text the
    ''' expected rows build.
    ''' </summary>
    Public Sub New()
        TimeAttendance.NewDatabase(
            "INSERT INTO Data_Company (CompanyID, CompanyName) VALUES (N'1', N'Acme')",
            "INSERT INTO Data_Department (DepartmentName) VALUES (N'Sales')",
            "INSERT INTO Data_Department (DepartmentName) VALUES (N'Support')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName) VALUES (N'P1', N'Kim', N'Acme', N'Sales', N'Clerk')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName) VALUES (N'P2', N'Lee', N'Acme', N'Sales', N'Manager')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName) VALUES (N'P3', N'Lee', N'Acme', N'Support', N'Engineer')",
            "INSERT INTO Time_TimeRule (TimeRuleID, TimeRuleName, TimeRuleType, TimeRuleInStartTime, TimeRuleInEndTime, TimeRuleOutStartTime, TimeRuleOutEndTime," &
            " TimeRuleBasicWorkTime, TimeRuleMinWorkTime, TimeRuleOneDayTime, TimeRuleOverStartTime, TimeRuleOverEndTime, TimeRuleOverMinTime)" &
            " VALUES (1, N'Day shift', N'True', N'08:50', N'09:10', N'18:00', N'18:30', N'08:00', N'04:00', N'03:00', N'19:00', N'22:00', N'01:00')",
            "INSERT INTO Time_WorkOffDay (TimeWorkOffID, TimeWorkOffName, TimeWorkOffDate, TimeWorkOffDateName) VALUES (1, N'Holidays 2024', N'" & CStr(#3/6/2024#) & "', N'Founding Day')")
    End Sub

    ''' <summary>
    ''' Closes the form and any window left open, which also disconnects the database, then the
    ''' message box recorder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then TimeAttendance.Close(form)
        messages.Dispose()
    End Sub

    ' The start logs in with the arguments, seeds the exception codes of an empty table and logs the login.
    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndSeedsTheExceptionCodes()
        ' The two arguments log in as a command line would, so no login dialog opens.
        form = TimeAttendance.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal("Time and Attendance", form.lbTitle.Text)
        ' Exactly one connect log row, the login made by the start.
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
        Assert.Equal({"1|Normal", "2|Late", "3|Absent", "4|Early Leave", "5|Annual Leave", "6|Sick Leave", "7|Business Trip"},
                     Rows("SELECT ExceptionWorkID, ExceptionCodeName FROM Time_ExceptionCode ORDER BY ExceptionWorkID"))
        ' The result type list holds one item more than the seven seeded codes; the report test
        ' unchecks item 0 and picks codes from index 1.
        Assert.Equal(8, form.clbTATypeList.ItemCount)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartsThroughTheLoginDialogWithoutArguments()
        ' The answer to the login dialog is registered before Start, because the dialog opens
        ' during the form's Load and blocks until it closes; asked reports whether it was shown
        ' and answered.
        Dim asked As Func(Of Boolean) = LogInWhenAsked("admin", "admin")
        form = TimeAttendance.Start()

        Assert.True(asked())
        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
    End Sub

    ' A user without the time and attendance permission (9) is refused at the start: the message, then the end.
    <Fact>
    Public Sub RefusesAUserWithoutTheTimeAndAttendancePermission()
        ' The user's only application row is 5, not 9.
        Global.SqlServer.Database.RunScript(DatabaseName, "INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType) VALUES (N'op', N'Operator', N'pw', N'0', N'0')" & vbLf &
            "INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName) VALUES (N'op', N'5', N'5')", Console.Error)
        ' The program runs in its own process because the refusal ends the program, which in this
        ' process would end the test run; it gets the database's name and the user's ID and
        ' password.
        Using program As Process = RunProgram("BrabeLix", DatabaseName, "op", "pw")
            Try
                ' The refusal's message box is closed as soon as it shows; then the program ends.
                Dim until As Date = Now.AddSeconds(60)
                Dim closed As Boolean = False
                ' The loop ends when the box is closed, when the minute is up, or when the program
                ' exits first.
                While Not closed AndAlso Now < until AndAlso Not program.HasExited
                    Threading.Thread.Sleep(200)
                    closed = CloseShownWindow()
                End While
                Assert.True(closed)
                Assert.True(program.WaitForExit(20000))
            Finally
                ' A program still running is killed so that no process outlives the test, and its
                ' folder is removed either way.
                If Not program.HasExited Then program.Kill()
                RemoveProgramFolder()
            End Try
        End Using
        ' The program ran in the other process, and NewDatabase left this process disconnected, so
        ' the connection is opened again before the tables are read.
        DatabaseHelper.ConnectDatabase()
        ' Both tables stay empty: the refusal comes before the login is logged and before the
        ' codes are seeded.
        Assert.Empty(Rows("SELECT ConLog_ID FROM App_Connect_Log"))
        Assert.Empty(Rows("SELECT ExceptionWorkID FROM Time_ExceptionCode"))
    End Sub

    ' A search by type and keyword; a double-click opens the hit on its own tab.
    <Fact>
    Public Sub SearchesByTypeAndKeywordAndOpensAHitOnItsTab()
        form = TimeAttendance.Start("admin", "admin")
        ' An exception whose name holds the search word, added after the start so that the search
        ' below finds it.
        Execute("INSERT INTO Time_ExceptionWork (ExceptionID, ExceptionName, PersonID, PersonLastName, ExceptionStartDate, ExceptionWorkID, ExceptionCodeName) VALUES (1, N'Day off', N'P1', N'Kim', N'" & CStr(#3/7/2024#) & "', 5, N'Annual Leave')")

        form.tbSearch.Text = "Day"
        ' With the default search type, the word matches rule 1 and the exception just added; each
        ' row is a type code, an ID and a name.
        Click(form.btSearch)
        Assert.Equal({"TR|1|Day shift", "WE|1|Day off"}, Shown(form.gvSearchList, "strType", "strData2", "strData3"))

        ' Row 1 is the exception hit, so the double-click opens tab 6 with the exception loaded
        ' and its person and code in the list.
        DoubleClickRow(form.grSearchList, 1)
        Assert.Equal(6, form.TabbedControlGroup1.SelectedTabPageIndex)
        Assert.Equal("Day off", form.tbWorkExceptionName.Text)
        Assert.Equal({"P1|Kim|Annual Leave"}, Shown(form.gvWorkExceptionList, "strPersonID", "strPersonName", "strWorkExceptionName"))

        ' Search type 2 finds holiday groups by name; the hit opens tab 2 with the group's date
        ' names listed.
        form.cbSearchType.SelectedIndex = 2
        form.tbSearch.Text = "Hol"
        Click(form.btSearch)
        Assert.Equal({"WO|1|Holidays 2024"}, Shown(form.gvSearchList, "strType", "strData2", "strData3"))
        DoubleClickRow(form.grSearchList, 0)
        Assert.Equal(2, form.TabbedControlGroup1.SelectedTabPageIndex)
        Assert.Equal({"Founding Day"}, Shown(form.gvHolidayList, "strHolidayName"))
    End Sub

    ' A new rule in free mode is saved, a second rule of that name refused, a fixed rule saved and deleted.
    <Fact>
    Public Sub SavesATimeRuleRefusesItsNameTwiceAndDeletesOne()
        form = TimeAttendance.Start("admin", "admin")

        ' New clears the rule; free mode enables the basic hours and disables the fixed in start
        ' time.
        Click(form.btTimeRuleNew)
        form.tbTimeRuleName.Text = "Flex"
        form.chkFreeWorkMode.Checked = True
        Assert.True(form.tmBasicWorkingHour.Enabled)
        Assert.False(form.tmStartWorkS.Enabled)
        form.tmBasicWorkingHour.Text = "07:30"
        Click(form.btTimeRuleSave)
        Assert.Equal({"The data has been saved."}, messages.Take())
        ' Saved as ID 2, one past seeded rule 1. TimeRuleType is False for free mode, against True
        ' for the fixed rule, and the in and out start times hold 09:00 and 18:00 although their
        ' controls were disabled.
        Assert.Equal({"2|Flex|False|07:30|09:00|18:00|1|admin"},
                     Rows("SELECT TimeRuleID, TimeRuleName, TimeRuleType, TimeRuleBasicWorkTime, TimeRuleInStartTime, TimeRuleOutStartTime, TimeRuleInOutException, LastUpdateLoginID FROM Time_TimeRule WHERE TimeRuleName = 'Flex'"))

        Click(form.btTimeRuleNew)
        form.tbTimeRuleName.Text = "Flex"
        Click(form.btTimeRuleSave)
        ' The same name is refused, and that message is the only one shown.
        Assert.Equal({"This name is already in use."}, messages.Take())

        ' The refused form is reused: renamed and given a start time, it is saved as ID 3 with
        ' type True, a fixed rule.
        form.tbTimeRuleName.Text = "Early"
        form.tmStartWorkS.Text = "07:00"
        Click(form.btTimeRuleSave)
        Assert.Equal({"3|Early|True|07:00"}, Rows("SELECT TimeRuleID, TimeRuleName, TimeRuleType, TimeRuleInStartTime FROM Time_TimeRule WHERE TimeRuleID = 3"))

        ' With No the question is asked and nothing is deleted; with Yes, rule 3, the one loaded,
        ' is deleted and the name box is cleared.
        messages.Answer = DialogResult.No
        Click(form.btTimeRuleDelete)
        messages.Answer = DialogResult.Yes
        Click(form.btTimeRuleDelete)
        ' The first text is rule 3's save, still not taken; then comes each click's question, and
        ' the deletion after the Yes.
        Assert.Equal({"The data has been saved.", "Do you want to delete this time rule?", "Do you want to delete this time rule?", "The data has been deleted."}, messages.Take())
        Assert.Equal({"Day shift", "Flex"}, Rows("SELECT TimeRuleName FROM Time_TimeRule ORDER BY TimeRuleID"))
        Assert.Equal("", form.tbTimeRuleName.Text)
    End Sub

    ' After the loaded rule is deleted, or a search hit that is gone is opened, the rule filled in is saved as a
    ' new rule, and the rule saved before stays.
    <Fact>
    Public Sub ARuleFilledInAfterADeleteOrAGoneHitIsSavedAsANewRule()
        form = TimeAttendance.Start("admin", "admin")
        Click(form.btTimeRuleNew)
        form.tbTimeRuleName.Text = "Early"
        ' Rule 2 is saved, and the search lists it, so its hit stays in the list after the delete
        ' below.
        Click(form.btTimeRuleSave)
        form.tbSearch.Text = "Early"
        Click(form.btSearch)

        Click(form.btTimeRuleDelete)
        form.tbTimeRuleName.Text = "Night"
        ' Night is saved as a new rule, not as an update of the deleted one, and takes ID 2 again,
        ' one past the highest ID left.
        Click(form.btTimeRuleSave)
        Assert.Equal({"The data has been saved.", "Do you want to delete this time rule?", "The data has been deleted.", "The data has been saved."}, messages.Take())
        Assert.Equal({"1|Day shift", "2|Night"}, Rows("SELECT TimeRuleID, TimeRuleName FROM Time_TimeRule ORDER BY TimeRuleID"))

        ' The hit for the deleted rule loads nothing, so the name box stays empty; Late saved
        ' after it becomes ID 3 and Night keeps ID 2.
        DoubleClickRow(form.grSearchList, 0)
        Assert.Equal("", form.tbTimeRuleName.Text)
        form.tbTimeRuleName.Text = "Late"
        Click(form.btTimeRuleSave)
        Assert.Equal({"1|Day shift", "2|Night", "3|Late"}, Rows("SELECT TimeRuleID, TimeRuleName FROM Time_TimeRule ORDER BY TimeRuleID"))
    End Sub

    ' Dates are added (one twice is refused) and removed; the group is saved and deleted.
    <Fact>
    Public Sub SavesAHolidayGroupOfDatesAndDeletesIt()
        form = TimeAttendance.Start("admin", "admin")

        form.tbWorkHolidayName.Text = "Holidays 2025"
        ' Four adds; the second has the same date as the first.
        For Each holiday As KeyValuePair(Of String, Date) In {New KeyValuePair(Of String, Date)("New Year", #1/1/2025#),
                                                              New KeyValuePair(Of String, Date)("Again", #1/1/2025#),
                                                              New KeyValuePair(Of String, Date)("Labour Day", #5/1/2025#),
                                                              New KeyValuePair(Of String, Date)("Christmas", #12/25/2025#)}
            form.tbHolidayName.Text = holiday.Key
            form.deHolidayDate.DateTime = holiday.Value
            Click(form.btAddHoliday)
        Next
        ' Only the repeated date is refused, so three dates are listed.
        Assert.Equal({"This date is already on the list."}, messages.Take())
        ' Clearing the selection first leaves row 1, the second date kept, as the only one
        ' removed.
        form.gvHolidayList.ClearSelection()
        form.gvHolidayList.SelectRow(1)
        Click(form.btReomveHoliday)
        Assert.Equal({"New Year", "Christmas"}, Shown(form.gvHolidayList, "strHolidayName"))

        Click(form.btWorkHolidaySave)
        Assert.Equal({"The data has been saved."}, messages.Take())
        ' The group is saved as ID 2 with one row per date, each holding the group name, the date
        ' as CStr text and the date's name.
        Assert.Equal({"2|Holidays 2025|" & CStr(#1/1/2025#) & "|New Year", "2|Holidays 2025|" & CStr(#12/25/2025#) & "|Christmas"},
                     Rows("SELECT TimeWorkOffID, TimeWorkOffName, TimeWorkOffDate, TimeWorkOffDateName FROM Time_WorkOffDay WHERE TimeWorkOffID = 2"))

        Click(form.btWorkHolidayDelete)
        Assert.Equal({"Do you want to delete this holiday group?", "The data has been deleted."}, messages.Take())
        ' Only the seeded group 1 remains.
        Assert.Equal({"1"}, Rows("SELECT DISTINCT TimeWorkOffID FROM Time_WorkOffDay"))
    End Sub

    ' A rule for each weekday and holidays, a holiday group and its persons (one already on another schedule
    ' is refused); saved, then deleted.
    <Fact>
    Public Sub SavesAWeeklyScheduleWithItsPersonsAndDeletesIt()
        form = TimeAttendance.Start("admin", "admin")
        ' P3 is put on schedule 9, which has no Time_WorkSch row, so the add below refuses P3.
        Execute("INSERT INTO Time_PersonWorkSch (TimeWorkSchID, PersonID, PersonLastName) VALUES (9, N'P3', N'Lee')")

        form.tbWorkScheduleName.Text = "Office"
        ' Each weekday box takes a rule by name; Disable is chosen for the weekend and holiday
        ' boxes.
        For Each day As DevExpress.XtraEditors.ComboBoxEdit In {form.cbMonday, form.cbTuesday, form.cbWednesday, form.cbThursday, form.cbFriday}
            day.Text = "Day shift"
        Next
        For Each day As DevExpress.XtraEditors.ComboBoxEdit In {form.cbSaturday, form.cbSunday, form.cbHoliday}
            day.Text = "Disable"
        Next
        form.cbWorkHoliday.Text = "Holidays 2024"
        Assert.Equal({"P1", "P2", "P3"}, Shown(form.gvPersonList, "strPersonID"))
        form.gvPersonList.SelectRow(0)
        form.gvPersonList.SelectRow(2)
        ' Rows 0 and 2 are P1 and P3: P3 is refused and P1 is added with its company, department
        ' and title from Data_Person.
        Click(form.btAddPersonWeekRule)
        Assert.Equal({"This person already has a weekly schedule."}, messages.Take())
        Assert.Equal({"P1|Kim|Acme|Sales|Clerk"}, Shown(form.gvPersonWorkRuleList, "strPersonID", "strPersonName", "strPersonCompany", "strPersonDepartment", "strPersonTitle"))

        Click(form.btWorkScheduleSave)
        Assert.Equal({"The data has been saved."}, messages.Take())
        ' Schedule 1 stores rule ID 1 for Monday to Friday, -1 for each box set to Disable, and
        ' holiday group ID 1 last.
        Assert.Equal({"1|Office|1|1|1|1|1|-1|-1|-1|1"},
                     Rows("SELECT TimeWorkSchID, TimeWorkSchName, TimeRuleIDofMon, TimeRuleIDofTue, TimeRuleIDofWed, TimeRuleIDofThr, TimeRuleIDofFri, TimeRuleIDofSat, TimeRuleIDofSun, TimeRuleIDofHol, TimeWorkOffID FROM Time_WorkSch"))
        Assert.Equal({"1|P1|Kim|Acme|Sales|Clerk"}, Rows("SELECT TimeWorkSchID, PersonID, PersonLastName, CompanyName, DepartmentName, TitleName FROM Time_PersonWorkSch WHERE TimeWorkSchID = 1"))

        ' Deleting schedule 1 removes its person rows but leaves P3's row on schedule 9.
        Click(form.btWorkScheduleDelete)
        Assert.Equal({"Do you want to delete this weekly schedule?", "The data has been deleted."}, messages.Take())
        Assert.Empty(Rows("SELECT * FROM Time_WorkSch"))
        Assert.Equal({"9|P3"}, Rows("SELECT TimeWorkSchID, PersonID FROM Time_PersonWorkSch"))
    End Sub

    ' Persons found by name (none, one, or one of several through the person search), each with a code and a
    ' date; the exception is saved and deleted.
    <Fact>
    Public Sub SavesAWorkExceptionOfPersonsFoundByNameAndDeletesIt()
        form = TimeAttendance.Start("admin", "admin")

        form.tbWorkExceptionName.Text = "Spring leave"
        form.dtWorkExceptionDateS.DateTime = #3/7/2024#
        form.cbWorkExceptionCode.Text = "Annual Leave"
        ' No card holder has this name, so the add only shows a message.
        form.tbPersonName.Text = "Park"
        Click(form.btAddItem)
        ' WhenOpen registers what to do with the person search before the click that opens it,
        ' because the dialog is modal and Click returns only after it closes; chosen reports that
        ' it ran.
        Dim chosen As Func(Of Boolean) = WhenOpen(Of Global.BrabeLix.PersonSearch)(Sub(search)
                                                                                      Assert.Equal(2, search.gvPersonList.DataRowCount)
                                                                                      search.gvPersonList.FocusedRowHandle = 1
                                                                                      Click(search.btOK)
                                                                                  End Sub)
        ' The name shared by P2 and P3 opens the person search with both; row 1 is P3, as the
        ' saved rows show.
        form.tbPersonName.Text = "Lee"
        Click(form.btAddItem)
        Assert.True(chosen())
        ' The person search of an empty name lists every card holder; the one chosen fills the name.
        form.tbPersonName.Text = ""
        Dim listed As Integer
        Dim picked As Func(Of Boolean) = WhenOpen(Of Global.BrabeLix.PersonSearch)(Sub(search)
                                                                                      listed = search.gvPersonList.DataRowCount
                                                                                      search.gvPersonList.FocusedRowHandle = 0
                                                                                      Click(search.btOK)
                                                                                  End Sub)
        Click(form.btPersonSearch)
        Assert.True(picked())
        Assert.Equal(3, listed)
        Assert.Equal("Kim", form.tbPersonName.Text)
        ' An empty code is refused; the add with Sick Leave then lists P1 under the name the
        ' search filled in.
        form.cbWorkExceptionCode.Text = ""
        Click(form.btAddItem)
        form.cbWorkExceptionCode.Text = "Sick Leave"
        Click(form.btAddItem)
        ' The add of the shared name shows no message; only the unknown name and the empty code
        ' do.
        Assert.Equal({"No card holder has this name.", "Choose an exception code."}, messages.Take())
        Assert.Equal({"P3|Lee|Support|Annual Leave", "P1|Kim|Sales|Sick Leave"}, Shown(form.gvWorkExceptionList, "strPersonID", "strPersonName", "strPersonDepartment", "strWorkExceptionName"))

        Click(form.btWorkExceptionSave)
        Assert.Equal({"The data has been saved."}, messages.Take())
        ' Both rows share exception ID 1 and the date; each code name is stored with its ID, 5 and
        ' 6, from the seeded codes.
        Assert.Equal({"1|Spring leave|P3|Lee|Support|" & CStr(#3/7/2024#) & "|5|Annual Leave", "1|Spring leave|P1|Kim|Sales|" & CStr(#3/7/2024#) & "|6|Sick Leave"},
                     Rows("SELECT ExceptionID, ExceptionName, PersonID, PersonLastName, DepartmentName, ExceptionStartDate, ExceptionWorkID, ExceptionCodeName FROM Time_ExceptionWork"))

        Click(form.btWorkExceptionDelete)
        Assert.Equal({"Do you want to delete this work exception?", "The data has been deleted."}, messages.Take())
        Assert.Empty(Rows("SELECT * FROM Time_ExceptionWork"))
    End Sub

    ' The codes dialog adds a code (a name twice is refused), renames one and deletes one; the tab lists them.
    <Fact>
    Public Sub TheCodesDialogAddsRenamesAndDeletesCodes()
        form = TimeAttendance.Start("admin", "admin")

        ' The codes dialog is modal too, so its steps are registered before the click that opens
        ' it.
        Dim done As Func(Of Boolean) = WhenOpen(Of Global.BrabeLix.WorkExceptionManagement)(
            Sub(codes)
                codes.tbWorkExceptionCodeName.Text = "Train"
                ' The new code takes ID 8, one past the seven seeded codes.
                Click(codes.btWorkExceptionCodeSave)
                ' A code just added is renamed by the next save, not added again.
                codes.tbWorkExceptionCodeName.Text = "Training"
                Click(codes.btWorkExceptionCodeSave)
                ' After New, a name already in use is refused rather than saved.
                Click(codes.btWorkExceptionCodeNew)
                codes.tbWorkExceptionCodeName.Text = "Late"
                Click(codes.btWorkExceptionCodeSave)
                ' Grid row 5 holds code 6, so the rename keeps ID 6. Row 0 is code 1, deleted
                ' without a question, since only the deletion's text is recorded.
                ClickRow(codes.grdWorkExceptionCodeList, 5)
                codes.tbWorkExceptionCodeName.Text = "Sick Day"
                Click(codes.btWorkExceptionCodeSave)
                ClickRow(codes.grdWorkExceptionCodeList, 0)
                Click(codes.btWorkExceptionCodeDelete)
                codes.Close()
            End Sub)
        Click(form.btWorkExceptionCode)

        Assert.True(done())
        Assert.Equal({"The data has been saved.", "The data has been saved.", "This name is already in use.", "The data has been saved.", "The data has been deleted."}, messages.Take())
        Assert.Equal({"2|Late", "3|Absent", "4|Early Leave", "5|Annual Leave", "6|Sick Day", "7|Business Trip", "8|Training"},
                     Rows("SELECT ExceptionWorkID, ExceptionCodeName FROM Time_ExceptionCode ORDER BY ExceptionWorkID"))
        ' The main form's combo is refreshed in name order, without the deleted code.
        Assert.Equal({"Absent", "Annual Leave", "Business Trip", "Early Leave", "Late", "Sick Day", "Training"},
                     form.cbWorkExceptionCode.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
    End Sub

    ' The work data of a week from the scans, the schedule, its holiday group and an exception; nothing to
    ' generate while no one has a schedule.
    <Fact>
    Public Sub GeneratesTheWorkDataOfADateRangeFromTheScans()
        form = TimeAttendance.Start("admin", "admin")
        form.dtWorkDataDateS.DateTime = #3/4/2024#
        form.dtWorkDataDateE.DateTime = #3/11/2024#
        ' With no one on a schedule, the generation stops with a message.
        Click(form.btWorkDatGeneration)
        Assert.Equal({"No one has a weekly schedule."}, messages.Take())

        ' Schedule 1 uses rule 1 on weekdays and -1 on the weekend and holidays, with holiday
        ' group 1; P1 is put on it, with an Annual Leave exception on the Thursday.
        Execute("INSERT INTO Time_WorkSch (TimeWorkSchID, TimeWorkSchName, TimeRuleIDofMon, TimeRuleIDofTue, TimeRuleIDofWed, TimeRuleIDofThr, TimeRuleIDofFri," &
                " TimeRuleIDofSat, TimeRuleIDofSun, TimeRuleIDofHol, TimeWorkOffID) VALUES (1, N'Office', 1, 1, 1, 1, 1, -1, -1, -1, 1)")
        Execute("INSERT INTO Time_PersonWorkSch (TimeWorkSchID, PersonID, PersonLastName) VALUES (1, N'P1', N'Kim')")
        Execute("INSERT INTO Time_ExceptionWork (ExceptionID, ExceptionName, PersonID, PersonLastName, CompanyName, ExceptionStartDate, ExceptionWorkID, ExceptionCodeName)" &
                " VALUES (1, N'Leave', N'P1', N'Kim', N'Acme', N'" & CStr(#3/7/2024#) & "', 5, N'Annual Leave')")
        ' Each scan is a date and a time; replacing the space with the literal separator fills
        ' LogDate and LogTime. Every scan here has LogStatus 1.
        For Each scan As String In {"20240304 085500", "20240304 120000", "20240304 181000", "20240305 093000", "20240305 180500", "20240306 090000",
                                    "20240308 090000", "20240308 235900", "20240309 013000"}
            Execute("INSERT INTO Log_Device_Normal (LogDate, LogTime, LogType, LogStatus, LogDeviceID, LogReaderID, LogPersonID) VALUES (N'" & scan.Replace(" ", "', N'") & "', N'0', N'0', N'1', N'1', N'P1')")
        Next
        ' The following Monday's scan has LogStatus 2, and its day comes out Absent with no times.
        Execute("INSERT INTO Log_Device_Normal (LogDate, LogTime, LogType, LogStatus, LogDeviceID, LogReaderID, LogPersonID) VALUES (N'20240311', N'090000', N'0', N'2', N'1', N'1', N'P1')")
        Click(form.btWorkDatGeneration)

        Assert.Equal({"The work data has been generated."}, messages.Take())
        ' CStr of a Date on day one gives only its time, so a stamp is the date text, a space,
        ' then the time text.
        Dim stamp As Func(Of Date, String) = Function(d) CStr(d.Date) & " " & CStr(New Date(1, 1, 1, d.Hour, d.Minute, d.Second))
        ' Monday's in at 08:55 is within 08:50 to 09:10, so it is Normal; the noon scan is passed
        ' over, and out at 18:10 gives 555 minutes. Tuesday's in at 09:30 is 20 minutes past
        ' 09:10, so it is Late, with 515 minutes to 18:05. Wednesday, group 1's date with holiday
        ' rule -1, has no row despite its scan. Thursday's exception gives Annual Leave without
        ' times. Friday's out is the next day's 01:30 scan: 990 minutes, and 420 minutes past
        ' 18:30.
        Assert.Equal({"20240304|" & CStr(#3/4/2024#) & "|Kim|" & stamp(#3/4/2024 8:55:00 AM#) & "|" & stamp(#3/4/2024 6:10:00 PM#) & "|Normal|||O||555",
                      "20240305|" & CStr(#3/5/2024#) & "|Kim|" & stamp(#3/5/2024 9:30:00 AM#) & "|" & stamp(#3/5/2024 6:05:00 PM#) & "|Late|20||O|O|515",
                      "20240307|" & CStr(#3/7/2024#) & "|Kim|||Annual Leave|||O||",
                      "20240308|" & CStr(#3/8/2024#) & "|Kim|" & stamp(#3/8/2024 9:00:00 AM#) & "|" & stamp(#3/9/2024 1:30:00 AM#) & "|Normal||420|O||990",
                      "20240311|" & CStr(#3/11/2024#) & "|Kim|||Absent|||X||"},
                     Rows("SELECT WorkingDateString, WorkingDate, WorkPersonName, WorkInDateTime, WorkOutDateTime, WorkResult, WorkLateTime, WorkLateLeaveTime," &
                          " WorkResultDayWorkOK, WorkResultLate, WorkTotalTime FROM Time_WorkDayResult ORDER BY WorkingDateString"))
        ' The result grid shows the same five rows.
        Assert.Equal(5, form.gvTAResult.DataRowCount)
    End Sub

    ' The report of a date range by result type, department and name; rows coloured by result; its preview.
    <Fact>
    Public Sub ReportsTheWorkDataByResultTypeAndPersonAndPreviewsIt()
        form = TimeAttendance.Start("admin", "admin")
        For Each row As String In {"20240304|P1|Kim|Sales|Normal||O", "20240305|P1|Kim|Sales|Late|O|O", "20240305|P3|Lee|Support|Absent||X",
                                   "20240306|P2|Lee|Sales|Late|O|O", "20240401|P1|Kim|Sales|Late|O|O"}
            ' Replacing each bar with the separator of N'' literals gives one value per column,
            ' and the first eight characters, the date string, also fill WorkingDate.
            Execute("INSERT INTO Time_WorkDayResult (WorkingDateString, PersonID, WorkPersonName, WorkDepartmentName, WorkResult, WorkResultLate, WorkResultDayWorkOK, WorkingDate, WorkCompanyName)" &
                    " VALUES (N'" & row.Replace("|", "', N'") & "', N'" & row.Substring(0, 8) & "', N'Acme')")
        Next
        form.dtTAReportStartDate.DateTime = #3/1/2024#
        form.dtTAReportEndDate.DateTime = #3/31/2024#
        ' Only Late and Absent stay checked, so the Normal row drops out, and the date range drops
        ' the row outside it.
        form.clbTATypeList.Items(0).CheckState = CheckState.Unchecked
        For i As Integer = 1 To form.clbTATypeList.ItemCount - 1
            If {"Late", "Absent"}.Contains(form.clbTATypeList.Items(i).ToString()) Then form.clbTATypeList.Items(i).CheckState = CheckState.Checked
        Next
        Click(form.btEvtReportPreview)
        ' The order is P1, P3, P2.
        Assert.Equal({"P1|Late", "P3|Absent", "P2|Late"}, Shown(form.gvTAReport1, "PersonID", "WorkResult"))

        ' The result colours the cells of its row.
        Dim rowStyle As Reflection.MethodInfo = form.GetType().GetMethod("gvTAResult_RowStyle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' The handler sets the appearance of whole columns, so each assertion reads the column
        ' right after the call for its row. Row 0, a Late, turns WorkResult gold; row 1, an
        ' Absent, turns WorkResult and WorkResultDayWorkOK red.
        rowStyle.Invoke(form, {form.gvTAReport1, New RowStyleEventArgs(0)})
        Assert.Equal(Drawing.Color.Gold, form.gvTAReport1.Columns("WorkResult").AppearanceCell.ForeColor)
        rowStyle.Invoke(form, {form.gvTAReport1, New RowStyleEventArgs(1)})
        Assert.Equal(Drawing.Color.Red, form.gvTAReport1.Columns("WorkResult").AppearanceCell.ForeColor)
        Assert.Equal(Drawing.Color.Red, form.gvTAReport1.Columns("WorkResultDayWorkOK").AppearanceCell.ForeColor)

        ' The department narrows the card holders listed; a name or an ID narrows the rows.
        form.cbeTAReportDepartment.Text = "Sales"
        ' With Sales chosen, only P1 and P2 are listed after All, because P3 is in Support.
        Assert.Equal({"All", "Kim", "Lee"}, Enumerable.Range(0, form.clbTAReportCardHolderList.ItemCount).Select(Function(i) form.clbTAReportCardHolderList.Items(i).ToString()).ToArray())
        ' P3 has the same name, but only P2, in Sales, is reported, so the department still
        ' filters.
        form.teTAReportCardHolderName.Text = "Lee"
        Click(form.btEvtReportPreview)
        Assert.Equal({"P2|Late"}, Shown(form.gvTAReport1, "PersonID", "WorkResult"))
        form.teTAReportCardHolderName.Text = ""
        ' The ID alone narrows the rows to P1's Late in the range.
        form.teTAReportPersonID.Text = "P1"
        Click(form.btEvtReportPreview)
        Assert.Equal({"P1|Late"}, Shown(form.gvTAReport1, "PersonID", "WorkResult"))

        ' Exactly one preview window opens, and no message box is shown.
        Click(form.btTAReport)
        Assert.Single(Previews())
        Assert.Empty(messages)
    End Sub

    ' Logout asks, then shows the Login dialog; Exit asks (No keeps the program open), saves the report
    ' grid's layout and logs the logout.
    <Fact>
    Public Sub LogsOutThroughTheLoginDialogAndExitsSavingTheReportLayout()
        form = TimeAttendance.Start("admin", "admin")
        ' The login answer is registered before the logout click, because the dialog it opens is
        ' modal.
        Dim asked As Func(Of Boolean) = LogInWhenAsked("admin", "admin")
        Click(form.lkLogout)
        Assert.True(asked())

        ' A result row dated today, in the yyyyMMdd form that WorkingDateString holds.
        Execute("INSERT INTO Time_WorkDayResult (WorkingDateString, PersonID, WorkPersonName, WorkResult) VALUES (N'" & Format(Today, "yyyyMMdd") & "', N'P1', N'Kim', N'Normal')")
        Click(form.btEvtReportPreview)
        ' With No the form stays open; with Yes it is disposed.
        messages.Answer = DialogResult.No
        Click(form.lkExit)
        Assert.True(form.Visible)
        messages.Answer = DialogResult.Yes
        Click(form.lkExit)

        Assert.True(form.IsDisposed)
        Assert.Equal({"Do you want to log out?", "Do you want to exit?", "Do you want to exit?"}, messages.Take())
        ' NewDatabase deleted this file, so its presence shows that the exit wrote it.
        Assert.True(IO.File.Exists(OutputFolder() & "/GridLayout/BrabeLix_grdTAReport1.xml"))
        ' The exit closed the form, so the connection is opened again before the log is read.
        DatabaseHelper.ConnectDatabase()
        ' There are only two rows, so the logout link and the dialog's login add none; ordering by
        ' type puts Login first.
        Assert.Equal({"admin|Login", "admin|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType"))
    End Sub
End Class
