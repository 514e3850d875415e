' Keeps the form's device communication view current and turns database log rows into device
' commands. A status timer refreshes the grid from Comm_Device_Status and, when this instance is
' not a client, looks for a pending RST0 request and runs the restart steps. Other timers queue a
' CTR4 date/time packet for each device. On free or server instances they also read unconfirmed
' fire-alarm and input-relation logs, queue an OPC0 output command for each matching device
' output, and then mark those logs confirmed. Each command goes to
' CommunicationFunctions.InsertUploadDataToDevice after CommunicationModuleControl is called with
' RSTART for the same device, and Deserialized decodes a device's network-info buffer and stores
' its versions in System_Device.
Imports DevExpress.XtraEditors
Imports CyteTecon
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Net.Sockets
Imports System.Threading
Imports System.Drawing.Printing

Partial Public Class DrameZa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "************************ Variable Declaration ***************************"

    ''' <summary>
    ''' Counts tmrCommStatus ticks since the log was last cleared; only the tick handler reads and
    ''' resets it.
    ''' </summary>
    Private intLogCount As Integer
    Private strDateTime As String

    Dim receivePoint As System.Net.IPEndPoint
    Structure PacketHeader
        Dim bTPacketSize() As Byte
        Dim bDPacketSize() As Byte
        Dim bControllerID() As Byte
        Dim bDeviceCode() As Byte
        Dim bDeviceVersion() As Byte
        Dim bMacAddress() As Byte
    End Structure
    Structure PacketData
        Dim bTransType() As Byte
        Dim bDataType() As Byte
        Dim bOneDataLength() As Byte
        Dim bDataCount() As Byte
        Dim bUpdateType() As Byte
        Dim bDataSequence() As Byte
        Dim bFirmwareData() As Byte
    End Structure

    ''' <summary>
    ''' Last IP address and version strings decoded by Deserialized; each call overwrites them, and
    ''' a buffer that is not 46 bytes long sets both versions to the placeholder text.
    ''' </summary>
    Private strIPAddress As String
    Private strHardwareVersion As String
    Private strSoftwareVersion As String

#End Region

