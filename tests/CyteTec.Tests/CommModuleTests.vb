Imports CyteTec

' The comm module's jobs against the controller stand-in: queued commands sent and marked, events stored,
' discovery, the comm log and the CommunicationStatus window.
Public Class CommModuleTests
    Implements IClassFixture(Of CommModuleFixture)

    Private Const SENDER As String = "10.197.6.1"
    ''' <summary>
    ''' xUnit builds a new instance for every test, so this constructor reconnects before each one.
    ''' The high-port and discovery tests change the module's connection settings.
    ''' </summary>
    Private ReadOnly F As CommModuleFixture

    Public Sub New(ByVal fixture As CommModuleFixture)
        F = fixture
        F.Connect()
    End Sub

    Private Shared Sub Queue(ByVal strCommand As String, ByVal ParamArray strData As String())
        ' Pads the data to exactly five fields. For example, ("2") becomes {"2","","","",""}. More
        ' than five arguments would give Repeat a negative count and throw. Rows start with status
        ' SW.
        Dim d As String() = strData.Concat(Enumerable.Repeat("", 5 - strData.Length)).ToArray()
        CommunicationFunctions.InsertUploadDataToDevice("1", "1", SENDER, CommModuleFixture.IP, strCommand, d(0), d(1), d(2), d(3), d(4), "", "SW")
    End Sub

    Private Shared Function Status(ByVal strCommand As String) As String
        ' Joins the status and the result of the newest row for the command, for example "SC" and
        ' "OK0000" give "SCOK0000".
        Return CommModuleFixture.Value("SELECT PacketStatus + PacketResult FROM Comm_Send_Packet WHERE PacketCommand = '" & strCommand & "' ORDER BY PacketIDX DESC")
    End Function

    <Fact>
    Public Sub QueuedCardRegistrationReachesTheControllerAndIsMarkedByItsReply()
        Queue("IDR1", "P1", "12345678")
        ' One MakeSendData call sends every queued row and marks each row from the controller's
        ' reply.
        F.Form.MakeSendData()

        ' card 12345678 (F-padded to 10 bytes), PIN 1234, ID type 0, access group 3 then none (9999 = 0F27)
        Assert.StartsWith("IDR1 count=1 size=101 data=12345678FFFFFFFFFFFF1234FFFF00000300", F.Received("IDR1").Last())
        Assert.Equal("SCOK0000", Status("IDR1"))

        ' a card with no cardholder row: nothing goes out (not the card before it), and the row is marked
        Dim intSent As Integer = F.Received("IDR1").Length
        Queue("IDR1", "P1", "99999999")
        F.Form.MakeSendData()
        Assert.Equal(intSent, F.Received("IDR1").Length)
        Assert.Equal("SELE0000", Status("IDR1"))

        F.Control("reply NG0005")
        CommModuleFixture.WaitFor(Function() IO.File.ReadAllText("/tmp/controller-" & CommModuleFixture.NAME & "/controller.log").Contains("reply NG0005"))
        Queue("IDRB", "12345678")
        F.Form.MakeSendData()
        ' OK replies are restored so that later tests do not get NG.
        F.Control("reply OK0000")

        Assert.Equal("SENG0005", Status("IDRB"))
    End Sub

    <Fact>
    Public Sub ScheduleHolidayAccessGroupClockAndOutputAreBuiltFromTheDatabaseAndSent()
        ' The schedule is seeded with its detail row, its holiday and an access right that uses
        ' it, so TSD0, HOL0 and IAG0 all find the rows they need.
        CommModuleFixture.Seed("System_Timeschedule_Master", "TimescheduleID=5", "HolidayID_1=2")
        CommModuleFixture.Seed("System_Timeschedule_Detail", "TimescheduleID=5", "TimescheduleWeekID=2", "TimescheduleTime1S=0830", "TimescheduleTime1E=1730")
        CommModuleFixture.Seed("System_Holiday_Detail", "HolidayID=2", "HolidayDate=1225")
        CommModuleFixture.Seed("Data_AccessRight_Detail", "AccessRightID=3", "SystemWorkID=1", "DeviceID=1", "ReaderID=1", "TimescheduleID=5")
        Queue("TSD0", "5")
        Queue("HOL0", "2")
        Queue("IAG0", "3", "1")
        Queue("CTR4", "ServerTime")
        Queue("OPC0", "1", "1", "50", "0", "1")
        F.Form.MakeSendData()

        For Each strCommand As String In {"TSD0", "HOL0", "IAG0", "CTR4", "OPC0"}
            Assert.Equal("SCOK0000", Status(strCommand))
        Next
        ' 08:30-17:30 as 0,0,MM,HH,0,0,MM,HH; holiday 2 = 25 December; CTR4 = today
        Assert.Contains("00001E0800001E11", F.Received("TSD0").Last())
        ' 02 is the holiday ID, 0x19 and 0x0C are day 25 and month 12, and FFFF follows.
        Assert.Contains("data=02190CFFFF", F.Received("HOL0").Last())
        ' Day comes before month, each as two hex digits. For example, 9 March gives "0903".
        Assert.Contains("data=" & Today.Day.ToString("X2") & Today.Month.ToString("X2"), F.Received("CTR4").Last())
    End Sub

    <Fact>
    Public Sub ControllerSetUpCommandsAreBuiltFromTheDatabaseAndSent()
        CommModuleFixture.Seed("System_Device_Reader", "SystemWorkID=1", "DeviceID=1", "ReaderID=1", "ReaderName=Reader 1", "ReaderGlobalControllerID=1", "ReaderGlobalReaderID=1")
        CommModuleFixture.Seed("System_Device_Reader_Function", "SystemWorkID=1", "DeviceID=1", "ReaderID=1", "ReaderWiegandType=10: Standard 26bit (H10301)", "ReaderArmDisarmLevel=3", "ReaderArmDisarmDelayTime=20")
        CommModuleFixture.Seed("System_Device_Input", "SystemWorkID=1", "DeviceID=1", "InputID=1", "InputStatusType=0")
        CommModuleFixture.Seed("System_Device_Input_Exp", "SystemWorkID=1", "DeviceID=1", "ExpBoardType=0", "ExpBoardIndex=1", "InputID=1", "InputStatusType=0")
        CommModuleFixture.Seed("System_Device_Output", "SystemWorkID=1", "DeviceID=1", "OutputID=1")
        ' Each entry is a command followed by its data fields, which Queue pads to five. EBI0
        ' passes an empty third field.
        Dim commands As String()() = {New String() {"CTR0"}, New String() {"CTR1"}, New String() {"CTR3", "FF", "FF", "FF", "FF"}, New String() {"RDD0", "1"}, New String() {"RDD1", "1"},
                                      New String() {"RDD2", "1"}, New String() {"RDD3", "1"}, New String() {"RDD4", "1", "1", "1"}, New String() {"ITO0", "0", "1"},
                                      New String() {"IIO0", "1", "01", "0", "0", "1"}, New String() {"OPT0", "1"}, New String() {"IOD0", "0", "1", "1"}, New String() {"EBI0", "1", "0", "", "1", "9600"}}
        For Each c As String() In commands
            Queue(c(0), c.Skip(1).ToArray())
        Next
        F.Form.MakeSendData()

        For Each c As String() In commands
            ' Adding the command name to both sides makes a failing assertion say which command it
            ' was.
            Assert.Equal(c(0) & "SCOK0000", c(0) & Status(c(0)))
        Next
        ' CTR0: alive flag FE and the device's event overwrite flag; RDD3: reader 0, armed, level 3, delay 20
        Assert.EndsWith("data=FE01", F.Received("CTR0").Last())
        ' 00 is reader 0, 01 is armed, 03 is the level, 0x14 is the 20-unit delay, and 00 follows.
        Assert.Contains("data=0001031400", F.Received("RDD3").Last())

        ' an input with no row: nothing goes out (not the input before it), and the row is marked
        Dim intSent As Integer = F.Received("ITO0").Length + F.Received("IIO0").Length
        ' Input 9 has no seeded row for either command.
        Queue("ITO0", "0", "9")
        Queue("IIO0", "0", "", "0", "0", "9")
        F.Form.MakeSendData()
        Assert.Equal(intSent, F.Received("ITO0").Length + F.Received("IIO0").Length)
        Assert.Equal("SELE0000", Status("ITO0"))
        Assert.Equal("SELE0000", Status("IIO0"))
    End Sub

    <Fact>
    Public Sub ControllerEventsAreStoredAndFireAndRelationInputsLogged()
        ' The fire code is tied to InputID 1 and the relation code to InputID 2.
        CommModuleFixture.Seed("Fire_Alarm_Door_Group_Code", "FireAlarmCode=F1", "SystemWorkID=1", "DeviceID=1", "InputID=1", "InputStatusType=0")
        CommModuleFixture.Seed("Input_Relation_Output_Group_Code", "InputRelationOutputGroupCode=R1", "SystemWorkID=1", "DeviceID=1", "InputID=2", "InputStatusType=0")

        F.Control("card 12345678 0 0")
        ReceiveUntil("SELECT COUNT(*) FROM Log_Device_Normal WHERE LogRFID = '12345678'")
        ' Type, person ID, last name and company are joined into one value, so a single comparison
        ' checks that the cardholder was matched.
        Assert.Equal("0P1KimACME", CommModuleFixture.Value("SELECT LogType + LogPersonID + LogPersonLastName + LogCompanyName FROM Log_Device_Normal WHERE LogRFID = '12345678'"))
        Assert.Equal("1", CommModuleFixture.Value("SELECT COUNT(*) FROM Log_Device_Normal_View WHERE LogRFID = '12345678' AND LogReaderID = '1'"))

        ' input number 0 (InputID 1), mode 0, type 0, status 1: the fire input; number 1: the relation input
        F.Control("input 0 0 0 1")
        ReceiveUntil("SELECT COUNT(*) FROM Fire_Alarm_Relation_Device_Log WHERE FireAlarmCode = 'F1'")
        F.Control("input 1 0 0 1")
        ReceiveUntil("SELECT COUNT(*) FROM Input_Relation_Output_Device_Log WHERE InputRelationCode = 'R1'")
        ' Both input events are stored with LogType 1.
        Assert.Equal("2", CommModuleFixture.Value("SELECT COUNT(*) FROM Log_Device_Normal_View WHERE LogType = '1' AND LogInputID IN ('1', '2')"))
        ' The input events also leave a non-empty status on the device's row.
        Assert.NotEqual("", CommModuleFixture.Value("SELECT Log4Status FROM Comm_Device_Status WHERE DeviceID = '1'"))
    End Sub

    <Fact>
    Public Sub EventsAfterAnEventAmongQueuedCommandsAreStoredEachOnce()
        For i As Integer = 1 To 6
            Queue("HOL0", "2")
        Next
        ' Events already waiting are taken before the commands go out.
        F.Form.ReceiveEventData()
        ' a card event while the commands go out: it may be taken as a command's reply
        Dim during As Task = Task.Run(Sub()
                                          Threading.Thread.Sleep(250)
                                          F.Control("card 87654321 0 0")
                                      End Sub)
        F.Form.MakeSendData()
        during.Wait()

        ' Events sent after the mixed-up exchange must each be stored exactly once. Input 5 is
        ' stored as InputID 6.
        F.Control("card 11223344 0 0")
        ReceiveUntil("SELECT COUNT(*) FROM Log_Device_Normal WHERE LogRFID = '11223344'")
        F.Control("input 5 0 0 1")
        ReceiveUntil("SELECT COUNT(*) FROM Log_Device_Normal_View WHERE LogType = '1' AND LogInputID = '6'")
        Assert.Equal("1", CommModuleFixture.Value("SELECT COUNT(*) FROM Log_Device_Normal WHERE LogRFID = '11223344'"))
        Assert.Equal("1", CommModuleFixture.Value("SELECT COUNT(*) FROM Log_Device_Normal WHERE LogInputID = '6'"))
        ' The card sent during the exchange may be lost or stored, but never stored twice.
        Assert.InRange(CInt(CommModuleFixture.Value("SELECT COUNT(*) FROM Log_Device_Normal WHERE LogRFID = '87654321'")), 0, 1)
    End Sub

    <Fact>
    Public Sub FireAndRelationInputsOpenTheirOutputsThroughTheMainWindowsTimers()
        ' F7 ties input 7 to output 3 on hold. R8 ties input 8 to output 4, mode 2, with 5 on, 5
        ' off and 3 operations.
        CommModuleFixture.Seed("Fire_Alarm_Door_Group_Code", "FireAlarmCode=F7", "SystemWorkID=1", "DeviceID=1", "InputID=7", "InputStatusType=0")
        CommModuleFixture.Seed("Fire_Alarm_Door_Group_List", "FireAlarmCode=F7", "SystemWorkID=1", "DeviceID=1", "OutputID=3")
        CommModuleFixture.Seed("Input_Relation_Output_Group_Code", "InputRelationOutputGroupCode=R8", "SystemWorkID=1", "DeviceID=1", "InputID=8", "InputStatusType=0")
        CommModuleFixture.Seed("Input_Relation_Output_Group_List", "InputRelationOutputGroupCode=R8", "SystemWorkID=1", "DeviceID=1", "OutputID=4", "OutputMode=2", "OutputONTime=5", "OutputOFFTime=5", "OutputOperationCount=3")
        ' Inputs 6 and 7 count from 0, so they reach InputIDs 7 and 8.
        F.Control("input 6 0 0 1")
        ReceiveUntil("SELECT COUNT(*) FROM Fire_Alarm_Relation_Device_Log WHERE FireAlarmCode = 'F7'")
        F.Control("input 7 0 0 1")
        ReceiveUntil("SELECT COUNT(*) FROM Input_Relation_Output_Device_Log WHERE InputRelationCode = 'R8'")

        ' the main window's fire-unlock and input-relation timers queue the outputs, the module sends them
        Dim intSent As Integer = F.Received("OPC0").Length
        Dim window As New Global.DrameZa.DrameZa
        For Each strTick As String In {"tmrFireUnlock_Tick", "tmrInputRelationOP_Tick"}
            ' The private tick handlers are invoked through reflection with the window as sender.
            ' A misspelt name would make GetMethod return Nothing and Invoke fail.
            GetType(Global.DrameZa.DrameZa).GetMethod(strTick, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(window, {window, EventArgs.Empty})
        Next
        F.Form.MakeSendData()

        ' fire door: output 3 (index 2) on hold (65535); relation: output 4, mode 2, 0.5 s on and off, 3 times
        Assert.Equal({"OPC0 count=1 size=8 data=0201FFFF00000000", "OPC0 count=1 size=8 data=0302050005000300"}, F.Received("OPC0").Skip(intSent))
        ' Each log row is marked confirmed once its output has been queued.
        Assert.Equal("1", CommModuleFixture.Value("SELECT Confirmed FROM Fire_Alarm_Relation_Device_Log WHERE FireAlarmCode = 'F7'"))
        Assert.Equal("1", CommModuleFixture.Value("SELECT Confirmed FROM Input_Relation_Output_Device_Log WHERE InputRelationCode = 'R8'"))
    End Sub

    ''' <summary>
    ''' Events are read again on every try until the count query returns something other than "0".
    ''' </summary>
    Private Sub ReceiveUntil(ByVal strCountSql As String)
        CommModuleFixture.WaitFor(Function()
                                      F.Form.ReceiveEventData()
                                      Return CommModuleFixture.Value(strCountSql) <> "0"
                                  End Function)
    End Sub

    ' A controller of the test's own on this machine, on a port above 32767, that writes its OK reply in two parts.
    <Fact>
    Public Sub ReachesAControllerOnAHighPortWhoseReplyComesInTwoReads()
        ' Port 40000 is above the signed 16-bit range of 32767.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 40000)
        listener.Start()
        modAsyncClientSocket.gIP = "127.0.0.1"
        modAsyncClientSocket.gPort = "40000"
        Try
            ' The flag still holds the last test's connection until this one is made.
            modAsyncClientSocket.socketConnection = False
            modAsyncClientSocket.Connect(modAsyncClientSocket.gIP, modAsyncClientSocket.gPort)
            Using controller As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                controller.ReceiveTimeout = 10000
                CommModuleFixture.WaitFor(Function() modAsyncClientSocket.socketConnection)
                ' ParseCommon runs on another task because it blocks until the reply arrives.
                Dim result As Task(Of String) = Task.Run(Function() modParsePacket.ParseCommon("CTR6"))
                ' The bound of 30 gives 31 bytes. The loop is needed because a single Read may
                ' return fewer bytes than asked for.
                Dim command(30) As Byte
                Dim intRead As Integer = 0
                While intRead < command.Length
                    intRead += controller.GetStream().Read(command, intRead, command.Length - intRead)
                End While
                Dim reply As Byte() = {2, 31, 0, 4, 0, 1, 88, 52, 68, 67, 0, 0, 255, 255, 255, 255, 255, 255, 84, 83, 49, 67, 86, 69, 4, 0, 1, 0, 0, 0, 75, 79, 0, 1, 3}
                Threading.Thread.Sleep(300)
                ' The 35-byte reply is written as 20 bytes and then 15, with pauses between, so
                ' the parser has to join two reads.
                controller.GetStream().Write(reply, 0, 20)
                Threading.Thread.Sleep(300)
                controller.GetStream().Write(reply, 20, reply.Length - 20)
                Assert.Equal("OK0000", result.Result)
            End Using
        Finally
            ' The fixture's address and port 5000 are restored, and the connection is dropped so
            ' the next constructor connects afresh.
            modAsyncClientSocket.gIP = CommModuleFixture.IP
            modAsyncClientSocket.gPort = "5000"
            modAsyncClientSocket.Disconnect()
            listener.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub DiscoveryByUdpAndTcpUpdatesTheDevice()
        ' With the TCP port wrong, only the UDP search (GNI0 to port 1973) can fill the row.
        CommModuleFixture.Execute("UPDATE System_Device SET DeviceMAC = '', FirmwareVersion = ''")
        modAsyncClientSocket.gPort = "5001"
        modAsyncClientSocket.Disconnect()
        Try
            CommModuleFixture.WaitFor(Function()
                                          F.Form.CheckConnection()
                                          Return CommModuleFixture.Value("SELECT DeviceMAC FROM System_Device") = CommModuleFixture.MAC
                                      End Function)
            ' The firmware version is filled in from the same discovery.
            Assert.Equal("01040", CommModuleFixture.Value("SELECT FirmwareVersion FROM System_Device"))
        Finally
            modAsyncClientSocket.gPort = "5000"
        End Try

        ' Connected again, the module reads GNI0 over TCP.
        CommModuleFixture.Execute("UPDATE System_Device SET DeviceMAC = ''")
        ' Connect makes the module read GNI0 over TCP, which refills the cleared MAC.
        F.Connect()
        Assert.Equal(CommModuleFixture.MAC, CommModuleFixture.Value("SELECT DeviceMAC FROM System_Device"))
    End Sub

    <Fact>
    Public Sub CommunicationStatusFollowsQueuedRowsUntilSentAndTheCommLogIsWritten()
        ' rows of a sender of their own (a PC that queued them)
        CommunicationFunctions.InsertUploadDataToDevice("1", "1", "10.197.6.5", CommModuleFixture.IP, "CTR4", "ServerTime", "", "", "", "", "", "SW")
        CommunicationFunctions.InsertUploadDataToDevice("1", "1", "10.197.6.5", CommModuleFixture.IP, "OPC0", "2", "1", "50", "0", "1", "", "SW")
        ' The window lists only rows for this sender and communication type, which is why exactly
        ' two rows are expected.
        Dim frm As New CommunicationStatus With {.gSenderIPAddress = "10.197.6.5", .gCommunicationType = "DEVICE_CONTROL", .gCommunicationTypeName = "Device control"}
        frm.Show()
        Dim grid As DataGridView = CType(frm.Controls("grdStatus"), DataGridView)
        Assert.Equal(2, grid.Rows.Count)
        Assert.Equal("SW", grid.Rows(0).Cells("PacketStatus").Value.ToString)

        F.Form.MakeSendData()
        ' The progress label reads "2 / 2" once both rows have been sent, and then both statuses
        ' should be SC.
        CommModuleFixture.WaitFor(Function() frm.Controls("lbProgress").Text = "2 / 2")
        Assert.Equal({"SC", "SC"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("PacketStatus").Value.ToString).ToArray())
        frm.Close()

        ' The comm log is a file in the startup folder, named after today's date.
        Dim strLog As String = IO.File.ReadAllText(Application.StartupPath & "\" & Format(Today, "yyyy-MM-dd") & " CommLog.txt")
        Assert.Contains("1-1 " & CommModuleFixture.IP & ":5000   Socket Connected", strLog)
    End Sub

End Class
