Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils

' The report program's jobs, through the form as RenviTo.exe creates it, on a database made from Database/Schema.sql.
<Collection("RenviTo")>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' Collects the texts of the message boxes the form shows, in order, for the assertions to
    ''' read; it is disposed after the form has been closed.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    Private form As Global.RenviTo.RenviTo

    Public Sub New()
        ' Seeds one area, Lobby, with floor 1; doors Front (1) and Back (2) on device 1; holders
        ' Kim (P1) and Lee (P2); rights Staff on Front and Night on Back, both with schedule
        ' Always. Card 1001 holds both rights, and card 2002 holds only Night and expires at the
        ' end of 2025.
        Reports.NewDatabase(
            "INSERT INTO Data_Area (AreaName) VALUES (N'Lobby')",
            "INSERT INTO Data_AreaFloor (Floor) VALUES (N'1')",
            "INSERT INTO Data_Company (CompanyID, CompanyName) VALUES (N'1', N'Acme')",
            "INSERT INTO Data_Department (DepartmentName) VALUES (N'Sales')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'1', N'1', N'Front', N'Lobby', N'1')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'1', N'2', N'Back', N'Lobby', N'1')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName, PersonEmail, PersonHomeNo, PersonRegistrationDate) VALUES (N'P1', N'Kim', N'Acme', N'Sales', N'Clerk', N'kim@acme', N'555-1', N'20240105')",
            "INSERT INTO Data_Person (PersonID, PersonLastName, CompanyName, DepartmentName, TitleName, PersonRegistrationDate) VALUES (N'P2', N'Lee', N'Acme', N'Sales', N'Manager', N'20240301')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'1', N'Staff')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'2', N'Night')",
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, TimescheduleID) VALUES (N'1', N'1', N'1', N'1', N'1')",
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, TimescheduleID) VALUES (N'2', N'1', N'1', N'2', N'1')",
            "INSERT INTO System_Timeschedule_Master (TimescheduleID, TimescheduleName) VALUES (N'1', N'Always')",
            "INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDType, IDValidDateStart, IDValidDateEnd, IDAccessRightID1, IDAccessRightID2) VALUES (N'P1', N'1', N'1001', N'1', N'0', N'20240101', N'20291231', N'1', N'2')",
            "INSERT INTO Data_Person_Cardholder (PersonID, IDIndex, IDRF, IDRFUSE, IDType, IDValidDateStart, IDValidDateEnd, IDAccessRightID1) VALUES (N'P2', N'1', N'2002', N'1', N'0', N'20240101', N'20251231', N'2')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is closed before the message collector is disposed.
        If form IsNot Nothing Then Reports.Close(form)
        messages.Dispose()
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndLogsTheLoginAndLogout()
        ' Given a user and a password, the form logs in without the dialog, and the login is
        ' logged once under the report's operation name.
        form = Reports.Start("admin", "admin")

        Assert.Equal("Reports", form.lbReportTitle.Text)
        Assert.Equal({"admin|Login|Reports"}, Rows("SELECT ConLog_ID, ConLog_ConType, ConLog_Operation FROM App_Connect_Log"))
        ' An admin's area list offers an empty choice, every area and a trailing "None".
        Assert.Equal({"", "Lobby", "None"}, form.cbeEvtReportArea.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        Assert.Equal(56, form.clbEvtReportEventList.ItemCount)
        Assert.Empty(messages)

        form.Close()
        ' Closing the form logs the logout next to the login; ordering by ConType puts Login
        ' before Logout.
        Assert.Equal({"admin|Login", "admin|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType"))
    End Sub

    <Fact>
    Public Sub StartsThroughTheLoginDialogWithoutArguments()
        ' The answer to the dialog is set up before Start because the dialog shows during Start;
        ' the returned function tells whether it was asked.
        Dim asked As Func(Of Boolean) = LogInWhenAsked("admin", "admin")
        form = Reports.Start()

        Assert.True(asked())
        ' The login from the dialog is kept in the shared login ID.
        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
    End Sub

    ' An event as the comm module logs it, on a day relative to today.
    Private Shared Function LogEvent(ByVal days As Integer, ByVal time As String, ByVal logType As String, ByVal door As String, ByVal name As String) As String
        ' The date is today plus days, written as yyyyMMdd, so days = -1 gives yesterday's date;
        ' the status name is "Status " followed by the type, and area, floor, person ID and card
        ' are fixed.
        Return "INSERT INTO Log_Device_Normal (LogDate, LogTime, LogType, LogStatus, LogStatusName, LogReaderName, LogDoorName, LogLocationArea, LogLocationFloor, LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LogRFID, LogDeviceName)" &
            " VALUES (N'" & Format(Today.AddDays(days), "yyyyMMdd") & "', N'" & time & "', N'" & logType & "', N'0', N'Status " & logType & "', N'Reader 1', N'" & door & "', N'Lobby', N'1', N'P', N'" & name & "', N'Acme', N'Sales', N'1001', N'Controller 1')"
    End Function

    <Fact>
    Public Sub EventReportShowsTheEventsOfTheRangeAndFiltersAndCountsThem()
        ' Three events: today at 08:00, type 0, Front, Kim; today at 09:00, type 2, Back, Lee;
        ' yesterday at 10:00, type 0, Front, Kim.
        Global.SqlServer.Database.RunScript(DatabaseName, String.Join(vbLf, LogEvent(0, "080000", "0", "Front", "Kim"), LogEvent(0, "090000", "2", "Back", "Lee"), LogEvent(-1, "100000", "0", "Front", "Kim")), Console.Error)
        form = Reports.Start("admin", "admin")

        ' The access events of today (the option the report starts with).
        Click(form.btEvtReportPreview)
        ' The default option and range keep only today's type-0 event: Lee's type-2 event and
        ' yesterday's event are left out, and 080000 is shown as 08:00:00.
        Assert.Equal({"08:00:00|Status 0|Front|Kim"}, Shown(form.gvEventReport, "LogTime", "LogStatusName", "LogDoorName", "LogPersonLastName"))
        Assert.Equal("Time", form.gvEventReport.Columns(1).Caption)
        ' Each preview reports its row count in a message box, with two spaces before the number.
        Assert.Equal({"Events found:  1"}, messages.ToArray())

        ' All events, of the back door of the lobby's first floor.
        form.rgEventListOption.SelectedIndex = 0
        form.cbeEvtReportArea.Text = "Lobby"
        form.cbeEvtReportFloor.Text = "1"
        ' Choosing the area and the floor refills the door list with "All" followed by the doors
        ' of that area and floor, Back before Front.
        Assert.Equal({"All", "Back", "Front"}, Enumerable.Range(0, 3).Select(Function(i) form.clbEvtReportDoorDeviceList.Items(i).ToString()).ToArray())
        Reports.CheckOnly(form.clbEvtReportDoorDeviceList, "Back")
        Click(form.btEvtReportPreview)
        Assert.Equal({"09:00:00|Back|Lee"}, Shown(form.gvEventReport, "LogTime", "LogDoorName", "LogPersonLastName"))

        ' A range from yesterday, of the events of the card holder named.
        form.cbeEvtReportArea.Text = ""
        form.cbeEvtReportFloor.Text = ""
        form.dtEvtReportStartDate.DateTime = Today.AddDays(-1)
        form.teEvtReportCardHolderName.Text = "Kim"
        Click(form.btEvtReportPreview)
        ' With area, floor and door filters cleared and the range starting yesterday, only Kim's
        ' two events are left, yesterday's 10:00 before today's 08:00.
        Assert.Equal({"10:00:00|Kim", "08:00:00|Kim"}, Shown(form.gvEventReport, "LogTime", "LogPersonLastName"))
        Assert.Equal("Events found:  2", messages.Last())

        ' An empty date asks for it and shows nothing new.
        form.dtEvtReportEndDate.Text = ""
        Click(form.btEvtReportPreview)
        ' An emptied end date stops the preview with this message before any query runs.
        Assert.Equal("Please enter the start and end date and time.", messages.Last())
        ' The grid still shows the two rows of the last preview.
        Assert.Equal(2, form.gvEventReport.DataRowCount)
    End Sub

    <Fact>
    Public Sub CardHolderReportListsHoldersTheirDetailsOrTheirCardsFiltered()
        form = Reports.Start("admin", "admin")

        form.rgpCHReportOption.SelectedIndex = 0
        Click(form.btCHReportPreview)
        ' Option 0 lists every holder; Lee has no email, so that field is empty.
        Assert.Equal({"P1|Kim|Acme|kim@acme", "P2|Lee|Acme|"}, Shown(form.gvCardHolderReport, "PersonID", "PersonLastName", "CompanyName", "PersonEmail"))
        Assert.Equal("Registration Date", form.gvCardHolderReport.Columns(7).Caption)

        ' The details of the holder named, with the private columns.
        form.rgpCHReportOption.SelectedIndex = 1
        form.teCHReportName.Text = "Kim"
        Click(form.btCHReportPreview)
        ' Option 1 shows the named holder's details, including the home number that the list of
        ' option 0 does not show.
        Assert.Equal({"P1|555-1"}, Shown(form.gvCardHolderDeatilReport, "PersonID", "PersonHomeNo"))
        Assert.Equal("Home No.", form.gvCardHolderDeatilReport.Columns(7).Caption)

        ' The cards, with their access rights, of the holders given one right.
        form.rgpCHReportOption.SelectedIndex = 2
        form.teCHReportName.Text = ""
        Click(form.btCHReportPreview)
        ' Option 2 shows the names of a card's rights instead of their IDs; card 2002 has no
        ' second right, so that field is empty.
        Assert.Equal({"1001|Staff|Night", "2002|Night|"}, Shown(form.gvCardDetailReport, "IDRF", "IDAccessRightID1", "IDAccessRightID2"))
        Reports.CheckOnly(form.clbCHReportAccessRight, "Staff")
        Click(form.btCHReportPreview)
        ' Only card 1001 holds Staff, so it alone is left; 2002 holds only Night.
        Assert.Equal({"1001"}, Shown(form.gvCardDetailReport, "IDRF"))

        ' Cards expiring in a range.
        form.clbCHReportAccessRight.Items(0).CheckState = CheckState.Checked
        form.ceCHReportExpiration.Checked = True
        form.deCHReportExpStart.DateTime = New Date(2025, 1, 1)
        form.deCHReportExpEnd.DateTime = New Date(2025, 12, 31)
        Click(form.btCHReportPreview)
        ' Card 2002 ends on 20251231, inside 2025; card 1001 ends in 2029 and is left out.
        Assert.Equal({"2002"}, Shown(form.gvCardDetailReport, "IDRF"))
    End Sub

    ' The detail rows of one master row of a view, as texts of the fields named.
    Private Shared Function Details(ByVal view As GridView, ByVal row As Integer, ParamArray ByVal fields() As String) As String()
        ' GetDetailView(row, 0) is the row's detail view for its first relation, cast to GridView
        ' so that Shown can read its fields.
        Return Shown(CType(view.GetDetailView(row, 0), GridView), fields)
    End Function

    <Fact>
    Public Sub AccessibleDoorsOfEachCardAndAllowedHoldersOfEachDoor()
        form = Reports.Start("admin", "admin")

        form.rgpAAReportOption.SelectedIndex = 0
        Click(form.btAAReportPreview)
        Dim cards As GridView = form.gvAccessibleCardHolderList
        Assert.Equal({"P1|1001", "P2|2002"}, Shown(cards, "PersonID", "IDRF"))
        ' Columns 8 and 9 of the card list are the card's valid-from and valid-to dates.
        Assert.Equal({"IDValidDateStart", "IDValidDateEnd"}, {cards.Columns(8).FieldName, cards.Columns(9).FieldName})
        ' Card 1001 reaches Front through Staff and Back through Night; the detail rows are sorted
        ' here because their order is not part of the check.
        Assert.Equal({"Back|Night", "Front|Staff"}, Details(cards, 0, "DoorName", "AccessRightName").OrderBy(Function(r) r).ToArray())
        ' Card 2002 holds only Night and so reaches only Back.
        Assert.Equal({"Back|Night"}, Details(cards, 1, "DoorName", "AccessRightName"))

        form.rgpAAReportOption.SelectedIndex = 1
        Click(form.btAAReportPreview)
        Dim doors As GridView = form.gvAllowedDoorList
        Assert.Equal({"Back", "Front"}, Shown(doors, "DoorName"))
        ' Both holders reach Back, since both cards hold Night.
        Assert.Equal({"Kim|1001", "Lee|2002"}, Details(doors, 0, "PersonLastName", "IDRF").OrderBy(Function(r) r).ToArray())
        ' Only Kim's card holds Staff, the one right on Front, and its schedule's name is shown.
        Assert.Equal({"Kim|Always"}, Details(doors, 1, "PersonLastName", "TimescheduleName"))

        ' A door of another device with the same name is a door of its own, with its own holders.
        Global.SqlServer.Database.RunScript(DatabaseName, String.Join(vbLf,
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'2', N'1', N'Front', N'Lobby', N'2')",
            "INSERT INTO Data_AccessRight_Detail (AccessRightID, SystemWorkID, DeviceID, DoorID, TimescheduleID) VALUES (N'2', N'1', N'2', N'1', N'1')"), Console.Error)
        Click(form.btAAReportPreview)
        ' The door list now tells the two Front doors apart by device.
        Assert.Equal({"Back|1", "Front|1", "Front|2"}, Shown(doors, "DoorName", "DeviceID"))
        ' Device 1's Front still has only Staff's holder.
        Assert.Equal({"Kim|1001"}, Details(doors, 1, "PersonLastName", "IDRF"))
        ' Device 2's Front is reached through Night, which both cards hold.
        Assert.Equal({"Kim|1001", "Lee|2002"}, Details(doors, 2, "PersonLastName", "IDRF").OrderBy(Function(r) r).ToArray())
    End Sub

    <Fact>
    Public Sub LogReportsShowTheRangeAfterDroppingRowsPastTheirKeptPeriod()
        ' Returns today moved by the given number of years, as yyyyMMdd: day(-2) is two years ago.
        Dim day As Func(Of Integer, String) = Function(years) Format(Today.AddYears(years), "yyyyMMdd")
        ' The connect log gets a row updated two years ago; the cardholder log gets rows updated
        ' today, two years ago and four years ago.
        Global.SqlServer.Database.RunScript(DatabaseName, String.Join(vbLf,
            "INSERT INTO App_Connect_Log (ConLog_ID, ConLog_Operation, ConLog_ConType, ConLog_ConDateTime, ConLog_UpdateDateTime) VALUES (N'old', N'Reports', N'Login', N'x', N'" & day(-2) & "')",
            "INSERT INTO App_Cardholder_Mngt_Log (Cardholder_Mngt_UserID, Cardholder_Mngt_Type_Name, Cardholder_Mngt_DateTime, Cardholder_Mngt_UpdateDateTime) VALUES (N'admin', N'Save', N'2', N'" & day(0) & "')",
            "INSERT INTO App_Cardholder_Mngt_Log (Cardholder_Mngt_UserID, Cardholder_Mngt_Type_Name, Cardholder_Mngt_DateTime, Cardholder_Mngt_UpdateDateTime) VALUES (N'admin', N'Delete', N'1', N'" & day(-2) & "')",
            "INSERT INTO App_Cardholder_Mngt_Log (Cardholder_Mngt_UserID, Cardholder_Mngt_Type_Name, Cardholder_Mngt_DateTime, Cardholder_Mngt_UpdateDateTime) VALUES (N'admin', N'Delete', N'0', N'" & day(-4) & "')"), Console.Error)
        form = Reports.Start("admin", "admin")

        form.rgAppLogUserLogType.SelectedIndex = 0
        Click(form.btnAppUserMngtPreview)
        Assert.Equal({"admin|Login"}, Shown(form.gvAppConnLog, "ConLog_ID", "ConLog_ConType"))
        ' The preview has deleted the two-year-old connect row but kept this start's login.
        Assert.Equal({"admin"}, Rows("SELECT ConLog_ID FROM App_Connect_Log"))
        ' The same preview has also pruned the cardholder log: the four-year-old row is gone,
        ' while the two-year-old row and today's remain.
        Assert.Equal(2, Rows("SELECT Cardholder_Mngt_Type_Name FROM App_Cardholder_Mngt_Log").Length)

        form.rgAppLogUserLogType.SelectedIndex = 1
        ' The start is moved back three years so the range includes the two-year-old row still
        ' kept.
        form.dtAppUserLogStart.DateTime = Today.AddYears(-3)
        Click(form.btnAppUserMngtPreview)
        Assert.Equal({"Delete", "Save"}, Shown(form.gvUserMngtLog, "Cardholder_Mngt_Type_Name"))
        ' Option 1 makes the cardholder log's report visible, and no message box was shown.
        Assert.Equal(LayoutVisibility.Always, form.lcUserMngtLogReport.Visibility)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub ReportButtonsOpenTheGridsPrintPreviewUnderTheirTitles()
        Global.SqlServer.Database.RunScript(DatabaseName, LogEvent(0, "080000", "0", "Front", "Kim"), Console.Error)
        form = Reports.Start("admin", "admin")
        Click(form.btEvtReportPreview)

        Click(form.btEvtReportReport)
        ' The report button opens one print preview.
        Assert.Single(Reports.Previews())
        ' The preview's single page holds the report title, the event, the page count and today's
        ' date.
        Dim page As String = form.PrintingSystem.Pages.Single().ToString()
        Assert.Contains("Event Report", page)
        Assert.Contains("Kim", page)
        Assert.Contains("Pages: 1 of 1", page)
        Assert.Contains("Date: " & Today.ToShortDateString(), page)

        ' The accessible doors, each card followed by its doors.
        form.rgpAAReportOption.SelectedIndex = 0
        Click(form.btAAReportPreview)
        Click(form.btAAReportReport)
        ' The second report opens a second preview, so there are now two.
        Assert.Equal(2, Reports.Previews().Length)
        Dim lines As String() = form.PrintingSystem.Pages.Single().ToString().Split({Environment.NewLine}, StringSplitOptions.None)
        Assert.Contains("Accessible Doors by Card", lines)
        ' On the printed page card 1001's door follows 1001 and comes before card 2002.
        Assert.True(Array.IndexOf(lines, "1001") < Array.IndexOf(lines, "Front") AndAlso Array.IndexOf(lines, "Front") < Array.IndexOf(lines, "2002"))
    End Sub

    <Fact>
    Public Sub LogoutAsksForALoginAndExitKeepsTheGridLayoutForTheNextStart()
        Global.SqlServer.Database.RunScript(DatabaseName, LogEvent(0, "080000", "0", "Front", "Kim"), Console.Error)
        form = Reports.Start("admin", "admin")

        Dim asked As Func(Of Boolean) = LogInWhenAsked("admin", "admin")
        ' Logout first asks for confirmation, then shows the login dialog answered above, and the
        ' form stays open.
        Click(form.lkLogout)
        Assert.True(asked())
        Assert.Equal("Do you want to log out?", messages.Last())
        Assert.True(form.Visible)

        Click(form.btEvtReportPreview)
        ' The column is hidden after a preview, so that its layout can be saved by Exit.
        form.gvEventReport.Columns("LogRFID").Visible = False
        Click(form.lkExit)
        Assert.Equal("Do you want to close the reports?", messages.Last())
        Assert.True(form.IsDisposed)
        ' Exit asks for confirmation, disposes the form and saves the event grid's layout under
        ' GridLayout in the output folder.
        Assert.True(IO.File.Exists(OutputFolder() & "/GridLayout/RenviTo_grdEventReport.xml"))
        ' The log holds one login row and one logout row.
        Assert.Equal({"Login", "Logout"}, Rows("SELECT ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType"))

        form = Reports.Start("admin", "admin")
        Click(form.btEvtReportPreview)
        ' The next start loads the saved layout: the hidden column stays hidden and the others
        ' still show.
        Assert.False(form.gvEventReport.Columns("LogRFID").Visible)
        Assert.True(form.gvEventReport.Columns("LogPersonLastName").Visible)
    End Sub

    ' A user kept to some areas, stored as the management tools store them ("area || floor"), is offered each of
    ' their areas and floors once and the doors of those alone.
    <Fact>
    Public Sub ARestrictedUserSeesItsAreasAndFloorsOnceAndTheirDoors()
        ' User op may use application 5 and is given Lobby floor 1 and Main Hall floors 1 and 2,
        ' in the "area || floor" form, with every company and right; Roof exists, with its door
        ' Hatch, but is not given.
        Global.SqlServer.Database.RunScript(DatabaseName, String.Join(vbLf,
            "INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType) VALUES (N'op', N'Operator', N'pw', N'0', N'0')",
            "INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName) VALUES (N'op', N'5', N'5')",
            "INSERT INTO Security_User_Auth_AreaFloor (UserID, Auth_AreaFloor) VALUES (N'op', N'Lobby || 1')",
            "INSERT INTO Security_User_Auth_AreaFloor (UserID, Auth_AreaFloor) VALUES (N'op', N'Main Hall || 1')",
            "INSERT INTO Security_User_Auth_AreaFloor (UserID, Auth_AreaFloor) VALUES (N'op', N'Main Hall || 2')",
            "INSERT INTO Security_User_Auth_Company (UserID, Auth_Company) VALUES (N'op', N'ALL')",
            "INSERT INTO Security_User_Auth_AccessRight (UserID, Auth_AccessRight) VALUES (N'op', N'ALL')",
            "INSERT INTO Data_Area (AreaName) VALUES (N'Main Hall')",
            "INSERT INTO Data_Area (AreaName) VALUES (N'Roof')",
            "INSERT INTO Data_AreaFloor (Floor) VALUES (N'2')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'1', N'3', N'Side', N'Main Hall', N'2')",
            "INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor) VALUES (N'1', N'1', N'4', N'Hatch', N'Roof', N'2')"), Console.Error)
        ' Logs in as the restricted user.
        form = Reports.Start("op", "pw")
        Dim doors As Func(Of String()) = Function() Enumerable.Range(0, form.clbEvtReportDoorDeviceList.ItemCount).Select(Function(i) form.clbEvtReportDoorDeviceList.Items(i).ToString()).ToArray()

        ' Main Hall, given twice, is offered once; Roof is not offered, and neither the empty
        ' choice nor "None" that an admin sees is in the list.
        Assert.Equal({"Lobby", "Main Hall"}, form.cbeEvtReportArea.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        ' Floor 1, given for two areas, is listed once after the empty choice.
        Assert.Equal({"", "1", "2"}, form.cbeEvtReportFloor.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        ' Hatch, on Roof, is never in the door list; choosing Main Hall lists its only door, Side.
        Assert.Equal({"All", "Back", "Front"}, doors())
        form.cbeEvtReportArea.Text = "Main Hall"
        Assert.Equal({"All", "Side"}, doors())
    End Sub

    ' A user without the reports' permission (5) is refused at the start: the message, then the program ends.
    <Fact>
    Public Sub RefusesAUserWithoutTheReportsPermission()
        ' User op may use only application 3, not the reports' 5.
        Global.SqlServer.Database.RunScript(DatabaseName, "INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType) VALUES (N'op', N'Operator', N'pw', N'0', N'0')" & vbLf &
            "INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName) VALUES (N'op', N'3', N'3')", Console.Error)
        ' The refusal ends the program, so it runs as a process of its own, with the test
        ' database, the user and the password as arguments.
        Using program As Process = RunProgram("RenviTo", DatabaseName, "op", "pw")
            Try
                ' The refusal's message box is closed as soon as it shows; then the program ends.
                Dim until As Date = Now.AddSeconds(60)
                Dim closed As Boolean = False
                While Not closed AndAlso Now < until AndAlso Not program.HasExited
                    Threading.Thread.Sleep(200)
                    closed = CloseShownWindow()
                End While
                Assert.True(closed)
                ' (Under Mono, End leaves through an exception of the windowing driver: the exit code says nothing.)
                Assert.True(program.WaitForExit(20000))
            Finally
                ' A program still running is killed before its folder is removed.
                If Not program.HasExited Then program.Kill()
                RemoveProgramFolder()
            End Try
        End Using
        ' A refused user is never logged in.
        Assert.Empty(Rows("SELECT ConLog_ID FROM App_Connect_Log"))
    End Sub
End Class