#Region "Display Comm Status"

    ''' <summary>
    ''' Rebuilds the status grid from a fresh query on each call, then rewrites the raw status codes
    ''' in the bound rows as display captions. Because the data is read again every time, codes
    ''' replaced on an earlier call come back raw and are translated again. Codes other than those
    ''' listed below are shown unchanged.
    ''' </summary>
    Private Sub DisplayCommStatus()
        Dim DS As DataSet
        Dim SQL As String

        ' Rows arrive sorted by device name; AllowSort below lets the user re-sort them in the
        ' grid.
        SQL = "SELECT DeviceName, DeviceIP, DeviceType, ConnectionStatus, CommunicationStatus, CommActivated" & _
              " FROM Comm_Device_Status" & _
              " ORDER BY DeviceName"

        Try
            DS = DatabaseHelper.cmdGetDataSet(SQL, "CommStatus")

            With gvCommStatus
                .BeginUpdate()
                ' The grid is bound to the table's DefaultView, so SetRowCellValue below changes
                ' the in-memory rows of this DataSet, not the database.
                gdCommStatus.DataSource = DS.Tables(0).DefaultView

                '************** Set Column Caption ***************
                .Columns(0).Caption = grdColCommunicationStatus(0)      '-- Device Name
                .Columns(1).Caption = grdColCommunicationStatus(1)      '-- IP Address
                .Columns(2).Caption = grdColCommunicationStatus(2)      '-- Type
                .Columns(3).Caption = grdColCommunicationStatus(3)      '-- Connection Status
                .Columns(4).Caption = grdColCommunicationStatus(4)      '-- Communication Status
                .Columns(5).Caption = grdColCommunicationStatus(5)      '-- CommActivated

                ' Captions and field names are set by position, so columns 0 to 5 must match the
                ' six fields selected above, in that order.
                .Columns(0).FieldName = "DeviceName"
                .Columns(1).FieldName = "DeviceIP"
                .Columns(2).FieldName = "DeviceType"
                .Columns(3).FieldName = "ConnectionStatus"
                .Columns(4).FieldName = "CommunicationStatus"
                .Columns(5).FieldName = "CommActivated"

                ' CommActivated is fetched and bound but kept out of view.
                .Columns(5).Visible = False

                .OptionsBehavior.AllowAddRows = DefaultBoolean.False
                .OptionsBehavior.AllowDeleteRows = DefaultBoolean.False

                .OptionsBehavior.Editable = False       '-- Disallow Edit Data in the Grid

                .OptionsCustomization.AllowFilter = False
                .OptionsCustomization.AllowSort = True
                .OptionsCustomization.AllowColumnMoving = True

                Dim intRowHandle As Integer
                Dim strCommunicationStatus As String

                ' First pass: communication codes 0, 1, P and O become a blank or a caption from
                ' grdColCommunicationStatus; for example, a row holding "P" shows entry 13.
                For intRowHandle = 0 To .DataRowCount - 1
                    strCommunicationStatus = .GetRowCellValue(intRowHandle, .Columns("CommunicationStatus")).ToString
                    Select Case strCommunicationStatus
                        Case "0"    '-- Empty
                            .SetRowCellValue(intRowHandle, .Columns("CommunicationStatus"), "")
                        Case "1"    '-- Active
                            .SetRowCellValue(intRowHandle, .Columns("CommunicationStatus"), grdColCommunicationStatus(8))         'Active
                        Case "P"    '-- Sending...
                            .SetRowCellValue(intRowHandle, .Columns("CommunicationStatus"), grdColCommunicationStatus(13))        'Sending
                        Case "O"    '-- Programing...
                            .SetRowCellValue(intRowHandle, .Columns("CommunicationStatus"), grdColCommunicationStatus(14))        'Programing
                    End Select
                Next

                ' This pass runs after the first so that a disconnected device (code 0) ends with
                ' a blank communication status whatever the first pass wrote; a connected device
                ' keeps the caption from the first pass.
                For intRowHandle = 0 To .DataRowCount - 1
                    Dim strConnectionStatus As String
                    strConnectionStatus = .GetRowCellValue(intRowHandle, .Columns("ConnectionStatus")).ToString

                    Select Case strConnectionStatus
                        Case "0"    '-- bad connection
                            .SetRowCellValue(intRowHandle, .Columns("ConnectionStatus"), grdColCommunicationStatus(6))           'Disconnection
                            .SetRowCellValue(intRowHandle, .Columns("CommunicationStatus"), "")                      'Empty
                        Case "1"    '-- good connection
                            .SetRowCellValue(intRowHandle, .Columns("ConnectionStatus"), grdColCommunicationStatus(7))        'Connect
                    End Select
                Next

                ' RefreshData shows the rewritten values, and BestFitColumns then sizes the
                ' columns to the captions rather than the raw codes.
                .RefreshData()
                .BestFitColumns()
                .FocusRectStyle = DrawFocusRectStyle.CellFocus
                .Appearance.FocusedRow.BackColor = Color.Empty
                .EndUpdate()
            End With
        Catch ex As Exception
            ' Any error is dropped; EndUpdate is still called so the grid is not left locked
            ' against redrawing after BeginUpdate.
            gvCommStatus.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Each tick refreshes the grid, handles a restart request unless this instance is a client,
    ''' and counts toward the periodic log clear; any exception is dropped, so the tick never
    ''' raises.
    ''' </summary>
    Private Sub tmrCommStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCommStatus.Tick
        Try
            '*** Display on Grid Communication ***
            DisplayCommStatus()

            ' A client instance only displays status; restart requests are acted on only by a
            ' non-client instance.
            If gSWMain_Client = True Then

            Else

                '*** Check Communication Restart Action ***
                CheckCommRestart()

            End If

            ' Starting from 0, the count reaches 721 on the 721st tick, which clears the log and
            ' resets it to 0, so the clear happens once per 721 ticks.
            intLogCount = intLogCount + 1
            If intLogCount > 720 Then       'clear log every 720 ticks
                btClear_Click(Nothing, Nothing)
                intLogCount = 0
            End If

        Catch

        End Try
    End Sub

#End Region

#Region "Communication Restart"

    ''' <summary>
    ''' Acts on a restart request stored as a Comm_Send_Packet row with command RST0. Any number of
    ''' such rows lead to a single restart because they are all deleted together; errors are
    ''' dropped, and the next tick checks again.
    ''' </summary>
    Private Sub CheckCommRestart()
        Dim SQL As String
        Dim oCmdScalar As Object

        Try
            SQL = "SELECT * FROM Comm_Send_Packet" & _
                  " WHERE PacketCommand = 'RST0'"

            oCmdScalar = DatabaseHelper.cmdExcuteScalar(SQL)

            If oCmdScalar <> Nothing Then
                ' The request rows are removed before the restart steps run, so a restart that
                ' fails partway is not repeated on later ticks unless a new RST0 row is added.
                SQL = "DELETE FROM Comm_Send_Packet" & _
                      " WHERE PacketCommand = 'RST0'"

                DatabaseHelper.cmdExcuteNonQuery(SQL)

                ' The wait dialog stays up for the whole sequence and is disposed when the Using
                ' block ends, even when a step throws. The grid is redrawn after the status table
                ' is deleted and filled again, but before the biometric steps, so it does not yet
                ' show their result.
                Using waitform As WaitDialogForm = New WaitDialogForm(msg0103, msg0101, New Size(1200, 80))
                    '*** Kill Communication Module Process ***
                    CommunicationFunctions.KillCommModule()

                    '*** close in memory comm status ***
                    CloseCommDeviceStatus()

                    '*** Delete Comm_Device_Status ***
                    CommunicationFunctions.DeleteCommDeviceStatus()

                    '*** Update Comm_Device_Status ***
                    CommunicationFunctions.GetDeviceInformation()

                    '*** Display Comm Status ***
                    DisplayCommStatus()

                    '*** Kill Communication Module Process ***
                    CommunicationFunctions.KillCommBioMetricsModule()

                    '*** Update Comm_Device_Status ***
                    CommunicationFunctions.GetBioMetricsDeviceInformation()
                End Using
            End If

        Catch

        End Try
    End Sub

