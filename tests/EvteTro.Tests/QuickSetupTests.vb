Imports DevExpress.XtraGrid.Views.Grid

' The quick setup's jobs, through the form as EvteTro.exe creates it, on a database made from Database/Schema.sql,
' against the controller stand-in (a CD4X, MAC 02-00-00-00-00-01, at 10.197.25.2, TCP port 5000, password 12345678).
<Collection("EvteTro")>
Public Class QuickSetupTests
    Implements IDisposable

    Private Const Mac As String = "02-00-00-00-00-01"
    ''' <summary>
    ''' Collects the texts of the message boxes the form shows, in order. The tests compare it
    ''' whole, expect it empty, or take from it. It is disposed with the test.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Set by each test that starts the form in this process. It stays Nothing in the test that
    ''' runs the program on its own, so Dispose checks it first.
    ''' </summary>
    Private form As Global.EvteTro.EvteTro

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts on a fresh database. Tests
    ''' that need rows call NewDatabase again with them.
    ''' </summary>
    Public Sub New()
        QuickSetup.NewDatabase()
    End Sub

    ''' <summary>
    ''' The form is closed only if a test left one still open; the exit test has already disposed
    ''' it. The comm module is killed after the save test starts one, so it does not outlive the
    ''' test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing AndAlso Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
        messages.Dispose()
        CommunicationFunctions.KillCommModule()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' A search on the PC side that ends once the controller's row is in: the deadline of its five seconds is
    ''' brought forward, and the form closes its socket as it does at the deadline.
    ''' </summary>
    Private Sub QuickSearch(ByVal controller As ControllerStandIn)
        ' The test asserts exactly one searched row before ending the wait. Without EndReceiving,
        ' every search here would run its full five seconds.
        controller.OnPcSide(Sub()
                                Click(form.btnSearchDevice)
                                Assert.True(WaitFor(Function() form.gvSearched.DataRowCount = 1))
                                EndReceiving()
                            End Sub)
    End Sub

    ''' <summary>
    ''' Brings the deadline forward. Under Mono its Abort does not always end the thread blocked in Receive, and the socket's
    ''' Close then wakes that thread. A second run of the form's receive loop on the socket, where the Abort doesn't reach
    ''' it, stands for that thread: it must end quietly, as an exception that ends a thread ends the program.
    ''' </summary>
    Private Sub EndReceiving()
        ' tid stays 0 until the thread has read its own id, and the wait below tests for that.
        ' Invoke wraps whatever Start_Receive throws in a TargetInvocationException, so only the
        ' inner exception is kept.
        Dim tid As Integer, failure As Exception = Nothing
        Dim receiving As New Threading.Thread(Sub()
                                                  ' The kernel thread id is needed to find
                                                  ' /proc/self/task/<tid>; the managed thread id would
                                                  ' not match it.
                                                  tid = syscall(SYS_gettid)
                                                  Try
                                                      ' Start_Receive is a private instance method, so it
                                                      ' is reached by reflection. Invoking it on the form
                                                      ' runs the form's own receive loop on this extra
                                                      ' thread.
                                                      GetType(Global.EvteTro.EvteTro).GetMethod("Start_Receive", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, Nothing)
                                                  Catch ex As Reflection.TargetInvocationException
                                                      failure = ex.InnerException
                                                  End Try
                                              End Sub)
        receiving.Start()
        ' Blocked in recvfrom (45 on x86_64).
        Assert.True(WaitFor(Function() tid <> 0 AndAlso IO.File.ReadAllText("/proc/self/task/" & tid & "/syscall").StartsWith("45 ")))
        ' DateTime.MinValue puts the deadline in the past. The form's next check then ends the
        ' search and closes the socket, as it does when five seconds have passed.
        GetType(Global.EvteTro.EvteTro).GetField("tmExpired", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, DateTime.MinValue)
        ' The search button is enabled again once the form has handled the deadline.
        Assert.True(WaitFor(Function() form.btnSearchDevice.Enabled))
        ' The extra thread must end, which happens when Close wakes its Receive, and it must end
        ' without an exception, checked next.
        Assert.True(WaitFor(Function() Not receiving.IsAlive))
        Assert.Null(failure)
    End Sub

    ''' <summary>
    ''' Numbered for x86_64, like the 45 checked for recvfrom.
    ''' </summary>
    Private Const SYS_gettid As Integer = 186
    ''' <summary>
    ''' libc's syscall is called here with the syscall number as its only argument. Both this call
    ''' and /proc are Linux only.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function syscall(ByVal number As Integer) As Integer
    End Function

    ''' <summary>Adds the searched controller and gives it a door control type and this IP through Set network.</summary>
    Private Sub RegisterWithNetwork(ByVal controller As ControllerStandIn, ByVal doorControlType As String, ByVal ip As String)
        QuickSearch(controller)
        Click(form.btToAdd)
        ' Focusing row 0 and then clicking the list loads that row into the Set network fields, as
        ' the set-network test checks field by field.
        form.gvRegisted1.FocusedRowHandle = 0
        Click(form.lstRegisteredDeviceList1)
        form.cbeDoorControlType.Text = doorControlType
        form.txtSetIPAddress.Text = ip
        controller.OnPcSide(Sub()
                                Click(form.btnSetDeviceNetwork)
                                ' The row's Modified cell turns "v" only after the controller has
                                ' answered the settings.
                                Assert.True(WaitFor(Function() Cell(form.gvRegisted1, 0, "Modified") = "v"))
                                EndReceiving()
                            End Sub)
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndLogsTheLogin()
        ' Given a user ID and password, Start logs in with them and shows no login dialog.
        form = QuickSetup.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        ' Rows joins each row's columns with "|", so this is one login row: user, operation, type.
        Assert.Equal({"admin|Device Quick Setup|Login"}, Rows("SELECT ConLog_ID, ConLog_Operation, ConLog_ConType FROM App_Connect_Log"))
        Assert.Equal("Search Controllers", form.btnSearchDevice.Text)
        Assert.Empty(messages)
    End Sub

    ' Refused, the program shows its message and ends (End), so it runs as a program of its own here: its
    ' message box stays open, with no login written, until it is ended.
    <Fact>
    Public Sub RefusesAUserWithoutThePermission()
        ' op is not an admin, and its only permission row is this one. The test expects the
        ' program to refuse that user.
        QuickSetup.NewDatabase("INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType) VALUES (N'op', N'Operator', N'pw', N'0', N'1')",
                               "INSERT INTO Security_User_Detail (UserID, UserApplication, UserApplicationName) VALUES (N'op', N'6', N'6')")
        ' The program is copied into this folder to run as a process of its own. The Finally block
        ' removes the folder.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "EvteTro.Tests")
        ' Only windows that appear after this snapshot count as the program's.
        Dim before As List(Of IntPtr) = WindowsShown()
        ' The user ID and password are passed as two command-line arguments.
        Using program As Process = QuickSetup.StartProgram(folder, "op pw")
            Try
                ' Its message box: a window of its own that stays (the Login it makes and hides at once doesn't).
                Dim shown As Func(Of Boolean) = Function() WindowsShown().Except(before).Any()
                ' This passes either when the program has exited, which the next assert then
                ' fails, or when a new window appears and does not vanish within one second. The
                ' one-second check skips the Login form, which is made and hidden at once. The
                ' program gets 30 seconds to start.
                Assert.True(WaitFor(Function() program.HasExited OrElse (shown() AndAlso Not WaitFor(Function() Not shown(), 1)), 30))
                ' Still running means it is held at its open message box, before End.
                Assert.False(program.HasExited)
                ' No form was started in this process, so the test connects to the database itself
                ' before querying.
                DatabaseHelper.ConnectDatabase()
                ' The refused login wrote no row to the log.
                Assert.Equal("0", Scalar("SELECT COUNT(*) FROM App_Connect_Log"))
            Finally
                ' Kill ends the program held at its message box. The folder is removed only
                ' afterwards, once the running program has stopped.
                If Not program.HasExited Then program.Kill()
                QuickSetup.RemoveProgramFolder(folder)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SearchListsTheAnsweringControllerOnceAndNeedsThePort()
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")

            controller.OnPcSide(Sub()
                                    ' Another program holds the port (without sharing it, as Mono's own sockets would).
                                    Using other As New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Dgram, Net.Sockets.ProtocolType.Udp)
                                        ' Without address reuse, the bind is exclusive, so the
                                        ' form's own bind to the port fails.
                                        other.SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.ReuseAddress, False)
                                        other.Bind(New Net.IPEndPoint(Net.IPAddress.Any, 1973))
                                        ' The click happens while the other socket still holds the
                                        ' port. The port is freed at End Using, before the second
                                        ' click.
                                        Click(form.btnSearchDevice)
                                    End Using
                                    Assert.Equal({"The search port (UDP 1973) is in use by another program."}, messages.ToArray())
                                    ' A refused search leaves the button enabled, so the search
                                    ' can be tried again.
                                    Assert.True(form.btnSearchDevice.Enabled)

                                    ' Both probes are answered (the new GNI0 and the old text one); the search ends after its five seconds.
                                    Click(form.btnSearchDevice)
                                    ' The button stays disabled for as long as the search runs.
                                    Assert.False(form.btnSearchDevice.Enabled)
                                    ' Ten seconds leaves room for the search's five.
                                    Assert.True(WaitFor(Function() form.btnSearchDevice.Enabled, 10))
                                End Sub)

            Dim gv As GridView = form.gvSearched
            Assert.Equal(1, gv.DataRowCount)
            Assert.Equal({Mac, "VC4", "10.197.25.2", "10.197.25.1", "255.255.255.0", "5000", "80", "12345678", "H/W: 01.04.0 - F/W: 02.60.0", "V"},
                         {"MacAddress", "DeviceType", "IPAddress", "Gateway", "SubnetMask", "Port", "WebPort", "Password", "DeviceVersion", "NewProtocol"}.Select(Function(f) Cell(gv, 0, f)).ToArray())
            Assert.Contains("> GNI0", controller.Log())
            Assert.Contains("> Get_istControl", controller.Log())
            ' The only message is the port-in-use one from the first click.
            Assert.Single(messages)
        End Using
    End Sub

    <Fact>
    Public Sub AddsASearchedControllerOnceAndRemovesIt()
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")

            QuickSearch(controller)
            ' Raising OnDoubleClick on the searched list moves the row: the searched grid empties
            ' and the registered grid gains it.
            Click(form.lstSearchedDeviceList, "OnDoubleClick")
            Assert.Equal(0, form.gvSearched.DataRowCount)
            Assert.Equal(Mac, Cell(form.gvRegisted1, 0, "MacAddress"))
            Click(form.btToRemove)
            Assert.Equal(0, form.gvRegisted1.DataRowCount)

            ' Searching again is needed, because the double-click emptied the searched grid.
            QuickSearch(controller)
            Click(form.btToAdd)
            Assert.Equal(1, form.gvRegisted1.DataRowCount)

            ' Found again, it is already in the list to register.
            QuickSearch(controller)
            Click(form.lstSearchedDeviceList, "OnDoubleClick")
            Assert.Equal({"This controller is already in the list to register."}, messages.ToArray())
            Assert.Equal(1, form.gvRegisted1.DataRowCount)
            ' The refused duplicate also stays in the searched grid.
            Assert.Equal(1, form.gvSearched.DataRowCount)
        End Using
    End Sub

    <Fact>
    Public Sub SetNetworkSendsTheSettingsAndMarksTheAnsweredRow()
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")
            QuickSearch(controller)
            Click(form.btToAdd)

            form.gvRegisted1.FocusedRowHandle = 0
            Click(form.lstRegisteredDeviceList1)
            Assert.Equal("VC4", form.txtSetDeviceType.Text)
            Assert.Equal(Mac, form.txtSetMACAddress.Text)
            Assert.Equal("10.197.25.2", form.txtSetIPAddress.Text)
            ' These are the door control choices offered for this controller, largest first; the
            ' first one is preselected.
            Assert.Equal({"4 doors", "3 doors", "2 doors"}, CType(form.cbeDoorControlType, ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
            Assert.Equal("4 doors", form.cbeDoorControlType.Text)

            form.cbeDoorControlType.Text = "3 doors"
            form.txtSetIPAddress.Text = "10.197.25.7"
            form.txtSetPort.Text = "5007"
            controller.OnPcSide(Sub()
                                    Click(form.btnSetDeviceNetwork)
                                    Assert.True(WaitFor(Function() Cell(form.gvRegisted1, 0, "Modified") = "v"))
                                End Sub)

            ' Gateway, mask and web port come unchanged from the searched row. The IP and port are
            ' the edited ones.
            Assert.Contains("set 10.197.25.7 gw 10.197.25.1 mask 255.255.255.0 mac " & Mac & " port 5007 web 80", controller.Log())
            ' The registered row takes the new door control type, IP and port.
            Assert.Equal({"3 doors", "10.197.25.7", "5007"}, {"DoorControlType", "IPAddress", "Port"}.Select(Function(f) Cell(form.gvRegisted1, 0, f)).ToArray())
            ' The answered row is drawn orange (the form's RowStyle handler, as the grid calls it).
            Dim style As New RowStyleEventArgs(0)
            ' Row handle 0 is passed in, as the grid would pass it. The handler sets the colour on
            ' the Appearance that the test then reads.
            GetType(Global.EvteTro.EvteTro).GetMethod("gvRegisted1_RowStyle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form.gvRegisted1, style})
            Assert.Equal(Drawing.Color.DarkOrange, style.Appearance.ForeColor)
            ' Here the receive is ended only after the row's checks, unlike in
            ' RegisterWithNetwork.
            controller.OnPcSide(AddressOf EndReceiving)
            Assert.Empty(messages)
        End Using
    End Sub

    <Fact>
    Public Sub SetNetworkRefusesAPortPast65535AndAShortPasswordAndStopsWatchingOnceAnswered()
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")
            QuickSearch(controller)
            Click(form.btToAdd)
            form.gvRegisted1.FocusedRowHandle = 0
            Click(form.lstRegisteredDeviceList1)

            ' Refused with their messages before anything is sent; the fields stay to be corrected.
            form.txtSetPort.Text = "70000"
            ' Port 70000 is past 65535 and is refused with the message "Enter the port."
            Click(form.btnSetDeviceNetwork)
            form.txtSetPort.Text = "5000"
            form.txtSetPassword.Text = "1234"
            Click(form.btnSetDeviceNetwork)
            ' Take hands back the two messages so far and, as the final Empty shows, leaves none
            ' behind.
            Assert.Equal({"Enter the port.", "The password must be 8 characters long."}, messages.Take())
            Assert.DoesNotContain("> SNI0", controller.Log())
            Assert.True(form.btnSetDeviceNetwork.Enabled)

            form.txtSetPassword.Text = "12345678"
            controller.OnPcSide(Sub()
                                    Click(form.btnSetDeviceNetwork)
                                    Assert.True(WaitFor(Function() Cell(form.gvRegisted1, 0, "Modified") = "v"))
                                    EndReceiving()
                                End Sub)
            ' The answered row ends the watch for the answer.
            Assert.False(form.tmrModifiedView.Enabled)
            Assert.Empty(messages)
        End Using
    End Sub

    <Fact>
    Public Sub SaveRegistersANewControllerWithItsDefaultRowsAndStartsItsCommModule()
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")
            ' The controller gets "3 doors" and a new IP, so the save writes a new device and its
            ' default rows.
            RegisterWithNetwork(controller, "3 doors", "10.197.25.7")

            Click(form.btSave)

            Assert.Equal({"The controllers have been saved."}, messages.ToArray())
            ' Saved rows leave the registered grid.
            Assert.Equal(0, form.gvRegisted1.DataRowCount)
            ' It is the first device, so its ID is 001 and its name Controller.001. "3 doors" is
            ' stored as DeviceDoorControlType 2.
            Assert.Equal({"1|001|1|Controller.001|10.197.25.7|VC4|" & Mac & "|2|001|1|12345678|Registered by Quick Setting.|admin"},
                         Rows("SELECT SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DeviceType, DeviceMAC, DeviceDoorControlType, DeviceLocalID, DeviceGlobalID, DevicePassword, DeviceMemo, LastUpdateLoginID FROM System_Device"))
            ' A VC4 with 3 doors: 4 readers, the first door with an exit reader too; 8 inputs; 3 door locks and an alarm output.
            Assert.Equal({"1|Controller.001_Door.01|1|2|1|2|1", "2|Controller.001_Door.02|3|0|3|4|2", "3|Controller.001_Door.03|4|0|5|6|3"},
                         Rows("SELECT DoorID, DoorName, DoorEntryReader, DoorExitReader, DoorExit, DoorContact, DoorRelay FROM System_Device_Door WHERE DeviceID = '001' ORDER BY DoorID"))
            ' Each of the four readers has a function row under reader global controller 1.
            Assert.Equal("4", Scalar("SELECT COUNT(*) FROM System_Device_Reader INNER JOIN System_Device_Reader_Function ON System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID WHERE System_Device_Reader.DeviceID = '001' AND ReaderGlobalControllerID = '1'"))
            Assert.Equal({"Controller.001_Input.01_ExitButton|2", "Controller.001_Input.02_DoorContact|1", "Controller.001_Input.07|0"},
                         Rows("SELECT InputName, InputType FROM System_Device_Input WHERE DeviceID = '001' AND InputID IN ('1', '2', '7') ORDER BY InputID"))
            Assert.Equal({"Controller.001_Output.03_DoorLock|1", "Controller.001_Output.04_AlarmDevice|2"},
                         Rows("SELECT OutputName, OutputType FROM System_Device_Output WHERE DeviceID = '001' AND OutputID IN ('3', '4') ORDER BY OutputID"))
            ' Two packets are queued: CTR4 with ServerTime to the new IP, and RST0 to 0.0.0.0.
            Assert.Equal({"10.197.25.7|1|000|CTR4|ServerTime|SW", "0.0.0.0|0|0|RST0||"},
                         Rows("SELECT DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketStatus FROM Comm_Send_Packet ORDER BY PacketIDX"))
            ' The comm module is found by its listing with the new IP, port 5000, work ID 1,
            ' device 001 and CD4X.
            Assert.True(WaitFor(Function() CommModules().Contains("10.197.25.7 5000 1 001 CD4X")))
        End Using
    End Sub

    <Fact>
    Public Sub SaveUpdatesAKnownControllerByItsMac()
        QuickSetup.NewDatabase("INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceMAC, DeviceType, DeviceDoorControlType) VALUES (N'1', N'004', N'Front', N'10.0.0.9', N'" & Mac & "', N'VC4', N'0')")
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")
            QuickSearch(controller)
            Click(form.btToAdd)

            Click(form.btSave)

            Assert.Equal({"The controllers have been saved."}, messages.ToArray())
            ' Matched by MAC, the device keeps its ID, name and door control type. It takes its
            ' IP, port and password from the search.
            Assert.Equal({"004|Front|10.197.25.2|5000|12345678|0|admin"}, Rows("SELECT DeviceID, DeviceName, DeviceIP, DevicePort, DevicePassword, DeviceDoorControlType, LastUpdateLoginID FROM System_Device"))
            ' An update makes no door rows, and it queues only RST0, with no CTR4.
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Door"))
            Assert.Equal({"RST0"}, Rows("SELECT PacketCommand FROM Comm_Send_Packet"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveStopsAtTheFreeEditionsDoorLimit()
        ' Another device, 009, already has as many doors as the free edition allows, so any new
        ' door goes past the limit.
        QuickSetup.NewDatabase(Enumerable.Range(1, modLicense.FREE_EDITION_DOOR_LIMIT).Select(Function(i) "INSERT INTO System_Device_Door (DeviceID, DoorID) VALUES (N'009', N'" & i & "')").ToArray())
        Using controller As New ControllerStandIn
            form = QuickSetup.Start("admin", "admin")
            RegisterWithNetwork(controller, "2 doors", "10.197.25.2")

            Click(form.btSave)

            Assert.Equal({"The free edition allows no more doors."}, messages.ToArray())
            ' Nothing is saved, and the row stays in the grid.
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device"))
            Assert.Equal(1, form.gvRegisted1.DataRowCount)
        End Using
    End Sub

    <Fact>
    Public Sub StartsWithTheLoginDialogLogsOutAndExits()
        ' The answer for the login dialog is set up first, because Start with no arguments asks
        ' for a login.
        LogInWhenAsked("admin", "admin")
        form = QuickSetup.Start()
        Assert.Equal("admin", Common.gLoginID)

        ' Logging out asks for a login again, so an answer is set up once more.
        LogInWhenAsked("admin", "admin")
        Click(form.lkLogout)
        Assert.Equal({"Do you want to log out?"}, messages.ToArray())
        ' After the logout confirmation, the form stays open.
        Assert.True(form.Visible)

        Click(form.lkExit)
        Assert.Equal({"Do you want to log out?", "Do you want to exit?"}, messages.ToArray())
        ' Exit asks for confirmation and then disposes the form.
        Assert.True(form.IsDisposed)
        Assert.Equal({"Login", "Logout"}, Rows("SELECT ConLog_ConType FROM App_Connect_Log"))
    End Sub

End Class
