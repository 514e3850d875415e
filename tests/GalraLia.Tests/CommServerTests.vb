' The UC fingerprint comm server's jobs, through the form as GalraLia.exe creates it, with terminals connected to
' its port. Every test binds TCP 9870, the port the code names: runs of the suite go under /tmp/suite.lock.
Public Class CommServerTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the form StartListening started so that Dispose can close it; it stays Nothing in a
    ''' test that never starts the server, and Dispose then closes nothing.
    ''' </summary>
    Private form As Global.GalraLia.GalraLia

    Public Sub New()
        ' Each test gets a fresh database with no rows of its own; the tests that need persons,
        ' senders or control rows call NewDatabase again with their inserts before they start the
        ' server.
        CommServer.NewDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the test class after each test, so the form is closed even when an
        ' assertion failed, and the port is free for the next test's server.
        If form IsNot Nothing Then CommServer.Close(form)
    End Sub

    Private Function StartListening() As Global.GalraLia.GalraLia
        ' The form is stored in the field before the wait, so that if the port is never bound,
        ' Dispose still closes the form that was started.
        form = CommServer.Start()
        ' Starting is asynchronous: WaitFor polls Listening until the port is bound, and the test
        ' fails here if it never is.
        Assert.True(WaitFor(AddressOf Listening))
        Return form
    End Function

    <Fact>
    Public Sub StartsTheServerAtTheFirstTickRefusesASecondStartAndStopsIt()
        StartListening()

        ' The server is already listening from StartListening, so this click is the second start
        ' the test name refers to.
        Click(form.btnServerStart)
        ' The message list holds exactly these two lines after the manual start, with the error
        ' code as the form logs it, and the next assertion shows that the port is still bound.
        Assert.Equal({"-->Server Start", "   + Server listening; Err=0x0101"}, Items(form.lbxMessage))
        Assert.True(Listening())

        Click(form.btnServerStop)
        Assert.Equal("   + Closed; Err=0x0000", Items(form.lbxMessage).Last())
        ' Binding a new listener to the same port succeeds only once the stopped server has
        ' released it; if the server still held it, Start would throw and the test would fail.
        Dim listener As New TcpListener(IPAddress.Any, Port)
        listener.Start()
        listener.Stop()
    End Sub

    <Fact>
    Public Sub ListsATerminalThatConnectsAndRemovesItWhenItGoes()
        StartListening()

        ' The terminal connects under ID 7, and the form then lists it with its address, fills the
        ' terminal ID box with its ID and logs the connection event.
        Using terminal As New Terminal(7)
            Assert.True(WaitFor(Function() Items(form.lbxTerminals).SequenceEqual({"Terminal : 7 : 127.0.0.1"})))
            Assert.Equal("7", form.txtTerminalID.Text)
            Assert.Contains("<-- Event Terminal Connected", Items(form.lbxConnMessage))
        End Using

        ' Leaving the Using disposes the terminal and drops its connection; removing it from the
        ' list happens later, so the test waits for it before checking the disconnect message.
        Assert.True(WaitFor(Function() form.lbxTerminals.Items.Count = 0))
        Assert.Contains("<-- Complete Terminal Disconnected", Items(form.lbxConnMessage))
    End Sub

    ' REG sends the person, UREG deletes one user, URGA all; an unconnected terminal gives SE with the error code, a
    ' person with no fingerprint row SE with the error, and the packets after it still go;
    ' the sender is started (RSTART becomes CSTART); the packet of a sender with no control row, though it follows a
    ' started sender's, waits, as a stopped sender's does.
    <Fact>
    Public Sub SendsTheQueuedCommandsOfAStartedSenderToTheirTerminals()
        CommServer.NewDatabase(
            "INSERT INTO Data_Person (PersonID, PersonLastName) VALUES (N'P1', N'Kim')",
            "INSERT INTO Data_Person_Fingerprint_UC (PersonID, IDRF, EnrollNo, Password, FingerprintUse, FingerprintTemplate) VALUES (N'P1', N'12345678', N'1001', N'4321', 1, N'UCFIR,400;1:AQID:BAUG')",
            "INSERT INTO Comm_Control_Fingerprint_UC (SenderIPAddress, CommCommand) VALUES (N'10.0.0.5', N'RSTART')",
            "INSERT INTO Comm_Control_Fingerprint_UC (SenderIPAddress, CommCommand) VALUES (N'10.0.0.6', N'CSTOP')")
        StartListening()
        Using terminal As New Terminal(7)
            ' The terminal must already be listed before packets are queued, or the packets for
            ' terminal 7 would find no connected terminal.
            Assert.True(WaitFor(Function() form.lbxTerminals.Items.Count = 1))
            ' Each string fills SenderIPAddress, TerminalID, PacketCommand, PacketData1 and
            ' PacketData2 in that order; every packet is queued with status SW, and the loop adds
            ' the status.
            For Each packet As String In {"N'10.0.0.5', N'7', N'REG', N'P1', N''", "N'10.0.0.5', N'7', N'REG', N'P9', N''", "N'10.0.0.5', N'7', N'UREG', N'P1', N'1001'", "N'10.0.0.5', N'8', N'REG', N'P1', N''",
                                          "N'10.0.0.5', N'7', N'URGA', N'', N''", "N'10.0.0.7', N'7', N'REG', N'P1', N''", "N'10.0.0.6', N'7', N'REG', N'P1', N''"}
                DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Comm_Send_Packet_Fingerprint_UC (SenderIPAddress, TerminalID, PacketCommand, PacketData1, PacketData2, PacketStatus) VALUES (" & packet & ", N'SW')")
            Next

            Assert.True(WaitFor(Function() Rows("SELECT PacketIDX FROM Comm_Send_Packet_Fingerprint_UC WHERE PacketStatus = 'SW'").Length = 2, 20))
            ' Traced in queue order: P9 has no fingerprint row and ends in SE with the exception
            ' text; terminal 8 is not connected and ends in SE with an error code; the UREG and
            ' URGA after those failures still succeed.
            Assert.Equal({"REG|SC|OK", "REG|SE|Input string was not in a correct format.", "UREG|SC|OK", "REG|SE|0201", "URGA|SC|OK", "REG|SW|", "REG|SW|"},
                         Rows("SELECT PacketCommand, PacketStatus, PacketResult FROM Comm_Send_Packet_Fingerprint_UC ORDER BY PacketIDX"))
            ' The started sender's RSTART has been rewritten to CSTART, the stopped sender's row
            ' is untouched, and no row was added for 10.0.0.7.
            Assert.Equal({"10.0.0.5|CSTART", "10.0.0.6|CSTOP"}, Rows("SELECT SenderIPAddress, CommCommand FROM Comm_Control_Fingerprint_UC ORDER BY SenderIPAddress"))
            ' Only three commands reach the terminal: the two failed REGs send nothing, and
            ' neither do the packets still waiting.
            Assert.True(WaitFor(Function() terminal.Lines.Length = 3))
            ' ADDUSER takes its id from EnrollNo, its name from Data_Person, card from IDRF and
            ' password from the fingerprint row; with the template UCFIR,400;1:… the fingers field
            ' reads 1:400.
            Assert.Equal({"ADDUSER id=1001;name=Kim;admin=0;auth=010110;card=12345678;password=4321;fingers=1:400", "DELETEUSER 1001", "DELETEALLUSER"}, terminal.Lines)
        End Using
    End Sub

    ' A person without fingerprint use, queued after one with fingers, gets none of them.
    <Fact>
    Public Sub SendsNoFingersForAPersonWithoutFingerprintUse()
        ' P101 uses fingerprints and has two fingers, 1 and 6; P200 has FingerprintUse 0, an empty
        ' template and, like P101, no Data_Person row.
        CommServer.NewDatabase(
            "INSERT INTO Data_Person_Fingerprint_UC (PersonID, IDRF, EnrollNo, Password, FingerprintUse, FingerprintTemplate) VALUES (N'P101', N'1', N'101', N'1', 1, N'UCFIR,400;1:AQID:BAUG;6:AQID:BAUG')",
            "INSERT INTO Data_Person_Fingerprint_UC (PersonID, IDRF, EnrollNo, Password, FingerprintUse, FingerprintTemplate) VALUES (N'P200', N'2', N'202', N'2', 0, N'')",
            "INSERT INTO Comm_Control_Fingerprint_UC (SenderIPAddress, CommCommand) VALUES (N'10.0.0.5', N'RSTART')")
        StartListening()
        Using terminal As New Terminal(12)
            Assert.True(WaitFor(Function() form.lbxTerminals.Items.Count = 1))
            For Each person As String In {"P101", "P200"}
                DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Comm_Send_Packet_Fingerprint_UC (SenderIPAddress, TerminalID, PacketCommand, PacketData1, PacketStatus) VALUES (N'10.0.0.5', N'12', N'REG', N'" & person & "', N'SW')")
            Next

            ' Both REG packets target terminal 12, the one that connected, so both persons arrive
            ' as ADDUSER lines in the order they were queued.
            Assert.True(WaitFor(Function() terminal.Lines.Length = 2, 20))
            ' Neither person has a Data_Person row, so name is empty; P101's fingers read
            ' 1:400,6:400 and its auth is 010110, while P200 gets auth 000110 and no fingers, none
            ' carried over from P101.
            Assert.Equal({"ADDUSER id=101;name=;admin=0;auth=010110;card=1;password=1;fingers=1:400,6:400",
                          "ADDUSER id=202;name=;admin=0;auth=000110;card=2;password=2;fingers="}, terminal.Lines)
        End Using
    End Sub

    <Fact>
    Public Sub ManagesATerminalsUsersByHand()
        StartListening()
        Using terminal As New Terminal(7)
            ' The manual buttons act on the terminal named in the ID box, so the test waits until
            ' the connection has filled it with 7.
            Assert.True(WaitFor(Function() form.txtTerminalID.Text = "7"))

            ' OK before any Add User sends the user as typed.
            form.txtUserID.Text = "2000"
            ' With no Add User first, OK sends ADDUSER with only the typed ID: name, card,
            ' password and fingers are empty and auth is 010011 (the first expected line below),
            ' and OK then disables itself.
            Click(form.btnOk)
            Assert.True(WaitFor(Function() terminal.Lines.Length = 1))
            Assert.False(form.btnOk.Enabled)
            ' A tab other than the first is selected so that Cancel's return to tab 0 can be seen.
            form.tcgCommServer.SelectedTabPageIndex = 1

            ' Cancel ends the input and sends nothing.
            Click(form.btnAddUser)
            Assert.True(form.btnOk.Enabled)
            Click(form.btnCancel)
            Assert.False(form.btnOk.Enabled)
            Assert.Equal(0, form.tcgCommServer.SelectedTabPageIndex)

            ' A user with card, password and the finger the terminal scanned.
            terminal.Send("FINGER 1 AQID BAUG")
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Finger Image Data")))
            Click(form.btnAddUser)
            Click(form.btnEnrollFromTerminal)
            Assert.StartsWith("Template Length: ", form.meFingerprintTemplate.Text)
            form.txtUserID.Text = "2001"
            form.txtName.Text = "Lee"
            form.txtRFID.Text = "555"
            form.chkPassword.Checked = True
            form.txtPassword.Text = "9999"
            ' Compared with the bare user, checking Password turns auth from 010011 into 010111,
            ' and the card, password and scanned finger 1 are sent with the user.
            Click(form.btnOk)
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Add User")))
            Assert.False(form.btnOk.Enabled)
            Assert.Equal({"ADDUSER id=2000;name=;admin=0;auth=010011;card=;password=;fingers=", "ADDUSER id=2001;name=Lee;admin=0;auth=010111;card=555;password=9999;fingers=1:400"}, terminal.Lines)

            ' The list is cleared so that the count line checked next can only come from this
            ' click.
            form.lbxMessage.Items.Clear()
            Click(form.btnGetUserCount)
            ' The terminal now holds the two users that OK added, and neither of them is an admin.
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("   + Admin, User: 0, 2")))
            Click(form.btnGetUserInfo)
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Get User Info List")))
            Click(form.btnGetUserData)
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Get User Data")))
            ' Get User Data reads user 2001, still in the ID box, back from the terminal: its card
            ' 555 and one finger.
            Assert.Contains("   + RFID: 555", Items(form.lbxMessage))
            Assert.Contains("   + Total Finger Count: 1", Items(form.lbxMessage))

            ' Delete without a user ID does nothing; with one, the user goes; then all.
            form.txtUserID.Text = ""
            ' The message count is taken so that an empty ID can be shown to log nothing at all.
            Dim count As Integer = form.lbxMessage.Items.Count
            Click(form.btnDeleteUser)
            Assert.Equal(count, form.lbxMessage.Items.Count)
            form.txtUserID.Text = "2001"
            Click(form.btnDeleteUser)
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Delete User")))
            Click(form.btnDeleteAllUser)
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Delete All User")))
            ' The two ADDUSER lines from earlier come first, so only the lines after them are the
            ' deletes.
            Assert.True(WaitFor(Function() terminal.Lines.Length = 4))
            Assert.Equal({"DELETEUSER 2001", "DELETEALLUSER"}, terminal.Lines.Skip(2))
        End Using
    End Sub

    ' A terminal's one-to-one verification (its event handler, called as the SDK raises it) is matched against the
    ' finger enrolled from the terminal: another finger is refused each time it is given, the enrolled one let in.
    <Fact>
    Public Sub VerifiesEachFingerOneToOneAgainstTheEnrolledFinger()
        StartListening()
        Using terminal As New Terminal(7)
            Assert.True(WaitFor(Function() form.txtTerminalID.Text = "7"))
            terminal.Send("FINGER 1 AQID BAUG")
            Assert.True(WaitFor(Function() Items(form.lbxMessage).Contains("<-- Event Finger Image Data")))
            Click(form.btnAddUser)
            Click(form.btnEnrollFromTerminal)
            Assert.StartsWith("Template Length: ", form.meFingerprintTemplate.Text)

            ' The handler is private, so reflection reaches it; it is called directly, as the SDK
            ' would call it, with terminal 7, user 2001 and the finger data as the last argument.
            Dim verify As Reflection.MethodInfo = GetType(Global.GalraLia.GalraLia).GetMethod("ucsAPI_EventVerifyFinger1to1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' The same wrong finger is given twice to show that the refusal does not depend on an
            ' earlier attempt; the last array is the one the test expects to match the finger
            ' enrolled above.
            For Each finger As Byte() In {New Byte() {9, 9, 9}, New Byte() {9, 9, 9}, New Byte() {1, 2, 3}}
                verify.Invoke(form, New Object() {7, 2001, 1, 5, 0, finger})
            Next

            Assert.True(WaitFor(Function() terminal.Lines.Length = 3))
            ' Each verification answers the terminal with one line; its fourth ";"-separated field
            ' is the access result: refused, refused, then granted.
            Assert.Equal({"access=0", "access=0", "access=1"}, terminal.Lines.Select(Function(l) l.Split(";"c)(3)))
        End Using
    End Sub

    <Fact>
    Public Sub HidesToTheTrayOnExitAndShowsAgainFromTheIcon()
        StartListening()

        ' Exit only hides the form: it is not disposed, the tray icon shows, and the server goes
        ' on listening.
        Click(form.lkExit)
        Assert.False(form.Visible)
        Assert.False(form.IsDisposed)
        Assert.True(form.NotifyIcon.Visible)
        Assert.True(Listening())

        ' NotifyIcon.OnClick is protected; invoking it raises the icon's Click as a user's click
        ' would, and the form shows again.
        GetType(NotifyIcon).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.NotifyIcon, {EventArgs.Empty})
        Assert.True(form.Visible)
    End Sub

End Class