#End Region

    Public Sub DIsplayCommLog()

    End Sub

    Private Sub CheckFirmwareVersion()

    End Sub

    Private Sub Start_Receive()

    End Sub

    ''' <summary>
    ''' Returns True when receivePoint's address equals any address the local host name resolves to,
    ''' compared with IPAddress.Equals; receivePoint must be set before the call.
    ''' </summary>
    Private Function CheckLoopBackIPAddress(ByVal IP As System.Net.IPAddress) As Boolean
        Dim intCount As Integer
        Dim strHostName As String
        Dim objHInfo As System.Net.IPHostEntry
        Dim objIPAddr() As System.Net.IPAddress

        strHostName = System.Net.Dns.GetHostName
        objHInfo = System.Net.Dns.GetHostEntry(strHostName)
        objIPAddr = objHInfo.AddressList

        For intCount = 0 To objIPAddr.GetUpperBound(0)
            If objIPAddr(intCount).Equals(receivePoint.Address) Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Decodes a fixed-layout network-info buffer: bytes 0-3 IP, 4-7 gateway, 8-11 subnet, 12-17
    ''' MAC, 18-21 server IP, 22-29 four 16-bit ports, 30-33 device type and 34-41 password. Only a
    ''' buffer of exactly 46 bytes also carries hardware and software versions at 42-45; any other
    ''' buffer must still hold at least 42 bytes, or the indexing throws.
    ''' </summary>
    Private Sub Deserialized(ByVal buffer() As Byte)
        Dim intCount As Integer

        Dim webPacket As New DeviceNetworkInfo

        For intCount = 0 To 3
            webPacket.byteIP(intCount) = buffer(intCount)
            webPacket.byteGateway(intCount) = buffer(intCount + 4)
            webPacket.byteSubnet(intCount) = buffer(intCount + 8)
        Next

        For intCount = 0 To 5
            webPacket.byteMACAdd(intCount) = buffer(intCount + 12)
        Next

        For intCount = 0 To 3
            webPacket.byteServerIP(intCount) = buffer(intCount + 18)            '-- For Communication Module IP
        Next

        ' Each port is two bytes read with BitConverter, so byte order follows the machine; on a
        ' little-endian host the bytes 80 and 0 at offset 22 give port 80.
        webPacket.ushotPort1 = BitConverter.ToUInt16(buffer, 22)
        webPacket.ushotPort2 = BitConverter.ToUInt16(buffer, 24)
        webPacket.ushotPort3 = BitConverter.ToUInt16(buffer, 26)
        webPacket.ushotPort4 = BitConverter.ToUInt16(buffer, 28)

        For intCount = 0 To 3
            webPacket.byteDeviceType(intCount) = buffer(intCount + 30)
        Next

        For intCount = 0 To 7
            webPacket.bytePassword(intCount) = buffer(intCount + 34)
        Next

        If buffer.Length = 46 Then
            webPacket.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 42)
            webPacket.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 44)
        End If

        Dim arrstrIPAddress(3) As String
        For intCount = 0 To 3
            ' Each byte becomes its decimal text, and these are joined with dots below into
            ' dotted-quad form.
            arrstrIPAddress(intCount) = Convert.ToString(CDec(webPacket.byteIP(intCount)))
        Next

        strIPAddress = String.Format("{0}.{1}.{2}.{3}", arrstrIPAddress(0), arrstrIPAddress(1), arrstrIPAddress(2), arrstrIPAddress(3))

        ' Versions are stored in System_Device only for a 46-byte buffer; the UPDATE finds the
        ' device by the IP decoded above.
        If buffer.Length = 46 Then
            strHardwareVersion = Convert.ToString(CDec(webPacket.ushortHardwareVersion))
            strSoftwareVersion = Convert.ToString(CDec(webPacket.ushortSoftwareVersion))
            UpdateFirmwareVersion(strIPAddress, strHardwareVersion, strSoftwareVersion)
        Else
            ' Other buffer lengths get this placeholder in the fields only; no database update is
            ' made.
            strHardwareVersion = "00.00.0"
            strSoftwareVersion = "00.00.0"
        End If
    End Sub

