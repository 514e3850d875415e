Imports System.Net
Imports System.Net.Sockets
Imports Biometrics

' The device screen's jobs, through the form as ZalviRel.exe creates it, on a database made from Database/Schema.sql.
Public Class DeviceScreenTests
    Implements IDisposable

    ''' <summary>
    ''' Collects each message box text in order; Answered lets a test act on a given text.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Every listener Listening opens, kept so Dispose can stop it and free its port.
    ''' </summary>
    Private ReadOnly listeners As New List(Of TcpListener)
    Private form As Global.ZalviRel.DNXInfoSetup

    Public Sub New()
        ' A fresh database for each test; the tree then holds a single site, Lobby, with one VC4
        ' controller, device 001.
        DeviceScreen.NewDatabase(DeviceScreen.Controller)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing AndAlso Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
        ' The status windows the uploads opened.
        For Each status As Form In Application.OpenForms.OfType(Of CommunicationStatus).ToList()
            status.Close()
        Next
        messages.Dispose()
        ' Stops every listener a test opened so its port is free for the next test.
        For Each l As TcpListener In listeners
            l.Stop()
        Next
        Reader.Reset()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndListsTheDevices()
        form = DeviceScreen.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
        Assert.Equal("Device Information Management", form.lbSetupTitle.Text)
        Assert.Equal({"Lobby"}, form.tvwDeviceList.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        ' A device node's text is its role, type and IP; the device name is the text of its parent
        ' node.
        Assert.Equal("Controller | VC4 | 10.197.15.2", form.tvwDeviceList.Nodes(0).Nodes(0).Text)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartsWithTheLoginDialogWithoutArguments()
        ' Armed before Start so the login dialog it opens without arguments is answered.
        LogInWhenAsked("admin", "admin")
        form = DeviceScreen.Start()

        Assert.Equal("admin", Common.gLoginID)
        Assert.Single(form.tvwDeviceList.Nodes)
    End Sub

    <Fact>
    Public Sub RefusesAUserWithoutTheRightToTheDeviceScreen()
        ' Start has not run yet, so the connection is opened by hand for the inserts.
        DatabaseHelper.ConnectDatabase()
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES (N'op', N'Operator', N'pw')")
        ' op holds only application 2; a later test gives op application 1, and there op is let
        ' in.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'op', N'2')")
        ' The refusal ends the program (End) once its message is answered: the message box is left here by ending
        ' the start instead, where End would run.
        messages.Answered = Sub(text) If text = "You do not have permission to use this program." Then Threading.Thread.CurrentThread.Abort()
        Try
            form = DeviceScreen.Start("op", "pw")
        Catch ex As Threading.ThreadAbortException
            Threading.Thread.ResetAbort()
        End Try

        Assert.Equal({"You do not have permission to use this program."}, messages.ToArray())
        ' The refusal closes the connection before End would run.
        Assert.Equal("Closed", DatabaseHelper.gDatabaseConnection.State.ToString())
        DatabaseHelper.ConnectDatabase()
        ' The refused start wrote no login row.
        Assert.Empty(Rows("SELECT ConLog_ID FROM App_Connect_Log"))
    End Sub

    ' Fills in a new controller of this type: name, network and an 8-character password.
    Private Sub EnterNewController(ByVal type As String, ByVal name As String)
        ' New is clicked before the fields are set, so the values filled in below are the ones a
        ' save sees.
        Click(form.btCoNew)
        form.cbeCoBoardType.Text = type
        form.teCoBoardName.Text = name
        form.teCoIP.Text = "10.197.15.3"
        form.teCoSubnet.Text = "255.255.255.0"
        form.teCoGateway.Text = "10.197.15.1"
        form.teCoMACAddress.Text = "02-00-00-00-00-02"
        form.teCoPort.Text = "2005"
        form.teCoWebPort.Text = "80"
        ' Exactly 8 characters, the length a save requires.
        form.teCoPassword.Text = "12345678"
    End Sub

    <Fact>
    Public Sub SavesANewControllerWithItsDoorsReadersInputsOutputsAndBoardsThenEditsAndDeletesIt()
        form = DeviceScreen.Start("admin", "admin")

        ' A password that is not 8 characters long is marked, and nothing is saved.
        EnterNewController("VC4", "Annex")
        ' Only the password is wrong, so its error alone stops the save, and System_Device keeps
        ' only the seeded device.
        form.teCoPassword.Text = "1234"
        Click(form.btCoSave)
        Assert.Equal("The password must be 8 characters long.", form.ErrorProvider.GetError(form.teCoPassword))
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM System_Device"))

        form.teCoPassword.Text = "12345678"
        ' Items 0 and 2 of the board list are put in use.
        form.clbCoExpBoard.Items(0).CheckState = CheckState.Checked
        form.clbCoExpBoard.Items(2).CheckState = CheckState.Checked
        Click(form.btCoSave)
        Assert.Equal({"The data has been saved."}, messages.ToArray())
        ' The new device takes ID 002, after the seeded 001, and stores ExpansionBoardUse 1010 for
        ' the boards checked above.
        Assert.Equal({"002|VC4|1010|12345678"}, Rows("SELECT DeviceID, DeviceType, ExpansionBoardUse, DevicePassword FROM System_Device WHERE DeviceName = N'Annex'"))
        ' The new VC4 gets four door rows.
        Assert.Equal("4", Scalar("SELECT COUNT(*) FROM System_Device_Door WHERE DeviceID = N'002'"))
        ' The save queues a single RST0 packet.
        Assert.Equal({"RST0"}, Rows("SELECT PacketCommand FROM Comm_Send_Packet"))
        ' All four board rows are written, two of each type, with addresses 1, 2, 4 and 8; only
        ' the two checked boards are enabled.
        Assert.Equal({"0|0|1|1", "0|1|2|0", "1|0|4|1", "1|1|8|0"}, Rows("SELECT ExpBoardType, ExpBoardIndex, ExpBoardAddress, ExpBoardEnable FROM System_Device_ExpBoard WHERE DeviceID = N'002' ORDER BY ExpBoardType, ExpBoardIndex"))

        ' The tree shows the controller's doors, readers, inputs, outputs and the boards in use.
        Dim annex As TreeNode = form.tvwDeviceList.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Annex")
        ' Only the enabled boards, AE16 and RE16, appear under the site, after the controller.
        Assert.Equal({"Controller | VC4 | 10.197.15.3", "Expansion Board | AE16 | 0", "Expansion Board | RE16 | 0"}, annex.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        ' The controller node has four groups, holding 4, 4, 8 and 4 nodes.
        Assert.Equal({4, 4, 8, 4}, annex.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes.Count).ToArray())
        Assert.Equal(20, annex.Nodes(1).Nodes(0).Nodes.Count)

        ' Edited: the same row is updated.
        DeviceScreen.Pick(form, "Annex")
        form.teCoBoardName.Text = "Annex West"
        Click(form.btCoSave)
        Assert.Equal({"002|Annex West"}, Rows("SELECT DeviceID, DeviceName FROM System_Device WHERE DeviceID = N'002'"))

        ' Deleted after the question: its rows go, the global ID row too.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Global_ID (SystemWorkID, DeviceID, DeviceGlobalID) VALUES (N'1', N'002', N'2')")
        DeviceScreen.Pick(form, "Annex West")
        Click(form.btCoDelete)
        ' The question is the second-to-last message; the last one, the result, is not compared.
        Assert.Equal("Do you want to delete it?", messages(messages.Count - 2))
        Assert.Equal({"001"}, Rows("SELECT DeviceID FROM System_Device"))
        ' Every per-device table, including the expansion-board input and output tables.
        For Each table As String In {"System_Device_Door", "System_Device_Reader", "System_Device_Input", "System_Device_Output", "System_Device_ExpBoard", "System_Device_Input_Exp", "System_Device_Output_Exp", "System_Device_Global_ID"}
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM " & table & " WHERE DeviceID = N'002'"))
        Next
        Assert.Equal({"Lobby"}, form.tvwDeviceList.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
    End Sub

    <Fact>
    Public Sub IPSearchFillsTheNetworkFieldsAndSearchesAgainAfterATimeout()
        ' The controller at ControllerStandIn.IP answers with the type, MAC, ports, password and
        ' versions given here; the asserts read each one back from the fields.
        Using ctl As New ControllerStandIn("--type", "CD4X", "--mac", "02-00-00-00-00-15", "--port3", "2007", "--port4", "8080", "--password", "87654321", "--hw", "99", "--sw", "10203")
            form = DeviceScreen.Start("admin", "admin")
            Click(form.btCoNew)

            ' No controller answers at this address: after three seconds the search gives up.
            form.teCoIP.Text = "10.197.15.9"
            Click(form.btCoIPSearch)
            ' The search answers on its own thread, so WaitFor polls until the message arrives.
            Assert.True(WaitFor(Function() messages.Count = 1))
            Assert.Equal("No controller answered the search.", messages(0))
            ' The search lets go of the port: its receive thread ends.
            Dim receiver As Threading.Thread = GetType(Global.ZalviRel.DNXInfoSetup).GetField("thUDPReceive", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form)
            Assert.True(WaitFor(Function() Not receiver.IsAlive))

            ' The second search gets the controller's answer.
            form.teCoIP.Text = ControllerStandIn.IP
            Click(form.btCoIPSearch)
            ' The MAC field filling in is the sign that the answer was applied to the form.
            Assert.True(WaitFor(Function() form.teCoMACAddress.Text <> ""))
            ' Still one message: the successful search added none.
            Assert.Single(messages)
            Assert.Equal("02-00-00-00-00-15", form.teCoMACAddress.Text)
            Assert.Equal(ControllerStandIn.IP, form.teCoIP.Text)
            Assert.Equal("10.197.15.1", form.teCoGateway.Text)
            Assert.Equal("255.255.255.0", form.teCoSubnet.Text)
            Assert.Equal("2007", form.teCoPort.Text)
            Assert.Equal("8080", form.teCoWebPort.Text)
            Assert.Equal("87654321", form.teCoPassword.Text)
            ' A version under 100 is shown too.
            Assert.Equal("H/W: .09.9 - F/W: 10.20.3", form.teCoVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RefusesANewControllerOnceTheFreeEditionsDoorsAreUsed()
        DatabaseHelper.ConnectDatabase()
        ' Fills the seeded device up to the free edition's door limit before Start, so the new
        ' controller cannot be saved.
        For i As Integer = 1 To modLicense.FREE_EDITION_DOOR_LIMIT
            DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName) VALUES (N'1', N'001', N'" & i & "', N'Door " & i & "')")
        Next
        form = DeviceScreen.Start("admin", "admin")

        EnterNewController("VC2", "Annex")
        Click(form.btCoSave)
        Assert.Equal({"The free edition allows no more doors."}, messages.ToArray())
        ' System_Device still holds only Lobby.
        Assert.Equal({"Lobby"}, Rows("SELECT DeviceName FROM System_Device"))
    End Sub

    ' A new VC4 controller "Annex" saved through the form, with its AE16 board in use.
    Private Sub SaveAnnex()
        EnterNewController("VC4", "Annex")
        form.clbCoExpBoard.Items(0).CheckState = CheckState.Checked
        Click(form.btCoSave)
        ' Clears the save message so callers count only their own messages.
        messages.Clear()
    End Sub

    <Fact>
    Public Sub SavesABoardADoorAReaderAnInputAndAnOutputAndRefusesAUsedName()
        form = DeviceScreen.Start("admin", "admin")
        SaveAnnex()

        ' The board: its address is stored as its bit and shown again as picked.
        DeviceScreen.Pick(form, "Expansion Board | AE16 | 0")
        form.teEpBoardName.Text = "Inputs A"
        form.cbeEpBoardAddress.Text = "3"
        Click(form.btEpSave)
        ' Address "3" is stored as 4.
        Assert.Equal({"Inputs A|4"}, Rows("SELECT ExpBoardName, ExpBoardAddress FROM System_Device_ExpBoard WHERE DeviceID = N'002' AND ExpBoardType = N'0' AND ExpBoardIndex = N'0'"))
        DeviceScreen.Pick(form, "Expansion Board | AE16 | 0")
        Assert.Equal("3", form.cbeEpBoardAddress.Text)

        ' The door: it and its readers, inputs and lock take its name.
        DeviceScreen.Pick(form, "Annex_Door.01")
        form.teDoorName.Text = "Front"
        Click(form.btDrSave)
        Assert.Equal({"Front"}, Rows("SELECT DoorName FROM System_Device_Door WHERE DeviceID = N'002' AND DoorID = N'1'"))
        Assert.Equal({"Front-Door Contact", "Front-Exit Button"}, Rows("SELECT InputName FROM System_Device_Input WHERE DeviceID = N'002' AND InputName LIKE N'Front-%' ORDER BY InputName"))
        Assert.Equal({"Front-Door Lock"}, Rows("SELECT OutputName FROM System_Device_Output WHERE DeviceID = N'002' AND OutputID = N'1'"))

        ' The reader, an input and an output.
        DeviceScreen.Pick(form, "Front-Entry Reader")
        form.teReaderName.Text = "Front in"
        Click(form.btRdSave)
        Assert.Equal({"Front in"}, Rows("SELECT ReaderName FROM System_Device_Reader WHERE DeviceID = N'002' AND ReaderID = N'1'"))
        ' This name is what the door's exit-button input would take if the door were named "Rear",
        ' so the later door rename collides with it.
        DeviceScreen.Pick(form, "Annex_Input.05_ExitButton")
        form.teInputName.Text = "Rear-Exit Button"
        Click(form.btInSave)
        Assert.Equal({"Rear-Exit Button"}, Rows("SELECT InputName FROM System_Device_Input WHERE DeviceID = N'002' AND InputID = N'5'"))
        DeviceScreen.Pick(form, "Annex_Output.02_DoorLock")
        ' Output 2 takes "Siren" so that output 3 can collide with it below.
        form.teOutputName.Text = "Siren"
        Click(form.btOuSave)
        Assert.Equal({"Siren"}, Rows("SELECT OutputName FROM System_Device_Output WHERE DeviceID = N'002' AND OutputID = N'2'"))
        ' One save message each for the board, door, reader, input and output.
        Assert.Equal(5, messages.Count)

        ' Used names are refused: an output's among the outputs, a door's among the names its inputs would take.
        messages.Clear()
        DeviceScreen.Pick(form, "Annex_Output.03_DoorLock")
        form.teOutputName.Text = "Siren"
        Click(form.btOuSave)
        DeviceScreen.Pick(form, "Annex_Door.03")
        form.teDoorName.Text = "Rear"
        Click(form.btDrSave)
        ' The door's refusal ends with the role of the input whose name collides.
        Assert.Equal({"This name is already in use. Enter another name.", "This name is already in use. Enter another name. - Exit Device"}, messages.ToArray())
        ' Both refused saves leave the old names in place.
        Assert.Equal({"Annex_Door.03"}, Rows("SELECT DoorName FROM System_Device_Door WHERE DeviceID = N'002' AND DoorID = N'3'"))
        Assert.Equal({"Annex_Output.03_DoorLock"}, Rows("SELECT OutputName FROM System_Device_Output WHERE DeviceID = N'002' AND OutputID = N'3'"))
    End Sub

    <Fact>
    Public Sub FunctionsTabQueuesTheSetUpTheTimeAndTheInitializationOfTheCheckedControllers()
        form = DeviceScreen.Start("admin", "admin")
        SaveAnnex()
        ' The comm module of each controller runs already (the main window started it).
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, CommActivated) VALUES (N'1', N'001', N'1'), (N'1', N'002', N'1')")
        ' Empties the queue of the packets the save left, so each upload is seen alone.
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        DeviceScreen.Pick(form, "Annex")
        ' Item 0 of the function list; the packets below show it is device 002.
        form.clbFuDeviceList.Items(0).CheckState = CheckState.Checked

        ' Index 1 queues CTR4 for the checked device and opens a status window.
        form.rgpFuFunction.SelectedIndex = 1
        Click(form.btFuUpload)
        Assert.Equal({"002|CTR4"}, Rows("SELECT DeviceID, PacketCommand FROM Comm_Send_Packet"))
        Assert.Single(Application.OpenForms.OfType(Of CommunicationStatus))

        form.rgpFuFunction.SelectedIndex = 2
        ' Index 2 with initialization item 3 queues CTR5 with data 3.
        form.clbFuInitialization.Items(3).CheckState = CheckState.Checked
        Click(form.btFuUpload)
        Assert.Equal({"002|CTR5|3"}, Rows("SELECT DeviceID, PacketCommand, PacketData1 FROM Comm_Send_Packet WHERE PacketCommand = N'CTR5'"))

        form.rgpFuFunction.SelectedIndex = 0
        Click(form.btFuUpload)
        ' Index 0 asks first; once the question is answered it queues the packets listed next.
        Assert.Equal({"Initialization resets the chosen settings of the controllers. Do you want to continue?"}, messages.ToArray())
        Assert.Equal({"CTR0", "CTR1", "CTR3", "CTR4", "EBI0", "FLW0", "IIO0", "IOD0", "ITO0", "OPT0", "RDD0", "RDD1", "RDD2", "RDD3"},
                     Rows("SELECT DISTINCT PacketCommand FROM Comm_Send_Packet WHERE PacketCommand <> N'CTR5' ORDER BY PacketCommand"))
        ' Every queued packet is for 002, the only checked device.
        Assert.Equal({"002"}, Rows("SELECT DISTINCT DeviceID FROM Comm_Send_Packet"))
        ' Three uploads, three status windows.
        Assert.Equal(3, Application.OpenForms.OfType(Of CommunicationStatus).Count())
    End Sub

    <Fact>
    Public Sub TheMainWindowsCommModuleSendsTheClocksQueuedForAControllerSavedHere()
        ' The main window, as "DrameZa.exe admin admin" runs, starts the module of "Lobby" (saved here: a VC4).
        Using controller As New ControllerStandIn("--port3", "2005"), main As Process = RunProgram("DrameZa", DeviceScreen.DatabaseName, "admin", "admin")
            Try
                form = DeviceScreen.Start("admin", "admin")
                ' Waits, with 60 as the limit, until the main window's module marks itself
                ' activated.
                Assert.True(WaitFor(Function() Scalar("SELECT CommActivated FROM Comm_Device_Status") = "1", 60))
                ' The clock that 012 queues for a controller it registers: by its IP, for no device.
                DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Comm_Send_Packet (DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketStatus) VALUES (N'10.197.15.2', N'1', N'000', N'CTR4', N'ServerTime', N'SW')")
                form.clbFuDeviceList.Items(0).CheckState = CheckState.Checked
                form.rgpFuFunction.SelectedIndex = 1
                ' The upload queues a second CTR4, for the checked device.
                Click(form.btFuUpload)

                ' The wait ends once every row's status reads SC; the controller's log then shows
                ' both CTR4 commands received.
                Assert.True(WaitFor(Function() Rows("SELECT PacketStatus FROM Comm_Send_Packet").All(Function(r) r = "SC"), 60))
                Assert.Equal({"CTR4", "CTR4"}, Rows("SELECT PacketCommand FROM Comm_Send_Packet"))
                Assert.Equal(2, IO.File.ReadAllLines("/tmp/controller-zalvirel/controller.log").Count(Function(l) l.Contains(" > CTR4 ")))
            Finally
                main.Kill()
                CommunicationFunctions.KillCommModule()
                RemoveProgramFolder()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub OpensTheEventAndFunctionDialogsLogsOutAndLogsTheExit()
        form = DeviceScreen.Start("admin", "admin")
        ' A Windows Forms Timer ticks on the UI thread even inside a modal dialog's message loop,
        ' so its handler can record and close each modal dialog the form owns and let Click
        ' return.
        Dim opened As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Owner Is form).ToList()
                                        opened.Add(dialog.GetType().Name)
                                        dialog.Close()
                                    Next
                                End Sub
        closer.Start()
        Click(form.btRdOutputOPMgnt)
        Click(form.btFunction)
        ' Stopped so it cannot close later dialogs, such as the login dialog.
        closer.Stop()
        Assert.Equal({"DNXInfoSetupEvent", "DNXInfoSetupFunc"}, opened.ToArray())

        ' Logout shows the Login dialog; another user with the right to this screen logs in there.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES (N'op', N'Operator', N'pw')")
        ' Application 1 is the right this screen accepts; in the refusal test op held only 2 and
        ' was refused.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'op', N'1')")
        LogInWhenAsked("op", "pw")
        Click(form.lkLogout)
        Assert.Equal({"Do you want to log out?"}, messages.ToArray())
        ' The login at the dialog switched the current user to op.
        Assert.Equal("op", Common.gLoginID)

        ' Exit, once confirmed, logs the exit and closes the screen.
        Click(form.lkExit)
        Assert.True(form.IsDisposed OrElse Not form.Visible)
        DatabaseHelper.ConnectDatabase()
        ' Only two rows: admin's Login from Start, and a Logout under op, the user at exit.
        Assert.Equal({"admin|Login", "op|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConType"))
    End Sub

    <Fact>
    Public Sub TestsTheConnectionOfAReadersFingerprintDevice()
        form = DeviceScreen.Start("admin", "admin")
        SaveAnnex()
        DeviceScreen.Pick(form, "Annex_Reader.01")
        form.ceRdFingerprintDeviceEnable.Checked = True
        form.cbeRdFingerprintModel.Text = "UC Fingerprint"
        form.teRdFingerprintDeviceID.Text = "1"
        form.teRdFingerprintPort.Text = "5005"

        ' A UC terminal is tried by ping: this machine answers, a reserved address does not.
        form.teRdFingerprintIPAddress.Text = "127.0.0.1"
        Click(form.btRDFingerprintConnectTest)
        form.teRdFingerprintIPAddress.Text = "240.0.0.1"
        Click(form.btRDFingerprintConnectTest)
        ' One message per test, in order.
        Assert.Equal({"The connection test succeeded.", "The connection test failed."}, messages.ToArray())
    End Sub

    ' A device at 127.0.15.1 taking TCP connections, as the biometric stand-ins reach it; its port. The same port of
    ' 127.0.15.2 takes none.
    Private Function Listening() As Integer
        ' Port 0 lets the system choose a free port, read back from LocalEndpoint after Start.
        Dim listener As New TcpListener(IPAddress.Parse("127.0.15.1"), 0)
        listener.Start()
        listeners.Add(listener)
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    ' A TSG, BioStation or BioStation 2 terminal is reached through its SDK: at the device's address the test succeeds,
    ' at an address where nothing answers it fails. The BioStation 2 test shows the ID the terminal answers, or none.
    <Theory>
    <InlineData("TSG Fingerprint 2", "7", "7")>
    <InlineData("BioStation T2", "7", "7")>
    <InlineData("BioStation 2", "1", "")>
    Public Sub TestsTheConnectionOfAReadersFingerprintTerminal(ByVal model As String, ByVal idAfterSuccess As String, ByVal idAfterFailure As String)
        form = DeviceScreen.Start("admin", "admin")
        SaveAnnex()
        DeviceScreen.Pick(form, "Annex_Reader.01")
        form.ceRdFingerprintDeviceEnable.Checked = True
        form.cbeRdFingerprintModel.Text = model
        form.teRdFingerprintDeviceID.Text = "7"
        ' The terminal's port is the listener's, so the connect at the listener's address is
        ' accepted and the other address, with nothing listening, refuses it.
        form.teRdFingerprintPort.Text = CStr(Listening())

        form.teRdFingerprintIPAddress.Text = "127.0.15.1"
        Click(form.btRDFingerprintConnectTest)
        ' In the first two cases the ID stays 7; in the third the test shows 1 after success and
        ' an empty ID after failure.
        Assert.Equal(idAfterSuccess, form.teRdFingerprintDeviceID.Text)
        form.teRdFingerprintIPAddress.Text = "127.0.15.2"
        Click(form.btRDFingerprintConnectTest)
        Assert.Equal(idAfterFailure, form.teRdFingerprintDeviceID.Text)
        Assert.Equal({"The connection test succeeded.", "The connection test failed."}, messages.ToArray())
    End Sub

    <Fact>
    Public Sub TestsTheConnectionOfAReadersIrisDevice()
        ' Set before Start so the iris test connects to the listener's port.
        iCAM70003SDKCLib.iCAM70003SDKC.ServerPort = Listening()
        form = DeviceScreen.Start("admin", "admin")
        SaveAnnex()
        DeviceScreen.Pick(form, "Annex_Reader.01")
        form.ceRdIrisDeviceEnable.Checked = True
        form.cbeRdIrisModel.Text = "iCAM7000 Series"
        form.teRdIrisSecurityID.Text = "1"
        form.teRdIrisUserID.Text = "admin"
        form.teRdIrisPassword.Text = "admin"

        form.teRdIrisIPAddress.Text = "127.0.15.1"
        Click(form.btRDIrisConnectTest)
        form.teRdIrisIPAddress.Text = "127.0.15.2"
        Click(form.btRDIrisConnectTest)
        Assert.Equal({"The connection test succeeded.", "The connection test failed."}, messages.ToArray())
    End Sub

    <Fact>
    Public Sub ManagesAreasAndFloorsFromEachTabAndReloadsTheLists()
        form = DeviceScreen.Start("admin", "admin")
        ' Each button opens the area or floor dialog; a new name is saved there and the dialog closed.
        Dim buttons As New Dictionary(Of String, Control) From {
            {"Area E", form.btEpAreaMngt}, {"Floor E", form.btEpFloorMngt}, {"Area D", form.btDrAreaMngt}, {"Floor D", form.btDrFloorMngt},
            {"Area I", form.btInAreaMngt}, {"Floor I", form.btInFloorMngt}, {"Area O", form.btOuAreaMngt}, {"Floor O", form.btOuFloorMngt}}
        ' Each button gets its own Timer, polling for the modal dialog its click opens. t.Stop on
        ' the first find keeps it from acting on a later dialog, and name is declared inside the
        ' loop so each handler keeps its own value.
        For Each pair As KeyValuePair(Of String, Control) In buttons
            Dim name As String = pair.Key
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.OfType(Of BasicInformation).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                   If dialog Is Nothing Then Return
                                   t.Stop()
                                   ' Controls are found by name through the dialog's whole control
                                   ' tree, since Find is called with searchAllChildren True.
                                   CType(dialog.Controls.Find("btInfoNew", True)(0), Button).PerformClick()
                                   dialog.Controls.Find("teInfoName", True)(0).Text = name
                                   CType(dialog.Controls.Find("btInfoSave", True)(0), Button).PerformClick()
                                   ' Closing the dialog ends its modal loop, so Click returns and
                                   ' the next button runs.
                                   dialog.Close()
                               End Sub
            t.Start()
            Click(pair.Value)
        Next

        Assert.Equal({"Area D", "Area E", "Area I", "Area O"}, Rows("SELECT AreaName FROM Data_Area ORDER BY AreaName"))
        Assert.Equal({"Floor D", "Floor E", "Floor I", "Floor O"}, Rows("SELECT Floor FROM Data_AreaFloor ORDER BY Floor"))
        ' Each tab's list has been reloaded: "None" first, then the areas in name order.
        For Each list As DevExpress.XtraEditors.ComboBoxEdit In {form.cbeEpArea, form.cbeDrArea, form.cbeInArea, form.cbeOuArea}
            Assert.Equal({"None", "Area D", "Area E", "Area I", "Area O"}, CType(list, ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        Next
        For Each list As DevExpress.XtraEditors.ComboBoxEdit In {form.cbeEpFloor, form.cbeDrFloor, form.cbeInFloor, form.cbeOuFloor}
            Assert.Equal({"None", "Floor D", "Floor E", "Floor I", "Floor O"}, CType(list, ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        Next
    End Sub
End Class
