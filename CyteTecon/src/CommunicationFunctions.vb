''' <summary>
''' Starts, ends and feeds the comm modules: CyteTec.exe, one process for each controller in System_Device
''' (arguments: IP, port, SystemWorkID, DeviceID, device type), and GalviVo.exe, one for each biometric reader
''' (arguments: model, device ID, IP, port). The work goes to them as rows of Comm_Send_Packet.
''' </summary>
Public Module CommunicationFunctions

    Private Const COMM_MODULE As String = "CyteTec"
    Private Const COMM_BIOMETRICS_MODULE As String = "GalviVo"

    Public Sub KillCommModule()
        KillProcess(COMM_MODULE)
    End Sub

    Public Sub KillCommBioMetricsModule()
        KillProcess(COMM_BIOMETRICS_MODULE)
    End Sub

    Public Sub DeleteCommDeviceStatus()
        cmdExcuteNonQuery("DELETE FROM Comm_Device_Status")
    End Sub

    ''' <summary>
    ''' Gives every controller its Comm_Device_Status row (not connected yet) and starts its comm module.
    ''' </summary>
    Public Sub GetDeviceInformation()
        Dim dt As DataTable = cmdGetDataTable("SELECT SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType FROM System_Device ORDER BY SystemWorkID, DeviceID")

        For Each row As DataRow In dt.Rows
            InsertCommDeviceStatus(row, "0")
            StartCommModule(row)
        Next
    End Sub

    Private Sub InsertCommDeviceStatus(ByVal row As DataRow, ByVal strCommActivated As String)
        Dim cmd As New OleDbCommand("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceType, ConnectionStatus, CommunicationStatus, CommActivated)" & _
                                    " VALUES (?, ?, ?, ?, ?, N'0', N'0', ?)", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SystemWorkID", row("SystemWorkID").ToString)
        cmd.Parameters.AddWithValue("@DeviceID", row("DeviceID").ToString)
        cmd.Parameters.AddWithValue("@DeviceName", row("DeviceName").ToString)
        cmd.Parameters.AddWithValue("@DeviceIP", row("DeviceIP").ToString)
        cmd.Parameters.AddWithValue("@DeviceType", row("DeviceType").ToString)
        cmd.Parameters.AddWithValue("@CommActivated", strCommActivated)
        ExecuteCommand(cmd)
    End Sub

    ''' <summary>
    ''' Starts the biometric comm module for every enabled fingerprint and iris reader.
    ''' </summary>
    Public Sub GetBioMetricsDeviceInformation()
        Dim dt As DataTable

        dt = cmdGetDataTable("SELECT FingerprintModel, FingerprintDeviceID, FingerprintIP, FingerprintPort FROM System_Device_Reader_Fingerprint WHERE ReaderEnable = N'1'")
        For Each row As DataRow In dt.Rows
            StartProcess(COMM_BIOMETRICS_MODULE, row(0).ToString.Trim, row(1).ToString.Trim, row(2).ToString.Trim, row(3).ToString.Trim)
        Next

        dt = cmdGetDataTable("SELECT IrisModel, ReaderID, IrisIP FROM System_Device_Reader_Iris WHERE ReaderEnable = N'1'")
        For Each row As DataRow In dt.Rows
            StartProcess(COMM_BIOMETRICS_MODULE, row(0).ToString.Trim, row(1).ToString.Trim, row(2).ToString.Trim, "")
        Next
    End Sub

    ''' <summary>
    ''' "RSTART": makes sure the comm module of the controller runs (started when its status row shows no
    ''' active module), before rows are queued for it. The row is marked active before the module starts (and
    ''' made for a controller added since the main window started), so that the next call starts no other.
    ''' </summary>
    Public Sub CommunicationModuleControl(ByVal strSenderIP As String, ByVal strDeviceIP As String, ByVal strControl As String, ByVal strSystemWorkID As String, ByVal strDeviceID As String)
        If strControl <> "RSTART" Then Exit Sub

        Dim cmd As New OleDbCommand("SELECT CommActivated FROM Comm_Device_Status WHERE SystemWorkID = ? AND DeviceID = ?", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SystemWorkID", strSystemWorkID)
        cmd.Parameters.AddWithValue("@DeviceID", strDeviceID)
        Dim obj As Object = Nothing
        Try
            obj = cmd.ExecuteScalar()
        Catch ex As Exception
            Console.Error.WriteLine("CommunicationModuleControl: " & ex.Message)
        End Try
        If obj IsNot Nothing AndAlso obj.ToString = "1" Then Exit Sub

        Dim dt As New DataTable
        Try
            Dim da As New OleDbDataAdapter("SELECT SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType FROM System_Device WHERE SystemWorkID = ? AND DeviceID = ?", gDatabaseConnection)
            da.SelectCommand.Parameters.AddWithValue("@SystemWorkID", strSystemWorkID)
            da.SelectCommand.Parameters.AddWithValue("@DeviceID", strDeviceID)
            da.Fill(dt)
        Catch ex As Exception
            Console.Error.WriteLine("CommunicationModuleControl: " & ex.Message)
        End Try
        For Each row As DataRow In dt.Rows
            If obj Is Nothing Then
                InsertCommDeviceStatus(row, "1")
            Else
                cmd = New OleDbCommand("UPDATE Comm_Device_Status SET CommActivated = N'1' WHERE SystemWorkID = ? AND DeviceID = ?", gDatabaseConnection)
                cmd.Parameters.AddWithValue("@SystemWorkID", strSystemWorkID)
                cmd.Parameters.AddWithValue("@DeviceID", strDeviceID)
                ExecuteCommand(cmd)
            End If
            StartCommModule(row)
        Next
    End Sub

    ''' <summary>
    ''' Queues one command for a device: a Comm_Send_Packet row with its data, result and status ("SW" = to send).
    ''' </summary>
    Public Sub InsertUploadDataToDevice(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strSenderIP As String, ByVal strDestIP As String, _
                                        ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                        ByVal strData4 As String, ByVal strData5 As String, ByVal strResult As String, ByVal strStatus As String)
        Dim cmd As New OleDbCommand("INSERT INTO Comm_Send_Packet (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand, PacketData1, PacketData2, PacketData3, PacketData4, PacketData5, PacketStatus, PacketResult)" & _
                                    " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SenderIPAddress", strSenderIP)
        cmd.Parameters.AddWithValue("@DestIPAddress", strDestIP)
        cmd.Parameters.AddWithValue("@SystemWorkID", strSystemWorkID)
        cmd.Parameters.AddWithValue("@DeviceID", strDeviceID)
        cmd.Parameters.AddWithValue("@PacketCommand", strCommand)
        cmd.Parameters.AddWithValue("@PacketData1", strData1)
        cmd.Parameters.AddWithValue("@PacketData2", strData2)
        cmd.Parameters.AddWithValue("@PacketData3", strData3)
        cmd.Parameters.AddWithValue("@PacketData4", strData4)
        cmd.Parameters.AddWithValue("@PacketData5", strData5)
        cmd.Parameters.AddWithValue("@PacketStatus", strStatus)
        cmd.Parameters.AddWithValue("@PacketResult", strResult)
        ExecuteCommand(cmd)
    End Sub

    ''' <summary>
    ''' Logs a command an operator sent (LogType "u", the command's code and text) as an event row in
    ''' Log_Device_Normal (reports) and Log_Device_Normal_View (monitors): the device, the door or else the
    ''' output (object), the area and floor, and the operator in the person columns. The arguments the
    ''' callers leave empty (reserved) are not stored.
    ''' </summary>
    Public Sub InsertUserControlEvent(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strLogType As String, ByVal strLogStatus As String, ByVal strLogStatusName As String, _
                                      ByVal strReserved1 As String, ByVal strReserved2 As String, ByVal strReserved3 As String, ByVal strReserved4 As String, ByVal strReserved5 As String, _
                                      ByVal strSourceDeviceID As String, ByVal strDeviceIP As String, ByVal strDeviceName As String, ByVal strReaderID As String, ByVal strReaderName As String, _
                                      ByVal strDoorID As String, ByVal strDoorName As String, ByVal strReserved6 As String, ByVal strObjectID As String, ByVal strReserved7 As String, ByVal strObjectName As String, _
                                      ByVal strLocationArea As String, ByVal strLocationFloor As String, ByVal strOperatorID As String, ByVal strOperatorName As String, ByVal strOperatorLastName As String, _
                                      ByVal strReserved8 As String, ByVal strReserved9 As String, ByVal strReserved10 As String, ByVal strReserved11 As String, ByVal strReserved12 As String, ByVal strReserved13 As String)
        Dim strColumns() As String = {"LogDate", "LogTime", "LogType", "LogStatus", "LogStatusName", "LogSystemWorkID", "LogDeviceID", "LogDeviceName", _
                                      "LogReaderID", "LogReaderName", "LogDoorName", "LogLocationArea", "LogLocationFloor", "LogPersonID", "LogPersonLastName", "LastUpdateDateTime"}
        Dim strValues() As String = {Format(Now, "yyyyMMdd"), Format(Now, "HHmmss"), strLogType, strLogStatus, strLogStatusName, strSystemWorkID, strDeviceID, strDeviceName, _
                                     strReaderID, strReaderName, If(strDoorName <> "", strDoorName, strObjectName), strLocationArea, strLocationFloor, strOperatorID, strOperatorLastName, _
                                     Format(Now, "yyyyMMddHHmmss")}

        For Each strTable As String In New String() {"Log_Device_Normal", "Log_Device_Normal_View"}
            Dim cmd As New OleDbCommand("INSERT INTO " & strTable & " (" & String.Join(", ", strColumns) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", strColumns.Length)) & ")", gDatabaseConnection)
            For i As Integer = 0 To strColumns.Length - 1
                cmd.Parameters.AddWithValue("@" & strColumns(i), If(strValues(i), ""))
            Next
            ExecuteCommand(cmd)
        Next
    End Sub

    ''' <summary>
    ''' Asks the main window to restart every comm module (after controllers changed): an RST0 row, as its Restart button queues it.
    ''' </summary>
    Public Sub ResetCommunication()
        Dim cmd As New OleDbCommand("INSERT INTO Comm_Send_Packet (SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand) VALUES (?, ?, ?, ?, ?)", gDatabaseConnection)
        cmd.Parameters.AddWithValue("@SenderIPAddress", "0.0.0.0")
        cmd.Parameters.AddWithValue("@DestIPAddress", "0.0.0.0")
        cmd.Parameters.AddWithValue("@SystemWorkID", "0")
        cmd.Parameters.AddWithValue("@DeviceID", "0")
        cmd.Parameters.AddWithValue("@PacketCommand", "RST0")
        ExecuteCommand(cmd)
    End Sub

    ''' <summary>
    ''' System_Device holds the types that 010 and 012 list (VC2M, VC4, VC8, VC2); the comm module knows the
    ''' controllers by the names they stand for, as 012 maps them.
    ''' </summary>
    Private Sub StartCommModule(ByVal row As DataRow)
        Dim strDeviceType As String = row("DeviceType").ToString.Trim
        Select Case strDeviceType
            Case "VC2M" : strDeviceType = "CD2X"
            Case "VC4" : strDeviceType = "CD4X"
            Case "VC8" : strDeviceType = "CD8X"
            Case "VC2" : strDeviceType = "CD2S"
        End Select
        StartProcess(COMM_MODULE, row("DeviceIP").ToString.Trim, row("DevicePort").ToString.Trim, row("SystemWorkID").ToString.Trim, _
                     row("DeviceID").ToString.Trim, strDeviceType)
    End Sub

    Private Sub StartProcess(ByVal strModule As String, ByVal ParamArray strArguments() As String)
        Try
            Dim psi As New Diagnostics.ProcessStartInfo(Application.StartupPath & "/" & strModule & ".exe")
            psi.Arguments = """" & String.Join(""" """, strArguments) & """"
            psi.UseShellExecute = False
            psi.WorkingDirectory = Application.StartupPath
            Diagnostics.Process.Start(psi)
        Catch ex As Exception
            Console.Error.WriteLine("StartProcess " & strModule & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ends every running module of that name, whichever program started it: under Mono each runs as "mono-sgen",
    ''' so it is found by the program its command line names.
    ''' </summary>
    Private Sub KillProcess(ByVal strModule As String)
        For Each p As Diagnostics.Process In Diagnostics.Process.GetProcesses()
            Try
                If p.ProcessName <> strModule AndAlso Not IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Split(ChrW(0)).Any(Function(a) IO.Path.GetFileName(a) = strModule & ".exe") Then Continue For
                p.Kill()
                p.Close()
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub ExecuteCommand(ByVal cmd As OleDbCommand)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Console.Error.WriteLine("CommunicationFunctions: " & ex.Message & " [" & cmd.CommandText & "]")
        End Try
    End Sub

End Module