#Region "Update Firmware Version"

    ''' <summary>
    ''' Formats raw version digits as dotted text and writes both versions into the System_Device
    ''' row whose DeviceIP matches. For "12345", a dot goes before the last digit ("1234.5") and
    ''' then four characters from the end ("12.34.5"), which matches the placeholder form used in
    ''' Deserialized.
    ''' </summary>
    Private Sub UpdateFirmwareVersion(ByVal paIPAddress As String, ByVal paHardwareVersion As String, ByVal paFirmwareVersion As String)
        Dim strDeviceName As String
        Dim Ins_Loc As Integer
        Dim strHWVersion As String
        Dim strFWVersion As String

        Dim SQL As String

        Ins_Loc = paHardwareVersion.Length - 1
        strHWVersion = paHardwareVersion.Insert(Ins_Loc, ".")
        ' The input needs at least three characters: with "12" the first step gives "1.2", the
        ' second index is -1, and Insert throws.
        Ins_Loc = strHWVersion.Length - 4
        strHWVersion = strHWVersion.Insert(Ins_Loc, ".")

        Ins_Loc = paFirmwareVersion.Length - 1
        strFWVersion = paFirmwareVersion.Insert(Ins_Loc, ".")
        Ins_Loc = strFWVersion.Length - 4
        strFWVersion = strFWVersion.Insert(Ins_Loc, ".")

        ' With hardware "12345" and firmware "10003", DeviceVersion becomes "H/W: 12.34.5 - F/W:
        ' 10.00.3", while FirmwareVersion below keeps the undotted digits "10003".
        strDeviceName = "H/W: " & strHWVersion & " - F/W: " & strFWVersion

        SQL = "UPDATE System_Device"
        ' Single quotes are doubled inside the N'' literals so each value stays within its quoted
        ' SQL string.
        SQL = SQL & " SET DeviceVersion = N'" & strDeviceName.Replace("'", "''") & "',"
        SQL = SQL & " FirmwareVersion =  N'" & paFirmwareVersion.Replace("'", "''") & "'"
        SQL = SQL & " WHERE DeviceIP = N'" & paIPAddress.Replace("'", "''") & "'"

        DatabaseHelper.cmdExcuteNonQuery(SQL)
    End Sub

#End Region

    Private Sub tmrUDP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUDP.Tick

    End Sub

