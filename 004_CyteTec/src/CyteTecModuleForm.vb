Imports System.Data.OleDb
Imports CyteTecon

''' <summary>
''' The comm module: one process serves one controller, started by CommunicationFunctions with five
''' positional arguments: IP, port, SystemWorkID, DeviceID, device type. Every tmrPacket tick (1000 ms) it
''' keeps the TCP connection up, sends the Comm_Send_Packet rows queued for its controller with status 'SW'
''' (checkPacketCommand writes 'SC' or 'SE' back), stores the events the controller sends and keeps the
''' controller's Comm_Device_Status row current.
''' </summary>
Public Class CyteTecModuleForm
    ' define custom memebers
    ''' <summary>
    ''' Ticks since the last connection attempt; a lost controller is looked for again every 10 ticks.
    ''' </summary>
    Dim intRetryCount As Integer
    Dim blnConnected As Boolean
    ''' <summary>
    ''' A read for the controller's events is pending.
    ''' </summary>
    Dim blnReceiving As Boolean

    Private Sub CyteTecModuleForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        UpdateCommDeviceStatus("0", "0", "0")
        Disconnect()
        ' Disonnect Database
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Setup.xml supplies the database, so it loads before the connection is opened. All five arguments
    ''' are required; a missing index throws before the timer is ever enabled.
    ''' </summary>
    Private Sub CyteTecModuleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' load xml information
        Common.LoadSetupXml()

        ' connect to database
        DatabaseHelper.ConnectDatabase()

        ' check COMMAND Parameters from CommunicationFunctions
        gIP = My.Application.CommandLineArgs(0)
        gPort = My.Application.CommandLineArgs(1)
        gSystemWorkID = My.Application.CommandLineArgs(2)
        gDeviceID = My.Application.CommandLineArgs(3)
        gDeviceType = My.Application.CommandLineArgs(4)

        ' title
        lbTitle.Text = "Communication Module: " & gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort

        StartCommunication()

        ' start timer to check packtes to send
        tmrPacket.Enabled = True
    End Sub

    Friend Sub StartCommunication()
        SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, "Communication Module Start")
        UpdateCommDeviceStatus("0", "0", "1")
        Connect(gIP, gPort)
    End Sub

    ''' <summary>
    ''' The timer is stopped while a pass runs, since sending a command waits for the controller's reply.
    ''' </summary>
    Private Sub tmrPacket_Tick(sender As Object, e As EventArgs) Handles tmrPacket.Tick
        tmrPacket.Stop()
        CheckConnection()
        If socketConnection Then
            ReceiveEventData()
            MakeSendData()
        End If
        tmrPacket.Start()
    End Sub

    ''' <summary>
    ''' A new connection reads the controller's network information (TCP GNI0). Without one, the
    ''' controller is looked for by UDP and connected again.
    ''' </summary>
    Friend Sub CheckConnection()
        If socketConnection Then
            If Not blnConnected Then
                blnConnected = True
                blnReceiving = False
                UpdateCommDeviceStatus("1", "1", "1")
                ParseDeviceInfo()
            End If
        Else
            If blnConnected Then
                blnConnected = False
                UpdateCommDeviceStatus("0", "0", "1")
            End If
            If intRetryCount Mod 10 = 0 Then
                ' The UDP port 1973 is taken while another program (or an earlier search) listens on it.
                Try
                    getUDPDeviceInfo()
                Catch ex As Exception
                    SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.Message)
                End Try
                Connect(gIP, gPort)
            End If
            intRetryCount += 1
        End If
    End Sub

    ''' <summary>
    ''' Sends every row queued for this controller, oldest first. Each row's status is written by
    ''' SaveReturnMessage; an unknown command writes none, so its row stays 'SW'.
    ''' </summary>
    Friend Sub MakeSendData()
        Dim dtSend As New DataTable

        ' A row queued by the controller's IP for no device ("000": the quick setup's clock of a new controller)
        ' is taken as this controller's.
        Dim cmd As New OleDbCommand("UPDATE Comm_Send_Packet SET SystemWorkID = ?, DeviceID = ? WHERE DestIPAddress = ? AND DeviceID = N'000' AND PacketStatus = N'SW'", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SystemWorkID", gSystemWorkID)
        cmd.Parameters.AddWithValue("@DeviceID", gDeviceID)
        cmd.Parameters.AddWithValue("@DestIPAddress", gIP)
        ExecuteCommand(cmd)

        Try
            Dim da As New OleDbDataAdapter("SELECT * FROM Comm_Send_Packet WHERE SystemWorkID = ? AND DeviceID = ? AND PacketStatus = N'SW' ORDER BY PacketIDX", DatabaseHelper.gDatabaseConnection)
            da.SelectCommand.Parameters.AddWithValue("@SystemWorkID", gSystemWorkID)
            da.SelectCommand.Parameters.AddWithValue("@DeviceID", gDeviceID)
            da.Fill(dtSend)
        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.Message)
        End Try
        If dtSend.Rows.Count = 0 Then Exit Sub

        UpdateCommDeviceStatus("1", "P", "1")
        For Each drSend As DataRow In dtSend.Rows
            ' A row whose data the builder cannot convert is logged and left 'SW'.
            Try
                checkPacketCommand(gIP, Trim(drSend("SystemWorkID").ToString), Trim(drSend("DeviceID").ToString), Trim(drSend("PacketCommand").ToString), _
                                   Trim(drSend("PacketData1").ToString), Trim(drSend("PacketData2").ToString), Trim(drSend("PacketData3").ToString), _
                                   Trim(drSend("PacketData4").ToString), Trim(drSend("PacketData5").ToString))
            Catch ex As Exception
                SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, drSend("PacketCommand").ToString & " " & ex.Message)
            End Try
        Next
        UpdateCommDeviceStatus("1", "1", "1")

        ' The read left waiting for events took the first reply, and an event among the commands may have been
        ' taken for a reply: the read for events starts again (Receive starts none while one still waits).
        blnReceiving = False
        ReceiveEventData()
    End Sub

    ''' <summary>
    ''' Hands a frame the controller sent to the parser for its device type, and starts the next read.
    ''' </summary>
    Friend Sub ReceiveEventData()
        If blnReceiving AndAlso receiveDone.WaitOne(0) Then
            blnReceiving = False
            Dim byteData As Byte() = byteResponse
            If gDeviceType = "CD8X" Then
                ParsingPacketForNewType(byteData)
            Else
                ParsingPacket(byteData)
            End If
        End If

        If Not blnReceiving AndAlso socketConnection Then
            receiveDone.Reset()
            byteResponse = New Byte() {}
            Receive(client)
            blnReceiving = True
        End If
    End Sub

    ''' <summary>
    ''' Stores one decoded event (the 32 slots of ParsingPacket / ParsingPacketForNewType): the controller's
    ''' status into Comm_Device_Status, and, for card, input and system events, a row into Log_Device_Normal
    ''' (reports, time and attendance) and Log_Device_Normal_View (monitors). An active input runs the
    ''' fire-alarm and input-relation checks; a system event with status 0 or 1 the system fire alarm.
    ''' </summary>
    Public Sub InsertTrancationData(ByVal strTranData() As String)
        Dim cmd As New OleDbCommand("UPDATE Comm_Device_Status SET Log4Status = ?, Log2Status = ?, LogOutputStatus = ?, LogArmStatus = ?," & _
                                    " LogExp4Status1 = ?, LogExp2Status1 = ?, LogExp4Status2 = ?, LogExp2Status2 = ?, LogExp4Status3 = ?, LogExp2Status3 = ?, LogExp4Status4 = ?, LogExp2Status4 = ?," & _
                                    " LogExpAEInput4Status1 = ?, LogExpAEInput2Status1 = ?, LogExpAEInput4Status2 = ?, LogExpAEInput2Status2 = ?," & _
                                    " LogExpREOutputStatus1 = ?, LogExpREInput2Status1 = ?, LogExpREOutputStatus2 = ?, LogExpREInput2Status2 = ?" & _
                                    " WHERE SystemWorkID = ? AND DeviceID = ?", DatabaseHelper.gDatabaseConnection)
        ' Boards 1 to 4 (slots 16-31) are the input boards 1 and 2, then the relay boards 1 and 2.
        For Each i As Integer In New Integer() {12, 13, 14, 15, 18, 19, 22, 23, 26, 27, 30, 31, 18, 19, 22, 23, 26, 27, 30, 31}
            cmd.Parameters.AddWithValue("@Status" & cmd.Parameters.Count, strTranData(i))
        Next
        cmd.Parameters.AddWithValue("@SystemWorkID", gSystemWorkID)
        cmd.Parameters.AddWithValue("@DeviceID", gDeviceID)
        ExecuteCommand(cmd)

        ' A status report carries no event.
        If strTranData(0) <> "0" And strTranData(0) <> "1" And strTranData(0) <> "3" Then Exit Sub

        ' Readers and inputs are numbered from 0 on the wire and from 1 in the database.
        Dim strReaderID As String = "", strInputMode As String = "", strInputID As String = ""
        Dim strReaderName As String = "", strDoorName As String = "", strInputName As String = ""
        Dim strArea As String = "", strFloor As String = ""
        Dim strPersonID As String = "", strLastName As String = "", strCompany As String = "", strDepartment As String = "", strTitle As String = ""
        Dim dr As DataRow

        If strTranData(0) = "0" Then
            strReaderID = CStr(CInt(strTranData(7)) + 1)
            dr = GetDataRow("SELECT ReaderName FROM System_Device_Reader WHERE SystemWorkID = ? AND DeviceID = ? AND ReaderID = ?", gSystemWorkID, gDeviceID, strReaderID)
            If dr IsNot Nothing Then strReaderName = dr(0).ToString
            dr = GetDataRow("SELECT DoorName, DoorLocationArea, DoorLocationFloor FROM System_Device_Door WHERE SystemWorkID = ? AND DeviceID = ? AND (DoorEntryReader = ? OR DoorExitReader = ?)", gSystemWorkID, gDeviceID, strReaderID, strReaderID)
            If dr IsNot Nothing Then
                strDoorName = dr(0).ToString : strArea = dr(1).ToString : strFloor = dr(2).ToString
            End If
            dr = GetDataRow("SELECT Data_Person.PersonID, PersonLastName, CompanyName, DepartmentName, TitleName FROM Data_Person_Cardholder INNER JOIN Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID WHERE IDRF = ?", strTranData(3))
            If dr IsNot Nothing Then
                strPersonID = dr(0).ToString : strLastName = dr(1).ToString : strCompany = dr(2).ToString : strDepartment = dr(3).ToString : strTitle = dr(4).ToString
            End If
        ElseIf strTranData(0) = "1" Then
            strInputMode = strTranData(9)
            strInputID = CStr(CInt(strTranData(10)) + 1)
            dr = GetDataRow("SELECT InputName, InputLocationArea, InputLocationFloor FROM System_Device_Input WHERE SystemWorkID = ? AND DeviceID = ? AND InputStatusType = ? AND InputID = ?", gSystemWorkID, gDeviceID, strInputMode, strInputID)
            If dr IsNot Nothing Then
                strInputName = dr(0).ToString : strArea = dr(1).ToString : strFloor = dr(2).ToString
            End If
        End If

        Dim strDeviceName As String = ""
        dr = GetDataRow("SELECT DeviceName FROM System_Device WHERE SystemWorkID = ? AND DeviceID = ?", gSystemWorkID, gDeviceID)
        If dr IsNot Nothing Then strDeviceName = dr(0).ToString

        Dim strStatusName As String = CStr(Choose(CInt(strTranData(0)) + 1, "Card", "Input", "Output", "System")) & " " & strTranData(1)
        Dim strColumns() As String = {"LogDate", "LogTime", "LogType", "LogStatus", "LogStatusName", "LogSystemWorkID", "LogDeviceID", "LogDeviceName", _
                                      "LogReaderID", "LogReaderName", "LogDoorName", "LogInputMode", "LogInputID", "LogInputName", "LogLocationArea", "LogLocationFloor", _
                                      "LogRFID", "LogIDType", "LogAuthType", "LogIDCredit", "LogPersonID", "LogPersonLastName", "LogCompanyName", "LogDepartmentName", "LogTitleName", _
                                      "Log4Status", "Log2Status", "LogOutputStatus", "LogArmStatus", "LastUpdateDateTime"}
        Dim strValues() As String = {Mid(strTranData(2), 1, 8), Mid(strTranData(2), 9, 6), strTranData(0), strTranData(1), strStatusName, gSystemWorkID, gDeviceID, strDeviceName, _
                                     strReaderID, strReaderName, strDoorName, strInputMode, strInputID, strInputName, strArea, strFloor, _
                                     strTranData(3), strTranData(5), strTranData(6), strTranData(8), strPersonID, strLastName, strCompany, strDepartment, strTitle, _
                                     strTranData(12), strTranData(13), strTranData(14), strTranData(15), Format(Now, "yyyyMMddHHmmss")}

        For Each strTable As String In New String() {"Log_Device_Normal", "Log_Device_Normal_View"}
            cmd = New OleDbCommand("INSERT INTO " & strTable & " (" & String.Join(", ", strColumns) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", strColumns.Length)) & ")", DatabaseHelper.gDatabaseConnection)
            For i As Integer = 0 To strColumns.Length - 1
                cmd.Parameters.AddWithValue("@" & strColumns(i), strValues(i))
            Next
            ExecuteCommand(cmd)
        Next

        If strTranData(0) = "1" And strTranData(1) = "1" Then
            CheckFireDoorOpen(gSystemWorkID, gDeviceID, strInputID, strInputMode)
            CheckInputRelationOutputOP(gSystemWorkID, gDeviceID, strInputID, strInputMode)
        ElseIf strTranData(0) = "3" And (strTranData(1) = "0" Or strTranData(1) = "1") Then
            CheckSystemFireDoorOpen()
        End If
    End Sub

    ''' <summary>
    ''' Connection: "1" connected; communication: "1" active, "P" sending; activated: "1" while this module runs.
    ''' </summary>
    Private Sub UpdateCommDeviceStatus(ByVal strConnectionStatus As String, ByVal strCommunicationStatus As String, ByVal strCommActivated As String)
        Dim cmd As New OleDbCommand("UPDATE Comm_Device_Status SET ConnectionStatus = ?, CommunicationStatus = ?, CommActivated = ? WHERE SystemWorkID = ? AND DeviceID = ?", DatabaseHelper.gDatabaseConnection)
        cmd.Parameters.AddWithValue("@ConnectionStatus", strConnectionStatus)
        cmd.Parameters.AddWithValue("@CommunicationStatus", strCommunicationStatus)
        cmd.Parameters.AddWithValue("@CommActivated", strCommActivated)
        cmd.Parameters.AddWithValue("@SystemWorkID", gSystemWorkID)
        cmd.Parameters.AddWithValue("@DeviceID", gDeviceID)
        ExecuteCommand(cmd)
    End Sub

    ''' <summary>
    ''' The first row of a query, or Nothing.
    ''' </summary>
    Private Function GetDataRow(ByVal strSql As String, ByVal ParamArray strValues() As String) As DataRow
        Dim dt As New DataTable
        Try
            Dim da As New OleDbDataAdapter(strSql, DatabaseHelper.gDatabaseConnection)
            For Each strValue As String In strValues
                da.SelectCommand.Parameters.AddWithValue("@p" & da.SelectCommand.Parameters.Count, strValue)
            Next
            da.Fill(dt)
        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.Message)
        End Try
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    Private Sub ExecuteCommand(ByVal cmd As OleDbCommand)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.Message)
        End Try
    End Sub

End Class
