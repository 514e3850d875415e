' Saves edits to one output point, tests connections to fingerprint and iris readers, and looks up
' a device's network settings over UDP. SaveOutputData validates the fields, checks that the name
' is unique across both output tables, then sends one UPDATE to either the controller or the
' expansion-board table. The search works across three parts that share the m_ fields. The button
' click binds myUDPClient, starts UDPReceive on a background thread and sends the request.
' UDPReceive decodes each reply into the m_ fields and sets m_bUDPSearchResult. tmrUDPReceive
' polls that flag, fills the text boxes, and closes the thread and socket on success or once
' tmExpired passes.
Imports CyteTecon.CommonFunctions
Imports CyteTecon.DatabaseHelper
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Net
Imports System.Net.Sockets

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when validation fails or the name clashes, and True once the UPDATE has been
    ''' sent. When m_DeviceCtrlExpType is "Controller" the row in System_Device_Output is keyed by
    ''' DeviceID and OutputID. Any other value targets System_Device_Output_Exp, whose key also
    ''' includes ExpBoardType and ExpBoardIndex.
    ''' </summary>
    Private Function SaveOutputData() As Boolean
        SaveOutputData = False

        Dim strSQL As String = ""
        Dim strEnable, strLocationArea, strLocationFloor, strDateTime, strSystemWorkID, strMemo As String
        Dim strTimeschedule, strTimescheduleOption, strOutputType As String
        Dim strOutputName As String

        Dim mtempFromID As String = ""


        'Check Data Valid
        If ValidCheckOutput() = False Then
            Exit Function
        End If


        ' SystemWorkID is written as "1" in both branches.
        strSystemWorkID = "1"
        strOutputName = Trim(teOutputName.Text)
        strEnable = IIf(ceOuOutputEnable.Checked, "1", "0")
        strLocationArea = cbeOuArea.Text
        strLocationFloor = cbeOuFloor.Text
        ' The Integer SelectedIndex becomes a string, so the stored type is the item's position:
        ' the third item in the list is saved as "2". Reordering the list items changes what
        ' existing rows mean.
        strOutputType = Me.cbeOuType.SelectedIndex
        ' The stored schedule is whatever getID returns for the displayed schedule name, not the
        ' name itself.
        strTimeschedule = CyteTecon.CommonFunctions.getID("", Trim(cbeOuTimeschedule.Text), "Timeschedule")
        strTimescheduleOption = cbeOuTimescheduleOption.SelectedIndex
        strMemo = Trim(teOuMemo.Text)

        ' The duplicate check runs only when the name differs from m_OutputName, so re-saving
        ' under the current name does not collide with its own row. Both tables are queried, so a
        ' name must be unique across controller and expansion outputs together.
        If m_OutputName <> strOutputName Then
            If (CheckOuputNameDuplicate(strOutputName) = True) Or (CheckOuputNameDuplicateExp(strOutputName) = True) Then
                MsgBox(msg0003, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Function
            End If
        End If


        If m_DeviceCtrlExpType = "Controller" Then
            strSQL = "UPDATE System_Device_Output"
            strSQL = strSQL & " SET SystemWorkID = N'" & strSystemWorkID & "',"
            strSQL = strSQL & " DeviceID = N'" & m_DeviceID & "',"
            strSQL = strSQL & " OutputID = N'" & m_OutputID & "',"
            ' Only the free-text fields get their single quotes doubled, so "O'Neil" is sent as
            ' O''Neil. The ID values are inserted as they are.
            strSQL = strSQL & " OutputName = N'" & Replace(strOutputName, "'", "''") & "',"
            strSQL = strSQL & " OutputEnable = N'" & strEnable & "',"
            strSQL = strSQL & " OutputLocationArea = N'" & Replace(strLocationArea, "'", "''") & "',"
            strSQL = strSQL & " OutputLocationFloor = N'" & Replace(strLocationFloor, "'", "''") & "',"
            strSQL = strSQL & " OutputType = N'" & strOutputType & "',"
            strSQL = strSQL & " OutputTimeschedule = N'" & strTimeschedule & "',"
            strSQL = strSQL & " OutputTimescheduleOption = N'" & strTimescheduleOption & "',"
            strSQL = strSQL & " OutputMemo = N'" & Replace(strMemo, "'", "''") & "',"
            ' The timestamp uses a 24-hour, zero-padded format, for example 2:05 pm becomes
            ' 14:05:00.
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & " LastUpdateIP = N'192.0.0.1'"
            strSQL = strSQL & " WHERE DeviceID =N'" & m_DeviceID & "'"
            strSQL = strSQL & " And OutputID =N'" & m_OutputID & "'"
        Else
            strSQL = "UPDATE System_Device_Output_Exp"
            strSQL = strSQL & " SET SystemWorkID = N'" & strSystemWorkID & "',"
            strSQL = strSQL & " DeviceID = N'" & m_DeviceID & "',"
            strSQL = strSQL & " ExpBoardType = N'" & m_ExpBoardType & "',"
            strSQL = strSQL & " ExpBoardIndex = N'" & m_ExpBoardIndex & "',"
            strSQL = strSQL & " OutputID = N'" & m_OutputID & "',"
            strSQL = strSQL & " OutputName = N'" & Replace(strOutputName, "'", "''") & "',"
            strSQL = strSQL & " OutputLocationArea = N'" & Replace(strLocationArea, "'", "''") & "',"
            strSQL = strSQL & " OutputLocationFloor = N'" & Replace(strLocationFloor, "'", "''") & "',"
            strSQL = strSQL & " OutputType = N'" & strOutputType & "',"
            strSQL = strSQL & " OutputTimeschedule = N'" & strTimeschedule & "',"
            strSQL = strSQL & " OutputMemo = N'" & Replace(strMemo, "'", "''") & "',"
            strSQL = strSQL & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL = strSQL & " LastUpdateLoginID = N'" & CyteTecon.Common.gLoginID & "',"
            strSQL = strSQL & " LastUpdateIP = N'192.0.0.1',"
            strSQL = strSQL & " OutputTimescheduleOption = N'" & strTimescheduleOption & "',"
            strSQL = strSQL & " OutputEnable = N'" & strEnable & "'"
            strSQL = strSQL & " WHERE DeviceID =N'" & m_DeviceID & "'"
            strSQL = strSQL & " And ExpBoardType =N'" & m_ExpBoardType & "'"
            strSQL = strSQL & " And ExpBoardIndex =N'" & m_ExpBoardIndex & "'"
            strSQL = strSQL & " And OutputID =N'" & m_OutputID & "'"

        End If

        ' m_OutputName is refreshed only after this call, so an early exit above leaves it
        ' unchanged for the next duplicate comparison.
        cmdExcuteNonQuery(strSQL)

        m_OutputName = strOutputName

        SaveOutputData = True
    End Function
    ''' <summary>
    ''' Checks the name, then the type, then the schedule, and stops at the first failure. It
    ''' focuses that control and attaches the message through ErrorProvider. It returns True only
    ''' when all checks pass. The 50-character limit is measured on the untrimmed text.
    ''' </summary>
    Private Function ValidCheckOutput() As Boolean
        ValidCheckOutput = False
        With teOutputName
            If .Text = "" Then
                .Focus()
                ErrorProvider.SetError(teOutputName, msg0045)
                Exit Function
            End If
            If .Text.Length > 50 Then
                .Focus()
                ErrorProvider.SetError(teOutputName, msg0046)
                Exit Function
            End If
        End With
        With cbeOuType
            If .Text = "" Then
                .Focus()
                ErrorProvider.SetError(cbeOuType, msg0047)
                Exit Function
            End If
        End With
        With cbeOuTimeschedule
            If .Text = "" Then
                .Focus()
                ErrorProvider.SetError(cbeOuTimeschedule, msg0048)
                Exit Function
            End If
        End With

        Return True
    End Function
    ''' <summary>
    ''' ExecuteScalar-style lookup: any row with this exact name gives a non-Nothing first column
    ''' and so returns True. No row gives Nothing and returns False. Quotes are doubled the same way
    ''' as in the UPDATE.
    ''' </summary>
    Private Function CheckOuputNameDuplicate(ByVal strT As String) As Boolean
        Dim strTemp As Object
        Dim strSQL = "SELECT * FROM System_Device_Output WHERE OutputName = N'" & Replace(strT, "'", "''") & "'"
        strTemp = cmdExcuteScalar(strSQL)
        If strTemp = Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same lookup as CheckOuputNameDuplicate, against the expansion-board output table.
    ''' </summary>
    Private Function CheckOuputNameDuplicateExp(ByVal strT As String) As Boolean
        Dim strTemp As Object
        Dim strSQL = "SELECT * FROM System_Device_Output_Exp WHERE OutputName = N'" & Replace(strT, "'", "''") & "'"
        strTemp = cmdExcuteScalar(strSQL)
        If strTemp = Nothing Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Connects through the AxSFC3KPC1 control. When the connection succeeds, it sets the device
    ''' clock between an EnableDevice call with 0 and one with -1. Disconnect is called on every
    ''' path.
    ''' </summary>
    Private Sub FingerprintTSGConnectionTest(ByVal paFingerprintDeviceID As String, ByVal paFingerprintDeviceIP As String, ByVal paFingerprintDevicePort As String, ByVal paFingerprintDevicePassword As String)
        Dim bRes As Boolean
        Dim bSetTime As Boolean

        bRes = AxSFC3KPC1.ConnectTcpip(paFingerprintDeviceID, paFingerprintDeviceIP, paFingerprintDevicePort, paFingerprintDevicePassword)
        If bRes Then

            ' If this EnableDevice call fails, the clock is not set, yet the success message below
            ' still appears, because that message depends only on bRes.
            If AxSFC3KPC1.EnableDevice(paFingerprintDeviceID, 0) Then

                bSetTime = AxSFC3KPC1.SetDeviceTime(paFingerprintDeviceID)


                bSetTime = AxSFC3KPC1.EnableDevice(paFingerprintDeviceID, -1)

            End If
            MsgBox(msg1611, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1612, MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        AxSFC3KPC1.Disconnect(paFingerprintDeviceID)
    End Sub
    ''' <summary>
    ''' Connects with the values currently in teRdFingerprintIPAddress, teRdFingerprintPort and
    ''' teRdFingerprintDeviceID, and sets the device time on success. DisconnectDevice runs whether
    ''' or not the connection succeeded.
    ''' </summary>
    Private Sub FingerprintBSConnectionTest(ByVal paIPAddress As String, ByVal paPort As String, ByVal paDeviceID As String)
        Dim bRes As Boolean

        Dim m_wi As ZenneVio.FingerprintManagementBioStation = New ZenneVio.FingerprintManagementBioStation

        bRes = False
        bRes = m_wi.ConnectDevice(teRdFingerprintIPAddress.Text, teRdFingerprintPort.Text, teRdFingerprintDeviceID.Text, "")
        If bRes Then
            m_wi.SetDeviceTime()
            MsgBox(msg1611, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1612, MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        m_wi.DisconnectDevice()

    End Sub
    ''' <summary>
    ''' For this reader, ConnectDevice returns a UInteger, and any non-zero value counts as
    ''' connected. That value is written into the device ID box, so a result of 541234 makes the box
    ''' show "541234". A zero result clears the box.
    ''' </summary>
    Private Sub FingerprintBS2ConnectionTest(ByVal paIPAddress As String, ByVal paPort As String, ByVal paDeviceID As String)
        Dim bRes As Boolean

        Dim m_wi As ZenneVio.FingerprintManagementBioStation2 = New ZenneVio.FingerprintManagementBioStation2

        bRes = False
        Dim sdkResult As UInteger
        sdkResult = m_wi.ConnectDevice(teRdFingerprintIPAddress.Text, teRdFingerprintPort.Text, "")
        If sdkResult <> 0 Then
            teRdFingerprintDeviceID.Text = sdkResult


            m_wi.SetDeviceTime()
            MsgBox(msg1611, MsgBoxStyle.Information, "VantagePoint")
        Else
            teRdFingerprintDeviceID.Text = ""
            MsgBox(msg1612, MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        m_wi.DisconnectDevice()

    End Sub
    ''' <summary>
    ''' Only reachability is tested here: a ping reply within 3000 ms counts as a successful
    ''' connection.
    ''' </summary>
    Private Sub FingerprintUCConnectionTest(ByVal paIPAddress As String, ByVal paPort As String, ByVal paDeviceID As String)
        Dim bSuccess As Boolean
        bSuccess = False
        bSuccess = My.Computer.Network.Ping(paIPAddress, 3000)
        If bSuccess Then
            MsgBox(msg1611, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1612, MsgBoxStyle.Exclamation, "VantagePoint")
        End If
    End Sub
    ''' <summary>
    ''' Shows the wait cursor while the test runs. It connects with the address, security ID, user
    ''' and password from the iris fields and restores the arrow cursor at the end.
    ''' </summary>
    Private Sub IrisConnectionTest()

        Dim sdkResult As Integer = 0
        Me.Cursor = Cursors.WaitCursor

        Dim m_wi As ZenneVio.IrisManagement = New ZenneVio.IrisManagement

        Dim ModelName As String = cbeRdIrisModel.Text
        Dim IPAddress As String = teRdIrisIPAddress.Text
        Dim SecurityID As String = teRdIrisSecurityID.Text
        Dim UserName As String = teRdIrisUserID.Text
        Dim Password As String = teRdIrisPassword.Text

        ' Any existing connection for this address is dropped before connecting, and dropped again
        ' after the test.
        m_wi.DisconnectDevices(IPAddress)

        sdkResult = m_wi.ConnectToCameras(IPAddress, SecurityID, UserName, Password)
        ' Here a result of 0 means success, the reverse of the BioStation2 test above.
        If sdkResult = 0 Then
            MsgBox(msg1611, MsgBoxStyle.Information, "VantagePoint")
        Else
            MsgBox(msg1612, MsgBoxStyle.Exclamation, "VantagePoint")
        End If

        m_wi.DisconnectDevices(IPAddress)

        Me.Cursor = Cursors.Arrow
    End Sub
#Region "CoIPSearch"

    ''' <summary>
    ''' The socket is bound to server_port and the receive thread started before anything is sent,
    ''' so a fast reply is not missed. If binding fails, for example because the local port is
    ''' already in use, whatever was created is closed and msg0301 is shown.
    ''' </summary>
    Private Sub btCoIPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoIPSearch.Click
        Try
            myUDPClient = New UdpClient(server_port)
            thUDPReceive = New Threading.Thread(AddressOf UDPReceive)
            thUDPReceive.Start()
        Catch
            If thUDPReceive IsNot Nothing Then thUDPReceive.Abort()
            If myUDPClient IsNot Nothing Then myUDPClient.Close()
            MsgBox(msg0301, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End Try

        Try
            ' bGetSet makes the timer copy the decoded reply into the text boxes.
            ' m_bUDPSearchResult only signals that a reply arrived.
            bGetSet = True 'for Get Info

            Dim sendBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(getDeviceInfo.ToCharArray)

            ' The thread and socket were already started above, so they must be torn down before
            ' returning on an empty address.
            If teCoIP.Text = "" Then
                thUDPReceive.Abort()
                myUDPClient.Close()

                teCoIP.Focus()
                ErrorProvider.SetError(teCoIP, msg0009)
                Exit Sub
            End If

            ErrorProvider.Clear()

            ' These defaults stay in the boxes if no device answers before the deadline.
            teCoMACAddress.Text = ""
            teCoGateway.Text = ""
            teCoSubnet.Text = ""
            teCoPort.Text = "2005"
            teCoWebPort.Text = "80"
            teCoPassword.Text = "12345678" 'default
            teCoVersion.Text = ""

            ' Clearing the flag and the m_ fields keeps the timer from showing data left over from
            ' an earlier search.
            m_bUDPSearchResult = False
            m_MACAddress = ""
            m_IPAddress = ""
            m_GateWay = ""
            m_Subnet = ""
            m_Port3 = ""
            m_Port4 = ""
            m_DevicePassword = "" 'default
            m_HardwareVersion = ""
            m_SoftwareVersion = ""
            ' The timer is enabled before the address is parsed. If Parse throws on text such as
            ' "abc", the timer still expires after three seconds and closes the thread and socket.
            tmExpired = Now.AddSeconds(3)
            tmrUDPReceive.Enabled = True
            Dim Dest As IPAddress = IPAddress.Parse(teCoIP.Text)

            Dim strIP As String = Convert.ToString(Dest)

            ' The request goes to the same port number that was bound locally, on the entered
            ' address.
            myUDPClient.Send(sendBytes, sendBytes.Length, strIP, server_port)

        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "VantagePoint")
        End Try

    End Sub


    ''' <summary>
    ''' Runs on the background thread and blocks in Receive, which fills receivePoint with the
    ''' sender's endpoint. It has no exit of its own; the click handler or the timer ends it through
    ''' Abort and Close.
    ''' </summary>
    Private Sub UDPReceive()
        Do While True
            Dim receiveBytes As Byte() = myUDPClient.Receive(receivePoint)

            ' Packets whose source is one of this host's own addresses are skipped.
            If CheckLoopBackIPAddress(receivePoint.Address) = True Then
                Continue Do
            End If

            ' A 42- or 46-byte reply carries network info; only the 46-byte form includes the
            ' version fields at offsets 42 to 45. A 10-byte reply is an error report. Packets of
            ' any other length are ignored.
            If (receiveBytes.Length = 42) Or (receiveBytes.Length = 46) Then    'Common response
                Deserialized(receiveBytes)
            ElseIf receiveBytes.Length = 10 Then    'Errors
                ' In an error packet, bytes 0 to 5 hold the MAC, bytes 6 and 7 a UInt16 code read
                ' in host byte order, and bytes 9 and 8 two name characters in that order. The
                ' error is shown only when the MAC matches strCompMACAddress.
                Dim sCompResult As String = CheckMacAddress(receiveBytes, "Error")
                If sCompResult = strCompMACAddress Then
                    Dim recv As DeviceNetworkInfoError
                    recv = New DeviceNetworkInfoError
                    recv.byteErrorName(0) = receiveBytes(9)
                    recv.byteErrorName(1) = receiveBytes(8)
                    recv.ushortrrorCode = BitConverter.ToUInt16(receiveBytes, 6)

                    Dim sErrorName, sErrorCode, sErrorFinal As String
                    sErrorName = Chr(recv.byteErrorName(0)) & Chr(recv.byteErrorName(1))
                    sErrorCode = recv.ushortrrorCode
                    ' Pads the decimal code to four digits. If bytes 9 and 8 hold "E" and "R" and
                    ' the code is 7, the result is "ER0007". Codes of five digits (10000 to 65535)
                    ' are kept as they are.
                    If sErrorCode.Length = 4 Then
                        sErrorCode = sErrorCode
                    ElseIf sErrorCode.Length = 3 Then
                        sErrorCode = "0" & sErrorCode
                    ElseIf sErrorCode.Length = 2 Then
                        sErrorCode = "00" & sErrorCode
                    ElseIf sErrorCode.Length = 1 Then
                        sErrorCode = "000" & sErrorCode
                    End If

                    sErrorFinal = sErrorName & sErrorCode
                    MsgBox(String.Format("{0} {1}", msg0081, sErrorFinal), MsgBoxStyle.Exclamation, "VantagePoint")
                End If

            End If

        Loop

    End Sub
    ''' <summary>
    ''' Reads the MAC from offset 0 when strType is "Error", otherwise from offset 12, which matches
    ''' the info-packet layout. Hex produces uppercase digits and single digits get a leading zero,
    ''' so bytes 0, 26, 5 ... become "00-1A-05-...".
    ''' </summary>
    Private Function CheckMacAddress(ByVal buffer As Byte(), ByVal strType As String) As String
        Dim sMac(5) As String
        Dim ByteMac(5) As Byte

        CheckMacAddress = ""

        If strType = "Error" Then
            For i As Integer = 0 To 5
                ByteMac(i) = buffer(i)
            Next
        Else
            For i As Integer = 0 To 5
                ByteMac(i) = buffer(i + 12)
            Next
        End If


        For i As Integer = 0 To 5
            sMac(i) = Convert.ToString(Microsoft.VisualBasic.Hex(ByteMac(i)))
        Next i
        CheckMacAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(sMac(0).Length = 1, "0" & sMac(0), sMac(0)), IIf(sMac(1).Length = 1, "0" & sMac(1), sMac(1)), _
                                    IIf(sMac(2).Length = 1, "0" & sMac(2), sMac(2)), IIf(sMac(3).Length = 1, "0" & sMac(3), sMac(3)), _
                                    IIf(sMac(4).Length = 1, "0" & sMac(4), sMac(4)), IIf(sMac(5).Length = 1, "0" & sMac(5), sMac(5)))

    End Function
    ''' <summary>
    ''' Resolves this machine's host name on every call and returns True when receivePoint.Address
    ''' equals any address in the resulting list. Equality compares address family and bytes.
    ''' </summary>
    Private Function CheckLoopBackIPAddress(ByVal IP As System.Net.IPAddress) As Boolean

        CheckLoopBackIPAddress = False

        Dim HostName As String = System.Net.Dns.GetHostName()
        Dim HostEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(HostName)
        Dim IpAddress() As System.Net.IPAddress = HostEntry.AddressList
        Dim i As Integer

        For i = 0 To IpAddress.GetUpperBound(0)
            If IpAddress(i).Equals(receivePoint.Address) Then
                Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' Layout of an info packet: IP at bytes 0-3, gateway 4-7, subnet 8-11, MAC 12-17, server IP
    ''' 18-21, four UInt16 ports at 22, 24, 26 and 28, device type 30-33 and password 34-41, each
    ''' byte as a character, then optional versions at 42 and 44. Every field is turned into a
    ''' string in an m_ field.
    ''' </summary>
    Private Sub Deserialized(ByVal buffer As Byte())
        Dim recv As DeviceNetworkInfo
        recv = New DeviceNetworkInfo

        For i As Integer = 0 To 3
            recv.byteIP(i) = buffer(i)
            recv.byteGateway(i) = buffer(i + 4)
            recv.byteSubnet(i) = buffer(i + 8)
        Next

        For i As Integer = 0 To 5
            recv.byteMACAdd(i) = buffer(i + 12)
        Next

        'Server's IP
        For i As Integer = 0 To 3
            recv.byteServerIP(i) = buffer(i + 18)
        Next

        ' Only ports 3 and 4 reach the form, as the Port and Web Port boxes. Ports 1 and 2, the
        ' server IP and the device type stay in the m_ fields.
        recv.ushortPort1 = BitConverter.ToUInt16(buffer, 22)
        recv.ushortPort2 = BitConverter.ToUInt16(buffer, 24)
        recv.ushortPort3 = BitConverter.ToUInt16(buffer, 26)
        recv.ushortPort4 = BitConverter.ToUInt16(buffer, 28)

        For i As Integer = 0 To 3
            recv.byteDeviceType(i) = buffer(i + 30)
        Next

        For i As Integer = 0 To 7
            recv.bytePassword(i) = buffer(i + 34)
        Next

        If buffer.Length = 46 Then

            recv.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 42)
            recv.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 44)

        End If

        Dim sIPTmp(3) As String
        For i As Integer = 0 To 3
            sIPTmp(i) = Convert.ToString(New [Decimal](recv.byteIP(i)))
        Next
        m_IPAddress = String.Format("{0}.{1}.{2}.{3}", sIPTmp(0), sIPTmp(1), sIPTmp(2), sIPTmp(3))

        For i As Integer = 0 To 3
            sIPTmp(i) = Convert.ToString(New [Decimal](recv.byteGateway(i)))
        Next
        m_GateWay = String.Format("{0}.{1}.{2}.{3}", sIPTmp(0), sIPTmp(1), sIPTmp(2), sIPTmp(3))

        For i As Integer = 0 To 3
            sIPTmp(i) = Convert.ToString(New [Decimal](recv.byteSubnet(i)))
        Next
        m_Subnet = String.Format("{0}.{1}.{2}.{3}", sIPTmp(0), sIPTmp(1), sIPTmp(2), sIPTmp(3))

        Dim sTemp(5) As String
        For i As Integer = 0 To 5
            sTemp(i) = Convert.ToString(Microsoft.VisualBasic.Hex(recv.byteMACAdd(i)))
        Next i
        m_MACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(sTemp(0).Length = 1, "0" & sTemp(0), sTemp(0)), IIf(sTemp(1).Length = 1, "0" & sTemp(1), sTemp(1)), _
                                    IIf(sTemp(2).Length = 1, "0" & sTemp(2), sTemp(2)), IIf(sTemp(3).Length = 1, "0" & sTemp(3), sTemp(3)), _
                                    IIf(sTemp(4).Length = 1, "0" & sTemp(4), sTemp(4)), IIf(sTemp(5).Length = 1, "0" & sTemp(5), sTemp(5)))

        For i As Integer = 0 To 3
            sIPTmp(i) = Convert.ToString(New [Decimal](recv.byteServerIP(i)))
        Next
        m_ServerIP = String.Format("{0}.{1}.{2}.{3}", sIPTmp(0), sIPTmp(1), sIPTmp(2), sIPTmp(3))

        m_Port1 = Convert.ToString(New [Decimal](recv.ushortPort1))
        m_Port2 = Convert.ToString(New [Decimal](recv.ushortPort2))
        m_Port3 = Convert.ToString(New [Decimal](recv.ushortPort3))
        m_Port4 = Convert.ToString(New [Decimal](recv.ushortPort4))

        Dim sDevTmp(3) As String
        For i As Integer = 0 To 3
            ' All four bytes are kept, and a zero byte becomes a NUL character in the string.
            sDevTmp(i) = Convert.ToString(Microsoft.VisualBasic.Chr(recv.byteDeviceType(i)))
        Next
        m_DeviceType = sDevTmp(0) & sDevTmp(1) & sDevTmp(2) & sDevTmp(3)

        Dim sPwdTmp(7) As String
        For i As Integer = 0 To 7
            sPwdTmp(i) = Convert.ToString(Microsoft.VisualBasic.Chr(recv.bytePassword(i)))
        Next
        m_DevicePassword = sPwdTmp(0) & sPwdTmp(1) & sPwdTmp(2) & sPwdTmp(3) & sPwdTmp(4) & sPwdTmp(5) & sPwdTmp(6) & sPwdTmp(7)

        If buffer.Length = 46 Then
            m_HardwareVersion = Format(recv.ushortHardwareVersion, "000")
            m_SoftwareVersion = Format(recv.ushortSoftwareVersion, "000")

            ' A dot goes before the last digit, then before the last four. For example, 10203
            ' becomes "1020.3" and then "10.20.3". A value under 100 is padded to three digits
            ' first, so 99 becomes ".09.9" and the second index is never negative.
            m_HardwareVersion = m_HardwareVersion.Insert(m_HardwareVersion.Length - 1, ".")
            m_HardwareVersion = m_HardwareVersion.Insert(m_HardwareVersion.Length - 4, ".")
            m_SoftwareVersion = m_SoftwareVersion.Insert(m_SoftwareVersion.Length - 1, ".")
            m_SoftwareVersion = m_SoftwareVersion.Insert(m_SoftwareVersion.Length - 4, ".")
        Else
            ' A 42-byte reply has no version bytes, so both versions show this fixed text.
            m_HardwareVersion = "00.00.0"
            m_SoftwareVersion = "00.00.0"
        End If


        ' Set last, so the timer only sees the flag once every m_ field above has been written.
        m_bUDPSearchResult = True  'this parameter is just for Search result. this difference with "bGetSet"
    End Sub
    ''' <summary>
    ''' Stops itself at the start of each tick so it cannot fire again while a message box is open.
    ''' It restarts only when no reply has arrived and the deadline has not passed; both other
    ''' outcomes disable the timer, abort the receive thread and close the socket.
    ''' </summary>
    Private Sub tmrUDPReceive_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUDPReceive.Tick
        Dim tmNow As Date = Now

        tmrUDPReceive.Stop()
        tmNow = Now
        ' The deadline is checked before the result, so a reply first noticed after tmExpired is
        ' still reported as a timeout.
        If tmNow > tmExpired Then
            MsgBox(msg0071, MsgBoxStyle.Exclamation, "VantagePoint")

            tmrUDPReceive.Enabled = False
            thUDPReceive.Abort()
            myUDPClient.Close()
            Exit Sub
        End If

        If m_bUDPSearchResult = True Then
            If bGetSet = True Then
                teCoMACAddress.Text = m_MACAddress
                teCoIP.Text = m_IPAddress
                teCoGateway.Text = m_GateWay
                teCoSubnet.Text = m_Subnet
                ' m_Port3 and m_Port4 fill the same boxes that received the "2005" and "80"
                ' defaults when the search started.
                teCoPort.Text = m_Port3
                teCoWebPort.Text = m_Port4
                teCoPassword.Text = m_DevicePassword
                'HW - FW
                teCoVersion.Text = "H/W: " & m_HardwareVersion & " - F/W: " & m_SoftwareVersion
            End If

            tmrUDPReceive.Enabled = False
            thUDPReceive.Abort()
            myUDPClient.Close()
        Else
            tmrUDPReceive.Start()
        End If

    End Sub

    ''' <summary>
    ''' The MAC caption turns red while the box is empty, which is the case for the whole search
    ''' because the click handler clears it. Color.Empty returns the caption to its default colour.
    ''' </summary>
    Private Sub teCoMACAddress_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teCoMACAddress.EditValueChanged
        If teCoMACAddress.Text.Length > 0 Then
            Me.lbCoMACAddress.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            Me.lbCoMACAddress.AppearanceItemCaption.ForeColor = Color.Red
        End If

    End Sub
#End Region

End Class