#Region "Date Time Sync"

    ''' <summary>
    ''' Each tick queues a fresh date/time packet for every device.
    ''' </summary>
    Private Sub tmrDateTimeSync_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDateTimeSync.Tick
        DateTimeSync()
    End Sub

    '**************************************************
    '* Date/Time Sync
    '* 1. All Controller
    '* 2. Single Controller
    '**************************************************
    Private Sub DateTimeSync()
        ' Pending CTR4 packets are deleted first, so each run leaves one new packet per device
        ' instead of adding to unsent ones from earlier ticks. Errors are dropped, so a failure on
        ' one device stops the loop for the remaining devices until the next tick.
        Try
            Dim dr As OleDbDataReader
            Dim SQL As String
            Dim strSystemWorkID As String
            Dim strDeviceID As String
            Dim strDeviceIP As String

            '-- Delete records in Comm_Send_Packet (Station Change)
            SQL = "DELETE FROM Comm_Send_Packet"
            SQL = SQL + " WHERE PacketCommand = N'CTR4'"
            DatabaseHelper.cmdExcuteNonQuery(SQL)

            ' Devices are visited in DeviceID order; the three columns read below identify each
            ' device to the communication calls.
            SQL = "SELECT * FROM System_Device ORDER BY DeviceID"
            dr = DatabaseHelper.cmdExcuteReader(SQL)

            If dr IsNot Nothing Then
                While dr.Read

                    strSystemWorkID = dr("SystemWorkID").ToString
                    strDeviceID = dr("DeviceID").ToString
                    strDeviceIP = dr("DeviceIP").ToString

                    UploadDateTimeToDevice(strSystemWorkID, strDeviceID, strDeviceIP)

                End While
                dr.Close()
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Picks this machine's first IPv4 address as the terminal IP (empty when there is none),
    ''' starts communication to the device, then queues a CTR4 packet with the local date, time and
    ''' weekday.
    ''' </summary>
    Private Sub UploadDateTimeToDevice(ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strDeviceIPAddress As String)

        Dim objHInfo As System.Net.IPHostEntry
        Dim i As Integer
        Dim strControllerIP As String
        Dim strTerminalIP As String
        Dim strDate, strTime, strWeekDay As String
        Dim strDeviceNetworkProfile As String = ""

        strTerminalIP = ""
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        objHInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

        For i = 0 To objHInfo.AddressList.Length - 1
            If objHInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                strTerminalIP = objHInfo.AddressList(i).ToString
                Exit For
            End If
        Next

        '*** StartCommunication ***
        CommunicationFunctions.CommunicationModuleControl(strTerminalIP, strDeviceIPAddress, "RSTART", strSystemWorkID, strDeviceID)

        ' A single Now value feeds the date, time and weekday, so they cannot fall on different
        ' sides of a second or of midnight.
        Dim dtNow As DateTime = DateAndTime.Now()
        strDate = Format(dtNow, "yyyyMMdd")
        strTime = Format(dtNow, "HHmmss")
        ' Weekday with Sunday as the first day returns 1 to 7; subtracting 1 gives 0 for Sunday up
        ' to 6 for Saturday, so a Wednesday gives 3.
        strWeekDay = Weekday(dtNow, FirstDayOfWeek.Sunday) - 1

        '** Insert Date Into Communication Send Table
        CommunicationFunctions.InsertUploadDataToDevice(strSystemWorkID, strDeviceID, strTerminalIP, strDeviceIPAddress, "CTR4", strDate, strTime, strWeekDay, "", "", "", "SW")
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

#End Region

#Region "SI Integration"
    ''' <summary>
    ''' Only switches the timer off once integration is disabled (gSIIntegEnable = 0); while it is
    ''' enabled, a tick does nothing here.
    ''' </summary>
    Private Sub tmrSIIntegration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSIIntegration.Tick
        If Common.gSIIntegEnable = 0 Then
            tmrSIIntegration.Enabled = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fire-alarm logs are processed only on free or server instances, so a client does not queue
    ''' door commands itself.
    ''' </summary>
    Private Sub tmrFireUnlock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFireUnlock.Tick
        If gSWMain_Free = True Or gSWMain_Server = True Then
            CheckFireDoorGroupLog()
        End If
    End Sub

    ''' <summary>
    ''' Same mode check as the fire timer: input-relation logs are handled only on free or server
    ''' instances.
    ''' </summary>
    Private Sub tmrInputRelationOP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInputRelationOP.Tick
        If gSWMain_Free = True Or gSWMain_Server = True Then
            CheckInputRelationLog()
        End If
    End Sub

    ''' <summary>
    ''' Starts the viewer executable from a fixed path; any exception, not only a missing file,
    ''' shows the same not-found message.
    ''' </summary>
    Private Sub btVideoManagement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btVideoManagement.Click
        Dim startInfo As ProcessStartInfo
        Dim startVideoMgt As System.Diagnostics.Process
        Dim ErrorMessage As String

        Try
            startInfo = New ProcessStartInfo("C:\Program Files (x86)\TYBIS NVR\wnetviewer.exe")
            startInfo.WindowStyle = ProcessWindowStyle.Normal

            startVideoMgt = System.Diagnostics.Process.Start(startInfo)
        Catch ex As IO.IOException
            ErrorMessage = "wnetviewer.exe file not exist."
            MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "VantagePoint")
        Catch ex As Exception
            ErrorMessage = "wnetviewer.exe file not exist."
            MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "VantagePoint")
        End Try
    End Sub

End Class

