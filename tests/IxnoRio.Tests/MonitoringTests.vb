Imports DevExpress.XtraGrid.Views.Grid

' Device monitoring and control as 006 starts it ("IxnoRio.exe id password"), on a database of the tests' own:
' the start, the live grids, the list buttons, and a command with nothing selected.
<Collection("IxnoRio")>
Public Class MonitoringTests
    Implements IDisposable

    ''' <summary>
    ''' The form under test; only tests that open the program set it, so Dispose closes it only when
    ''' a test got that far.
    ''' </summary>
    Private form As Global.IxnoRio.IxnoRio

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts on a fresh database and
        ' rows inserted by one test never reach another.
        DeviceControl.NewDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test, passed or failed; when a test failed before opening the form, the
        ' field is still Nothing and Close is skipped.
        If form IsNot Nothing Then DeviceControl.Close(form)
    End Sub

    <Fact>
    Public Sub StartsWithIdAndPasswordWhenRight4IsGranted()
        form = DeviceControl.Open("admin", "admin")

        ' The granted start has built the view and switched on the status timer that feeds the
        ' grids.
        Assert.Equal("Device Monitoring and Control", DeviceControl.Field(Of Label)(form, "lbViewTitle").Text)
        Assert.True(DeviceControl.Field(Of Timer)(form, "tmrCommAndDeviceStatus").Enabled)
        ' Rows joins each row's columns with "|", so exactly one connection row is expected: the
        ' admin's Login for this program.
        Assert.Equal({"admin|Device Monitoring and Control|Login"}, DeviceControl.Rows("SELECT ConLog_ID, ConLog_Operation, ConLog_ConType FROM App_Connect_Log"))
    End Sub

    ' The program's permission gate, in a process of its own (the refusal ends the process): bin/'s programs
    ' beside a Setup.xml naming the tests' database. Only the granted start writes its Login row.
    <Fact>
    Public Sub RefusesAUserWithoutRight4()
        ' 'guard' is granted application 3 only, not 4; the admin used below comes with the fresh
        ' database.
        DeviceControl.Execute("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES ('guard', 'Guard', 'pw')")
        DeviceControl.Execute("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES ('guard', '3')")
        Dim folder As String = DeviceControl.ProgramFolder()

        For Each user As String() In {New String() {"guard", "pw"}, New String() {"admin", "admin"}}
            ' Each start is a separate mono process with id and password as arguments, so a
            ' refusal that ends the program cannot end the test runner with it.
            Dim psi As New ProcessStartInfo("mono", IO.Path.Combine(folder, "IxnoRio.exe") & " " & user(0) & " " & user(1))
            psi.UseShellExecute = False
            ' Lets Mono map file paths without regard to case or slash direction.
            psi.EnvironmentVariables("MONO_IOMAP") = "all"
            Using p As Process = Process.Start(psi)
                ' The wait ends on whichever comes first: the process exiting, as a refusal does,
                ' or this user's Login row appearing, as a granted start writes it.
                DeviceControl.WaitFor(Function() p.HasExited OrElse DeviceControl.Rows("SELECT ConLog_ID FROM App_Connect_Log WHERE ConLog_ID = '" & user(0) & "'").Length > 0, 6)
                ' A granted program keeps running with its window open, so it is killed once its
                ' row is there; a refused one has already exited.
                If Not p.HasExited Then p.Kill()
            End Using
        Next
        ' The copied program folder is removed before the assertion, so a failing assertion does
        ' not leave it behind.
        DeviceControl.RemoveProgramFolder(folder)

        ' Only the admin's row: the refused start of 'guard' wrote nothing to the log.
        Assert.Equal({"admin|Login"}, DeviceControl.Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
    End Sub

    <Fact>
    Public Sub StartsThroughTheLoginDialogWithoutArguments()
        Dim asked As Boolean = False
        Dim t As New Timer With {.Interval = 100}
        ' Open shows the Login dialog modally and does not return until it closes, so the dialog
        ' is answered from a timer whose ticks still run inside the modal loop.
        AddHandler t.Tick, Sub()
                               Dim login As CyteTecon.Login = DeviceControl.OpenForm(Of CyteTecon.Login)()
                               If login Is Nothing OrElse Not login.Visible Then Return
                               ' The timer is stopped before the fields are filled, so a later
                               ' tick cannot click OK a second time.
                               t.Stop()
                               asked = True
                               login.Controls("teUserID").Text = "admin"
                               login.Controls("tePassword").Text = "admin"
                               CType(login.Controls("btOK"), Button).PerformClick()
                           End Sub
        t.Start()
        form = DeviceControl.Open()

        ' asked proves the dialog was really shown and not skipped.
        Assert.True(asked)
        Assert.Equal("admin", CyteTecon.Common.gLoginID)
        Assert.True(DeviceControl.Field(Of Timer)(form, "tmrCommAndDeviceStatus").Enabled)
    End Sub

    ' Doors, door locks, outputs and inputs that are enabled and lie in the user's areas; their status from the
    ' controller's status strings; all blank once the controller is disconnected.
    <Fact>
    Public Sub GridsListTheUsersEnabledPointsAndFollowTheControllersStatus()
        ' 'op' holds application 4 and is kept to one area and floor, stored as "Lobby || 1F".
        DeviceControl.Execute("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES ('op', 'Operator', 'pw')")
        DeviceControl.Execute("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES ('op', '4')")
        DeviceControl.Execute("INSERT INTO Security_User_Auth_AreaFloor (UserID, Auth_AreaFloor) VALUES ('op', 'Lobby || 1F')")
        ' This door is in op's area but disabled (DoorEnable '0'), so it must stay out of the door
        ' grid.
        DeviceControl.Execute("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorRelay, DoorEnable) VALUES ('1', '1', '2', 'Old Door', 'Lobby', '1F', '4', '0')")
        ' This output is enabled but lies outside op's areas (Office, 2F), so it must stay out of
        ' the output grid.
        DeviceControl.Execute("INSERT INTO System_Device_Output (SystemWorkID, DeviceID, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputEnable) VALUES ('1', '1', '6', 'Office Light', 'Office', '2F', '0', '1')")
        ' The grid statuses below come from these strings; the later call changes only the leading
        ' character, from 1 to 3.
        DeviceControl.SetStatus("1000100000000000", "0000", "10100000", "1000", "0100000000000000")
        form = DeviceControl.Open("op", "pw")
        Dim doors As GridView = DeviceControl.Grid(form, "gvDoorStatus")
        Dim outputs As GridView = DeviceControl.Grid(form, "gvOutputStatus")
        Dim inputs As GridView = DeviceControl.Grid(form, "gvInputStatus")
        ' Row order is not fixed by the program, so rows are looked up by door name.
        Dim frontDoor As Integer = DeviceControl.RowOf(doors, "DoorName", "Front Door")

        ' Statuses come from the timer's pass and not from the open itself, so the test waits
        ' until the first value arrives.
        Assert.True(DeviceControl.WaitFor(Function() "Open".Equals(doors.GetRowCellValue(frontDoor, "DoorContactStatus"))))
        ' Sorted descending so the check does not depend on grid order; Back Lock shows no arm
        ' status.
        Assert.Equal({"Front Door|Unlocked|Armed", "Back Lock|Unlocked|"}, Enumerable.Range(0, doors.DataRowCount).Select(Function(i) String.Join("|", doors.GetRowCellValue(i, "DoorName"), doors.GetRowCellValue(i, "DoorRelayStatus"), doors.GetRowCellValue(i, "DoorArmStatus"))).OrderByDescending(Function(r) r).ToArray())
        ' Only the Siren is listed: Office Light lies outside op's areas.
        Assert.Equal({"Siren|Alarm Device|On"}, Enumerable.Range(0, outputs.DataRowCount).Select(Function(i) String.Join("|", outputs.GetRowCellValue(i, "OutputName"), outputs.GetRowCellValue(i, "OutputType"), outputs.GetRowCellValue(i, "OutputStatus"))).ToArray())
        Assert.Equal({"Smoke Sensor|Active", "Window|Normal"}, Enumerable.Range(0, inputs.DataRowCount).Select(Function(i) inputs.GetRowCellValue(i, "InputName") & "|" & inputs.GetRowCellValue(i, "InputStatus")).OrderBy(Function(r) r).ToArray())
        Assert.Equal("Door", doors.Columns("DoorName").Caption)
        ' The row style handler is called directly with a row index; an armed, open and unlocked
        ' door row gets a red background.
        Dim armedOpenUnlocked As New RowStyleEventArgs(frontDoor)
        DeviceControl.Raise(form, "gvDoorStatus_RowStyle", doors, armedOpenUnlocked)
        Assert.Equal(Color.Red, armedOpenUnlocked.Appearance.BackColor)
        ' An output that is on gets red text rather than a red background.
        Dim outputOn As New RowStyleEventArgs(0)
        DeviceControl.Raise(form, "gvOutputStatus_RowStyle", outputs, outputOn)
        Assert.Equal(Color.Red, outputOn.Appearance.ForeColor)
        ' A shorted door contact shows on red, as a cut one does; the Back Lock's contact cell in the same column does not.
        DeviceControl.SetStatus("3000100000000000", "0000", "10100000", "1000", "0100000000000000")
        ' The new string reaches the grid only on a later timer pass, so the test waits for it.
        Assert.True(DeviceControl.WaitFor(Function() "Short".Equals(doors.GetRowCellValue(frontDoor, "DoorContactStatus"))))
        ' Cell style is decided per column and row, so the same contact column is checked on two
        ' rows with different states.
        Dim shorted As New RowCellStyleEventArgs(frontDoor, doors.Columns("DoorContactStatus"))
        Dim backLockContact As New RowCellStyleEventArgs(DeviceControl.RowOf(doors, "DoorName", "Back Lock"), doors.Columns("DoorContactStatus"))
        DeviceControl.Raise(form, "gvDoorStatus_RowCellStyle", doors, shorted)
        DeviceControl.Raise(form, "gvDoorStatus_RowCellStyle", doors, backLockContact)
        Assert.Equal(Color.Red, shorted.Appearance.BackColor)
        Assert.NotEqual(Color.Red, backLockContact.Appearance.BackColor)

        ' Marking the controller disconnected makes the next status pass clear the values.
        DeviceControl.Execute("UPDATE Comm_Device_Status SET ConnectionStatus = '0'")
        ' Names and rows stay; only the status text goes blank.
        Assert.True(DeviceControl.WaitFor(Function() "".Equals(doors.GetRowCellValue(frontDoor, "DoorContactStatus"))))
        ' Every status column is blank: relay for both doors, arm state, the output, and both
        ' inputs.
        Assert.All({doors.GetRowCellValue(0, "DoorRelayStatus"), doors.GetRowCellValue(1, "DoorRelayStatus"), doors.GetRowCellValue(frontDoor, "DoorArmStatus"),
                    outputs.GetRowCellValue(0, "OutputStatus"), inputs.GetRowCellValue(0, "InputStatus"), inputs.GetRowCellValue(1, "InputStatus")}, Sub(v) Assert.Equal("", v))
    End Sub

    ' Select all, Refresh (a door added since the start appears), Log out (Logout and Login logged, the Login dialog), Exit (layouts saved,
    ' Logout logged); the next start restores the saved layout.
    <Fact>
    Public Sub ListButtonsLogoutAndExitWithTheGridLayoutsKept()
        form = DeviceControl.Open("admin", "admin")
        Dim doors As GridView = DeviceControl.Grid(form, "gvDoorStatus")
        ' The first status pass has run (Refresh redraws what it stored).
        Assert.True(DeviceControl.WaitFor(Function() "Closed".Equals(doors.GetRowCellValue(DeviceControl.RowOf(doors, "DoorName", "Front Door"), "DoorContactStatus"))))
        ' Select all in both grids: the fresh database holds two doors and one output for admin.
        DeviceControl.Click(form, "btDrSelectAll")
        DeviceControl.Click(form, "btOuSelectAll")
        Assert.Equal(2, doors.SelectedRowsCount)
        Assert.True(DeviceControl.Grid(form, "gvOutputStatus").IsRowSelected(0))

        ' A door added after the start, enabled and in Lobby 1F; the grid shows it only after
        ' Refresh reloads.
        DeviceControl.Execute("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorRelay, DoorEnable) VALUES ('1', '1', '2', 'Side Door', 'Lobby', '1F', '4', '1')")
        DeviceControl.Click(form, "lkDataRefresh")
        Assert.True(DeviceControl.RowOf(doors, "DoorName", "Side Door") >= 0)

        Dim loginShown As Boolean = False
        Dim t As New Timer With {.Interval = 100}
        ' The Login dialog is modal inside the Logout click, so a timer answers it as in the start
        ' test.
        AddHandler t.Tick, Sub()
                               ' The start's own Login form stays open, hidden.
                               Dim login As CyteTecon.Login = Application.OpenForms.OfType(Of CyteTecon.Login)().FirstOrDefault(Function(f) f.Visible)
                               If login Is Nothing Then Return
                               t.Stop()
                               loginShown = True
                               login.Controls("teUserID").Text = "admin"
                               login.Controls("tePassword").Text = "admin"
                               CType(login.Controls("btOK"), Button).PerformClick()
                           End Sub
        t.Start()
        ' Every confirmation is answered Yes, and the texts are recorded in order for the check
        ' below.
        Dim messages As List(Of String) = DeviceControl.WatchMessageBoxes(DialogResult.Yes)
        ' Logout writes a Logout row, shows the Login dialog, and after the timer logs in writes a
        ' new Login row.
        DeviceControl.Click(form, "lkLogout")
        Assert.True(loginShown)

        ' A column is hidden before Exit so the saved layout differs from the default and its
        ' restore can be seen at the next start.
        doors.Columns("DoorArmStatus").Visible = False
        ' Exit asks, saves the grid layouts, writes a Logout row and disposes the form.
        DeviceControl.Click(form, "lkExit")
        Assert.Equal({"Do you want to log out?", "Do you want to close device monitoring and control?"}, messages.ToArray())
        Assert.True(form.IsDisposed)
        Assert.True(IO.File.Exists(DeviceControl.OutputFolder() & "/GridLayout/IxnoRio_grdDoorStatus.xml"))
        ' In time order: Login at start, Logout and Login from lkLogout, Logout at exit.
        Assert.Equal({"Login", "Logout", "Login", "Logout"}, DeviceControl.Rows("SELECT ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConDateTime"))

        form = DeviceControl.Open("admin", "admin")
        ' The hidden column comes back hidden while another stays visible, so the layout was
        ' restored and not every column hidden.
        Assert.False(DeviceControl.Grid(form, "gvDoorStatus").Columns("DoorArmStatus").Visible)
        Assert.True(DeviceControl.Grid(form, "gvDoorStatus").Columns("DoorRelayStatus").Visible)
    End Sub

    <Fact>
    Public Sub ACommandWithNoRowSelectedQueuesNothing()
        form = DeviceControl.Open("admin", "admin")
        ' With no door row selected, the unlock button must do nothing at all.
        DeviceControl.Grid(form, "gvDoorStatus").ClearSelection()
        DeviceControl.Click(form, "btDoorUnlock")

        ' No packet is queued, no event is logged, and no communication status window opens.
        Assert.Empty(DeviceControl.Rows("SELECT PacketCommand FROM Comm_Send_Packet"))
        Assert.Empty(DeviceControl.Rows("SELECT LogStatus FROM Log_Device_Normal_View"))
        Assert.Null(DeviceControl.OpenForm(Of CyteTecon.CommunicationStatus)())
    End Sub

End Class
