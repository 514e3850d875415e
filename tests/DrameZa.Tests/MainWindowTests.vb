Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

' The main window as the user starts it: log in, the programs it opens, the comm modules and their status, the
' timers that queue commands for the controllers, log out, tray and exit.
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Set by each test's Open so Dispose can end the window; it stays Nothing if a test fails
    ''' before opening it.
    ''' </summary>
    Private form As Global.DrameZa.DrameZa

    ''' <summary>
    ''' StartedAs comes first, so that Setup.xml is read as by "bin/DrameZa.exe admin admin". The
    ''' database name is set after LoadSetupXml so the tests' name replaces Setup.xml's before the
    ''' database is made and connected.
    ''' </summary>
    Public Sub New()
        ' The program's own start, "DrameZa.exe admin admin" in bin/: the settings from Setup.xml, on the tests' own database.
        StartedAs("admin", "admin")
        CyteTecon.Common.LoadSetupXml()
        CyteTecon.Common.gDatabaseName = TestDatabase.Name
        TestDatabase.Create()
        CyteTecon.DatabaseHelper.ConnectDatabase()
        ' The one device the tests rely on: its IP, port, work id and device id come back as
        ' CyteTec.exe's arguments and in the queued packets, and its name shows in the status
        ' grid.
        Run("INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType) VALUES (N'2', N'1', N'Front door', N'10.197.0.2', N'1976', N'VC4')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The watch timers are disposed first so none of this test's watchers acts on the next
        ' test's forms.
        StopWatching()
        If form IsNot Nothing Then MainWindow.Close(form)
        ' Under Mono every program is named "mono", so the window's own ending of them by name finds none.
        Kill("CyteTec.exe")
        Kill("SyriTec.exe")
    End Sub

    <Fact>
    Public Sub LogsInThroughTheDialogAndEnablesTheButtonsTheUserMayUse()
        ' The user guard has two application entries, and with them only btEvtMo and btReport are
        ' expected to be enabled.
        Run("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES (N'guard', N'Guard', N'pw')")
        Run("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'guard', N'3')")
        Run("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'guard', N'5')")
        ' An empty command line replaces the constructor's "admin admin", so the window is
        ' expected to ask through the Login dialog.
        StartedAs()
        Dim dialogShown As Boolean
        ' The watcher must be registered before Open, because Show runs Load, which is expected to
        ' show the modal dialog; the watcher's timer ticks inside that dialog's loop.
        WhenOpen(Function(f) TypeOf f Is CyteTecon.Login,
                 Sub(f)
                     dialogShown = True
                     f.Controls("teUserID").Text = "guard"
                     f.Controls("tePassword").Text = "pw"
                     DirectCast(f.Controls("btOK"), Button).PerformClick()
                 End Sub)

        form = Open()

        Assert.True(dialogShown)
        Assert.Equal("guard", CyteTecon.Common.gLoginID)
        Assert.Contains("(Express)", form.Text)
        Assert.True(Find(Of SimpleButton)(form, "btEvtMo").Enabled)
        Assert.True(Find(Of SimpleButton)(form, "btReport").Enabled)
        For Each name As String In {"btQckDvcInfo", "btDvcInfoMngt", "btCardHolderMngt", "btDeviceMoCon", "btMngtTool", "btGraphicMap", "btTimeAtt", "btRestart"}
            Assert.False(Find(Of SimpleButton)(form, name).Enabled, name)
        Next
        ' Exactly one connect-log row is written: guard's login.
        Assert.Equal({"guard", "Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log").Single())
    End Sub

    <Fact>
    Public Sub OpensAProgramWithTheLoginAndRefusesASecondStart()
        form = Open()

        ' The first click uses the constructor's command-line login, and SyriTec.exe is expected
        ' to receive "admin admin".
        Find(Of SimpleButton)(form, "btMngtTool").PerformClick()

        ' The program starts asynchronously, so WaitFor pumps messages for up to 10 seconds while
        ' Started scans /proc for its command line.
        Assert.True(WaitFor(Function() Started("SyriTec.exe").Count = 1))
        Assert.Equal({"admin", "admin"}, Started("SyriTec.exe").Values.Single())

        ' Under Mono a running SyriTec.exe is named "mono"; a process named SyriTec stands for it.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy("/bin/sleep", folder & "/SyriTec")
        Dim running As Process = Process.Start(folder & "/SyriTec", "60")
        Try
            ' The ids already running are recorded, so the check below sees only processes started
            ' by the second click.
            Dim before As Integer() = Started("SyriTec.exe").Keys.ToArray()
            Dim messages As List(Of String) = WatchMessageBoxes(DialogResult.OK)
            Find(Of SimpleButton)(form, "btMngtTool").PerformClick()

            Assert.Equal({"This program is already running."}, messages)
            Assert.Empty(Started("SyriTec.exe").Keys.Except(before))
        Finally
            running.Kill()
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub StartsTheCommModulesShowsTheirStatusAndRestartsThem()
        form = Open()
        ' Member reads the grid through reflection as a property, the form exposing it under that
        ' name.
        Dim gvCommStatus As GridView = Member(form, "gvCommStatus")

        ' The module's arguments are the device row's IP, port, work id and device id, followed by
        ' "CD4X".
        Assert.True(WaitFor(Function() Started("CyteTec.exe").Values.Any(Function(a) a.SequenceEqual({"10.197.0.2", "1976", "2", "1", "CD4X"}))))
        Assert.Equal(1, gvCommStatus.DataRowCount)
        Assert.Equal("Device Name", gvCommStatus.Columns(0).Caption)
        Assert.Equal("Front door", gvCommStatus.GetRowCellDisplayText(0, gvCommStatus.Columns("DeviceName")))
        Assert.Equal("Disconnected", gvCommStatus.GetRowCellDisplayText(0, gvCommStatus.Columns("ConnectionStatus")))

        ' The first module's id is kept so that the restarted module can be told apart from it.
        Dim firstModule As Integer = Started("CyteTec.exe").Keys.Single()
        DirectCast(Member(form, "TabbedControlGroup2"), DevExpress.XtraLayout.TabbedControlGroup).SelectedTabPage = Member(form, "tabCommunication")
        Find(Of SimpleButton)(form, "btRestart").PerformClick()
        ' The click only queues one RST0 packet; the restart itself comes from the status timer.
        Assert.Single(Rows("SELECT PacketIDX FROM Comm_Send_Packet WHERE PacketCommand = N'RST0'"))

        ' The Tick handler is called directly instead of waiting for the timer's interval.
        Raise(form, "tmrCommStatus_Tick", EventArgs.Empty)

        Assert.Empty(Rows("SELECT PacketIDX FROM Comm_Send_Packet WHERE PacketCommand = N'RST0'"))
        ' After the tick, the RST0 row is gone and exactly one CyteTec.exe runs under a new
        ' process id.
        Assert.True(WaitFor(Function() Started("CyteTec.exe").Count = 1 AndAlso Not Started("CyteTec.exe").ContainsKey(firstModule)))
        Assert.Equal(1, gvCommStatus.DataRowCount)
    End Sub

    <Fact>
    Public Sub ClockSyncTimerQueuesTheTimeForEachController()
        form = Open()
        Dim tmrDateTimeSync As Timer = Member(form, "tmrDateTimeSync")
        Assert.True(tmrDateTimeSync.Enabled)
        ' 72 minutes is 72 × 60 × 1000 = 4,320,000 ms.
        Assert.Equal(72 * 60 * 1000, tmrDateTimeSync.Interval)
        ' A stale CTR4 row carrying 20000101. Single below proves that the tick leaves one CTR4
        ' row, holding today's date and the device IP, not the old row beside a new one.
        Run("INSERT INTO Comm_Send_Packet (SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketStatus) VALUES (N'2', N'1', N'CTR4', N'20000101', N'SW')")

        Raise(form, "tmrDateTimeSync_Tick", EventArgs.Empty)

        Dim queued As String() = Rows("SELECT SystemWorkID, DeviceID, DestIPAddress, PacketData1, PacketStatus FROM Comm_Send_Packet WHERE PacketCommand = N'CTR4'").Single()
        Assert.Equal({"2", "1", "10.197.0.2", Format(Now, "yyyyMMdd"), "SW"}, queued)
    End Sub

    <Fact>
    Public Sub FireAndInputRelationTimersQueueTheOutputsAndConfirmTheLogs()
        ' Each of the two groups sends one output of device 1 (3 for fire F1, 4 for relation R1),
        ' and each log starts unconfirmed.
        Run("INSERT INTO Fire_Alarm_Door_Group_List (FireAlarmCode, SystemWorkID, DeviceID, OutputID) VALUES (N'F1', N'2', N'1', N'3')")
        Run("INSERT INTO Fire_Alarm_Relation_Device_Log (FireAlarmCode, FireAlarmDescription, Confirmed) VALUES (N'F1', N'Fire', 0)")
        Run("INSERT INTO Input_Relation_Output_Group_List (InputRelationOutputGroupCode, SystemWorkID, DeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount) VALUES (N'R1', N'2', N'1', N'4', N'2', N'5', N'5', N'3')")
        Run("INSERT INTO Input_Relation_Output_Device_Log (InputRelationCode, InputRelationOPTime, Confirmed) VALUES (N'R1', N'30', 0)")
        form = Open()

        Raise(form, "tmrFireUnlock_Tick", EventArgs.Empty)
        Raise(form, "tmrInputRelationOP_Tick", EventArgs.Empty)

        Dim queued As String()() = Rows("SELECT SystemWorkID, DeviceID, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5 FROM Comm_Send_Packet WHERE PacketCommand = N'OPC0' ORDER BY PacketIDX")
        Assert.Equal({"2", "1", "3", "1", "65535", "0", "0"}, queued(0))
        ' The relation's output carries 300, ten times the log's InputRelationOPTime of 30; the
        ' fire output carries 65535.
        Assert.Equal({"2", "1", "4", "1", "300", "0", "0"}, queued(1))
        ' There is one OPC0 packet per log, queued fire first.
        Assert.Equal(2, queued.Length)
        Assert.Equal({"1"}, Rows("SELECT Confirmed FROM Fire_Alarm_Relation_Device_Log").Single())
        Assert.Equal({"1"}, Rows("SELECT Confirmed FROM Input_Relation_Output_Device_Log").Single())
    End Sub

    <Fact>
    Public Sub LogsOutGoesToTheTrayAndExits()
        form = Open()
        Dim NotifyIcon As NotifyIcon = Member(form, "NotifyIcon")

        Dim loginShown As Boolean
        WhenOpen(Function(f) TypeOf f Is CyteTecon.Login,
                 Sub(f)
                     loginShown = True
                     f.Controls("teUserID").Text = "admin"
                     f.Controls("tePassword").Text = "admin"
                     DirectCast(f.Controls("btOK"), Button).PerformClick()
                 End Sub)
        ' Logging out shows the Login dialog, and the watcher logs back in as admin, which adds a
        ' second Login row.
        Raise(form, "lkLogout_Click", EventArgs.Empty)
        Assert.True(loginShown)

        ' Closing the window sends it to the tray (Xvfb has no window manager to show it minimised).
        form.Close()
        ' A user's close does not dispose the window: it stays alive with the tray icon visible.
        Assert.False(form.IsDisposed)
        Assert.True(NotifyIcon.Visible)
        ' The window is hidden so that the double click has something to bring back.
        form.Hide()
        Raise(form, "NotifyIcon_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(form.Visible)
        Assert.Equal(FormWindowState.Normal, form.WindowState)

        ' Every device is marked connected, so the exit must be seen resetting all three statuses
        ' to 0.
        Run("UPDATE Comm_Device_Status SET ConnectionStatus = N'1', CommunicationStatus = N'1', CommActivated = N'1'")
        ' The exit question is answered Yes.
        Dim messages As List(Of String) = WatchMessageBoxes(DialogResult.Yes)
        Raise(form, "lkExit_Click", EventArgs.Empty)

        Assert.Equal({"Do you want to exit? Communication with the devices stops."}, messages)
        Assert.True(form.IsDisposed)
        CyteTecon.DatabaseHelper.ConnectDatabase()
        Assert.Equal({"0", "0", "0"}, Rows("SELECT ConnectionStatus, CommunicationStatus, CommActivated FROM Comm_Device_Status").Single())
        ' Sorted by type, the rows are the start and the re-login, then the logout and the exit.
        Assert.Equal({"Login", "Login", "Logout", "Logout"}, Rows("SELECT ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType").Select(Function(r) r(0)))
    End Sub

    ' Windows shutting down or logging off closes the window instead of sending it to the tray, and the logout is logged.
    <Fact>
    Public Sub WindowsShutdownClosesTheWindowAndLogsTheLogout()
        form = Open()

        ' A Windows shutdown close with Cancel False: the handler must leave it False, unlike a
        ' user's close, which keeps the window for the tray.
        Dim closing As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Raise(form, "DrameZa_FormClosing", closing)

        Assert.False(closing.Cancel)
        CyteTecon.DatabaseHelper.ConnectDatabase()
        ' One Login from Open and one Logout from the shutdown close.
        Assert.Equal({"Login", "Logout"}, Rows("SELECT ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType").Select(Function(r) r(0)))
    End Sub

End Class