''' <summary>
''' Plain holder for the fields Deserialized decodes; the array sizes are fixed here and filled by
''' index there.
''' </summary>
Friend Class DeviceNetworkInfo
    Public byteIP(3) As Byte
    Public byteGateway(3) As Byte
    Public byteSubnet(3) As Byte
    Public byteMACAdd(6) As Byte
    Public byteServerIP(3) As Byte
    Public ushotPort1 As UInt16
    Public ushotPort2 As UInt16
    Public ushotPort3 As UInt16
    Public ushotPort4 As UInt16
    Public byteDeviceType(3) As Byte
    Public bytePassword(7) As Byte
    Public ushortHardwareVersion As UInt16
    Public ushortSoftwareVersion As UInt16
End Class

''' <summary>
''' Turns unconfirmed fire-alarm log rows into door-open commands for every output in the alarm's
''' door group.
''' </summary>
Module modFireProcess
    '##################################################################
    '* Fire Door Group List
    '##################################################################
    Friend Sub CheckFireDoorGroupLog()
        Dim dr As OleDbDataReader = Nothing
        Dim SQL As String

        Try
            '---------------------------
            '-- Start Fire Door Group
            '---------------------------
            SQL = ""
            ' Unconfirmed means Confirmed is 0 or NULL; a row leaves this set only when
            ' CheckFireDoorGroup marks its code confirmed.
            SQL = "SELECT * FROM Fire_Alarm_Relation_Device_Log WHERE Confirmed = 0 OR Confirmed is null"

            dr = DatabaseHelper.cmdExcuteReader(SQL)

            If dr.HasRows = True Then

                While dr.Read

                    ' CheckFireDoorGroup catches its own errors, so a failure for one alarm code
                    ' does not stop the others in this loop.
                    CheckFireDoorGroup(dr("FireAlarmCode").ToString)

                End While

                dr.Close()

            End If

        Catch

        Finally
            ' The reader is closed here as well, which covers an exception raised while it was
            ' open.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub
    ''' <summary>
    ''' For one alarm code, queues an open command for each door output in its group, joined to
    ''' System_Device to get the device IP, then confirms the code's log rows.
    ''' </summary>
    Private Sub CheckFireDoorGroup(ByVal pFIREALARMCODE As String)
        Dim dr As OleDbDataReader
        Dim SQL As String

        Try
            '---------------------------
            '-- Start Fire Door Group
            '---------------------------
            SQL = ""
            SQL = "SELECT Fire_Alarm_Door_Group_List.FireAlarmCode, Fire_Alarm_Door_Group_List.SystemWorkID, Fire_Alarm_Door_Group_List.DeviceID, Fire_Alarm_Door_Group_List.OutputID, System_Device.DeviceIP"
            SQL = SQL & " FROM System_Device INNER JOIN"
            SQL = SQL & " Fire_Alarm_Door_Group_List ON System_Device.SystemWorkID = Fire_Alarm_Door_Group_List.SystemWorkID AND System_Device.DeviceID = Fire_Alarm_Door_Group_List.DeviceID"
            SQL = SQL + " WHERE FireAlarmCode = '" & pFIREALARMCODE.Replace("'", "''") & "'"

            dr = DatabaseHelper.cmdExcuteReader(SQL)

            ' When the code has no matching group rows, nothing is queued and the log is left
            ' unconfirmed, so it is read again on every tick.
            If dr.HasRows = True Then

                While dr.Read

                    InsertFireDoorOpenCommand(dr("DeviceIP").ToString, dr("SystemWorkID").ToString, dr("DeviceID").ToString, dr("OutputID").ToString)

                End While

                ' This runs after every door command is queued. A door whose command cannot be
                ' queued passes its error on, so the log stays unconfirmed and is read again on the
                ' next tick. All log rows with this code are confirmed together.
                SQL = ""
                SQL = "UPDATE Fire_Alarm_Relation_Device_Log"
                SQL = SQL & " SET Confirmed = 1"
                SQL = SQL + " WHERE FireAlarmCode = '" & pFIREALARMCODE.Replace("'", "''") & "'"
                DatabaseHelper.cmdExcuteNonQuery(SQL)
            End If

            dr.Close()

        Catch
            ' Errors are dropped after the reader is closed; the outer loop moves on to the next
            ' log row.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Starts communication to the device and queues OPC0 for the output; the terminal IP is this
    ''' machine's first IPv4 address, or empty if it has none.
    ''' </summary>
    Private Sub InsertFireDoorOpenCommand(ByVal pDEVICEIP As String, ByVal pSYSTEMWORKID As String, ByVal pDEVICEID As String, ByVal pOUTPUTID As String)
        Dim objHInfo As System.Net.IPHostEntry
        Dim strControllerIP As String
        Dim strTerminalIP As String
        Dim i As Integer

        Try
            strTerminalIP = ""
            objHInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

            For i = 0 To objHInfo.AddressList.Length - 1
                If objHInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    strTerminalIP = objHInfo.AddressList(i).ToString
                    Exit For
                End If
            Next

            '*** StartCommunication ***
            CommunicationFunctions.CommunicationModuleControl(strTerminalIP, pDEVICEIP, "RSTART", pSYSTEMWORKID, pDEVICEID)

            '-- Insert Open Device Command
            '-- Open Door with 65535 and Allow empty relation
            CommunicationFunctions.InsertUploadDataToDevice(pSYSTEMWORKID, pDEVICEID, strTerminalIP, pDEVICEIP, "OPC0", pOUTPUTID, "1", "65535", "0", "0", "", "SW")


        Catch
            Throw
        End Try

    End Sub

End Module

''' <summary>
''' Handles input-relation logs the same way the fire module handles fire logs, but each log row
''' also carries an operation time that decides the form of the output command.
''' </summary>
Module modInputRelationProcess
    '##################################################################
    '* Input Relation Group List
    '##################################################################
    Friend Sub CheckInputRelationLog()
        Dim dr As OleDbDataReader = Nothing
        Dim SQL As String

        Try


            '---------------------------
            '-- Input Relation
            '---------------------------
            SQL = ""
            ' Unconfirmed rows are selected as for fire logs; each row's InputRelationOPTime is
            ' passed along with its code.
            SQL = "SELECT * FROM Input_Relation_Output_Device_Log WHERE Confirmed = 0 OR Confirmed is null"

            dr = DatabaseHelper.cmdExcuteReader(SQL)

            If dr.HasRows = True Then
                While dr.Read
                    CheckInputRelationGroup(dr("InputRelationCode").ToString, dr("InputRelationOPTime").ToString)
                End While

                dr.Close()
            End If


        Catch

        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Queues an output command for every group member whose group code equals the log's code, then
    ''' confirms all log rows with that code. With no group members nothing is confirmed, so the log
    ''' is read again on each tick; a thrown error also leaves it unconfirmed.
    ''' </summary>
    Private Sub CheckInputRelationGroup(ByVal pInputRelationCode As String, ByVal pInputRelationOPTime As String)
        Dim dr As OleDbDataReader
        Dim SQL As String

        Try


            '---------------------------
            '-- Start Input Relation Group
            '---------------------------
            SQL = ""
            SQL = "SELECT        Input_Relation_Output_Group_List.InputRelationOutputGroupCode, Input_Relation_Output_Group_List.SystemWorkID, Input_Relation_Output_Group_List.DeviceID, Input_Relation_Output_Group_List.OutputID, System_Device.DeviceIP,"
            SQL = SQL & "     Input_Relation_Output_Group_List.OutputMode, Input_Relation_Output_Group_List.OutputONTime, Input_Relation_Output_Group_List.OutputOFFTime, Input_Relation_Output_Group_List.OutputOperationCount"
            SQL = SQL & " FROM System_Device INNER JOIN"
            SQL = SQL & " Input_Relation_Output_Group_List ON System_Device.SystemWorkID = Input_Relation_Output_Group_List.SystemWorkID AND System_Device.DeviceID = Input_Relation_Output_Group_List.DeviceID"
            SQL = SQL + " WHERE InputRelationOutputGroupCode = '" & pInputRelationCode.Replace("'", "''") & "'"

            dr = DatabaseHelper.cmdExcuteReader(SQL)

            If dr.HasRows = True Then
                While dr.Read
                    InsertOutputOperationCommand(dr("DeviceIP").ToString, dr("SystemWorkID").ToString, dr("DeviceID").ToString, dr("OutputID").ToString, pInputRelationOPTime, dr("OutputMode").ToString, dr("OutputONTime").ToString, dr("OutputOFFTime").ToString, dr("OutputOperationCount").ToString)
                End While

                SQL = ""
                SQL = "UPDATE Input_Relation_Output_Device_Log"
                SQL = SQL & " SET Confirmed = 1"
                SQL = SQL + " WHERE InputRelationCode = '" & pInputRelationCode.Replace("'", "''") & "'"
                DatabaseHelper.cmdExcuteNonQuery(SQL)
            End If

            dr.Close()

        Catch
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Queues one OPC0 for an output and picks its parameters in this order. An operation time of
    ''' "0" sends mode 0 with zero times, and any other non-empty time sends mode 1 with that time
    ''' in tenths of a second. With no time, the group's own mode, on time, off time and count are
    ''' used if a mode is set; otherwise mode 1 is sent with 65535.
    ''' </summary>
    Private Sub InsertOutputOperationCommand(ByVal pDEVICEIP As String, ByVal pSYSTEMWORKID As String, ByVal pDEVICEID As String, ByVal pOUTPUTID As String, ByVal pInputRelationOPTime As String, ByVal pOutputMode As String, ByVal pIOutputONTime As String, ByVal pIOutputOFFTime As String, ByVal pIOutputOPCount As String)
        Dim objHInfo As System.Net.IPHostEntry
        Dim strControllerIP As String
        Dim strTerminalIP As String
        Dim i As Integer

        Try
            strTerminalIP = ""
            objHInfo = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)

            For i = 0 To objHInfo.AddressList.Length - 1
                If objHInfo.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    strTerminalIP = objHInfo.AddressList(i).ToString
                    Exit For
                End If
            Next

            '*** StartCommunication ***
            CommunicationFunctions.CommunicationModuleControl(strTerminalIP, pDEVICEIP, "RSTART", pSYSTEMWORKID, pDEVICEID)

            '-- Insert Open Device Command
            If pInputRelationOPTime = "0" Then

                '-- Open Door with new open door duration
                CommunicationFunctions.InsertUploadDataToDevice(pSYSTEMWORKID, pDEVICEID, strTerminalIP, pDEVICEIP, "OPC0", pOUTPUTID, "0", "0", "0", "0", "", "SW")

            ElseIf pInputRelationOPTime <> "" Then
                '-- Open Device Command Table with 65535 and 2 parameter (Open Device Time, Unlock Schedule (Empty - No subroutine check))
                'CRT2 Open Door OutputMode (1 CHAR) + ONTIME (2 CHAR) + OFFTIME (2CHAR)+ REPEATCOUNT (2CHAR)
                'orinal value = 0 , will not trigger any output 
                'value 1 open time = 0.1 second
                'value 2 open time = 0.2 second
                'value n open time = 0.1 * n second
                'time limit =  up to 65535 (6553.5 second)
                'so a time above 6000 is capped at "65535" in variable "pInputRelationOPTime"
                If (pInputRelationOPTime) > 6000 Then
                    ' The comparison converts the text to a number; 7000 would otherwise give
                    ' 70000, which is above the 65535 limit.
                    pInputRelationOPTime = 65535
                Else
                    ' Seconds become tenths of a second: 30 gives 300 and 6000 gives 60000. The
                    ' time is a String, so non-numeric text makes this conversion throw. The Catch
                    ' then passes the error on without queuing a command.
                    pInputRelationOPTime = (pInputRelationOPTime) * 10
                End If

                ' Mode 1 with the converted time; the off time and count are sent as "0".
                CommunicationFunctions.InsertUploadDataToDevice(pSYSTEMWORKID, pDEVICEID, strTerminalIP, pDEVICEIP, "OPC0", pOUTPUTID, "1", pInputRelationOPTime, "0", "0", "", "SW")
            ElseIf pOutputMode <> "" Then
                '-- Open Device Command Table with 3 parameter()
                'CRT2 Open Door OutputMode (1 CHAR) + ONTIME (2 CHAR) + OFFTIME (2CHAR)+ REPEATCOUNT (2CHAR)
                CommunicationFunctions.InsertUploadDataToDevice(pSYSTEMWORKID, pDEVICEID, strTerminalIP, pDEVICEIP, "OPC0", pOUTPUTID, pOutputMode, pIOutputONTime, pIOutputOFFTime, pIOutputOPCount, "", "SW")
            Else
                '* Indicate Open Time and Unlock Schedule
                CommunicationFunctions.InsertUploadDataToDevice(pSYSTEMWORKID, pDEVICEID, strTerminalIP, pDEVICEIP, "OPC0", pOUTPUTID, "1", "65535", "0", "0", "", "SW")
            End If
        Catch
            ' Throw re-raises the original exception, which CheckInputRelationGroup catches before
            ' it confirms, so the log stays unconfirmed.
            Throw
        End Try

    End Sub

End Module
