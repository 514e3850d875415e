Imports System.Threading
Imports CyteTecon
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms

Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Registry
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Imports System.Net
Imports System.Net.Sockets

Partial Public Class EvteTro
    Inherits DevExpress.XtraEditors.XtraForm

    Private receivePoint As IPEndPoint

    ''' <summary>
    ''' Ascii text sent as the 14-byte header of the legacy packet. It has 14 characters, which
    ''' matches the 14-byte bSetDeviceInfo and the hard-coded offset of 14 used when the body is
    ''' appended.
    ''' </summary>
    Const setDeviceInfo As String = "Set_istControl"
    Const UDP_PROT_SNI0 As Integer = &H534E4930

    ''' <summary>
    ''' m_DestMac, m_DestIP and m_OEMCode are copied from the clicked row and are not touched by
    ''' edits to the text boxes. strCompMACAddress is set when a packet is sent, and Start_Receive
    ''' compares each reply's MAC against it.
    ''' </summary>
    Dim m_OEMCode As String, m_DestMac As String, m_DestIP As String, strCompMACAddress As String

    ''' <summary>
    ''' Snapshot of the values last sent. tmrModifiedView copies it into the grid once Start_Receive
    ''' has put a matching MAC into m_ModifiedMacAddress. An empty m_ModifiedMacAddress means no
    ''' matching reply has arrived yet.
    ''' </summary>
    Dim m_ModifiedMacAddress As String, m_ModifiedIPAddress As String, m_ModifiedSubnetmask As String
    Dim m_ModifiedGateway As String, m_ModifiedPort As String, m_ModifiedWebPort As String
    Dim m_ModifiedPassword As String, m_ModifiedDoorControlType As String

    Private Sub lstRegisteredDeviceList1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRegisteredDeviceList1.Click
        Dim strMsg As String

        If gvRegisted1.DataRowCount > 0 Then

            Try
                ' Every exit path calls EndUpdate: the unknown-type branch, the normal end and the
                ' Catch. Any new exit added here must do the same.
                LayoutControlGroup.BeginUpdate()

                txtSetDeviceType.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(1)).ToString

                ' The options depend on the device type. They use the same item strings that
                ' SaveDeviceData maps to stored door control codes, so the two lists must change
                ' together.
                cbeDoorControlType.Properties.Items.Clear()
                Select Case txtSetDeviceType.Text.Trim
                    Case "VC2M"
                        cbeDoorControlType.Properties.Items.Add(itmD2XDT2)
                        cbeDoorControlType.Properties.Items.Add(itmD2XDT1)
                    Case "VC4"
                        cbeDoorControlType.Properties.Items.Add(itmD4XDT4)
                        cbeDoorControlType.Properties.Items.Add(itmD4XDT3)
                        cbeDoorControlType.Properties.Items.Add(itmD4XDT2)
                    Case "VC8"
                        cbeDoorControlType.Properties.Items.Add(itmD8XDT8)
                        cbeDoorControlType.Properties.Items.Add(itmD8XDT7)
                        cbeDoorControlType.Properties.Items.Add(itmD8XDT6)
                        cbeDoorControlType.Properties.Items.Add(itmD8XDT5)
                        cbeDoorControlType.Properties.Items.Add(itmD8XDT4)
                    Case "VC2"
                        cbeDoorControlType.Properties.Items.Add(itmD2SDT2)
                        cbeDoorControlType.Properties.Items.Add(itmD2SDT1)
                    Case Else
                        strMsg = "Wrong Device Type - " & txtSetDeviceType.Text
                        MsgBox(strMsg, MsgBoxStyle.Exclamation, "VantagePoint")
                        LayoutControlGroup.EndUpdate()
                        Exit Sub
                End Select

                ' An empty door control cell selects the first option, so a VC4 row shows
                ' itmD4XDT4.
                If gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(2)).ToString = "" Then
                    cbeDoorControlType.SelectedIndex = 0
                Else
                    cbeDoorControlType.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(2)).ToString
                End If

                txtSetIPAddress.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(3)).ToString
                ' Cells are read by position. Column 5 is the subnet and column 4 is the gateway,
                ' in the order setGridDataSource captions them.
                txtSetSubnetmask.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(5)).ToString
                txtSetGateway.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(4)).ToString
                txtSetPort.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(6)).ToString
                txtSetMACAddress.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(0)).ToString
                txtSetWebPort.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(7)).ToString
                txtSetPassword.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(8)).ToString

                ' Column 14 is compared with an upper-case "V", while column 13 uses a lower-case
                ' "v" for the modified mark.
                ceNewProtocol.Checked = IIf(gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(14)).ToString = "V", True, False)
                txtOEMCode.Text = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(12)).ToString

                ' These keep the row's current MAC and IP. The new-protocol packet addresses the
                ' device by these values even when the user has typed a new MAC or IP.
                m_DestMac = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(0)).ToString
                m_DestIP = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(3)).ToString
                m_OEMCode = gvRegisted1.GetRowCellValue(gvRegisted1.FocusedRowHandle, gvRegisted1.Columns(12)).ToString

                btnSetDeviceNetwork.ForeColor = Color.OrangeRed
                btnSetDeviceNetwork.Enabled = True
                LayoutControlGroup.EndUpdate()
            Catch ex As Exception
                LayoutControlGroup.EndUpdate()
                btnSetDeviceNetwork.Enabled = False
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "VantagePoint")
            End Try

        Else
            btnSetDeviceNetwork.Enabled = False

        End If
    End Sub

    Private Sub lstRegisteredDeviceList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRegisteredDeviceList1.DoubleClick
        RemoveRegisteredDeviceItem()
    End Sub

    Private Sub lstSearchedDeviceList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSearchedDeviceList.DoubleClick
        AddSearchedDeviceItem()

    End Sub

    ''' <summary>
    ''' The check box also decides, in btnSetDeviceNetwork_Click, whether a new-protocol packet is
    ''' broadcast or sent straight to the row's IP.
    ''' </summary>
    Private Sub chkIPSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIPSearch.CheckedChanged

        If chkIPSearch.Checked = True Then
            txtIPSearch.Enabled = True
        Else
            txtIPSearch.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The fields are validated first. A UdpClient is then bound to server_port and a receive
    ''' thread is started before any packet goes out, so a fast reply is not missed. Next the code
    ''' builds an 80-byte new-protocol packet or a 56-byte legacy packet, sends it and clears the
    ''' inputs. The grid is updated later by tmrModifiedView, not here.
    ''' </summary>
    Private Sub btnSetDeviceNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDeviceNetwork.Click
        Dim m_strDestMac() As String, m_strDestIP() As String
        Dim strBuffer As String

        ' Any blank field exits without a message. The OEM code and the door control type are not
        ' part of this check.
        If txtSetIPAddress.Text.Trim = "" Or _
            txtSetSubnetmask.Text.Trim = "" Or _
            txtSetGateway.Text.Trim = "" Or _
            txtSetPort.Text.Trim = "" Or _
            txtSetDeviceType.Text.Trim = "" Or _
            txtSetMACAddress.Text.Trim = "" Or _
            txtSetWebPort.Text.Trim = "" Or _
            txtSetPassword.Text.Trim = "" Then

            Exit Sub

        End If

        If gvRegisted1.DataRowCount = 0 Then
            Exit Sub
        End If

        Dim bSetDeviceNewInfo As Byte()
        ' The header array is replaced by the result of GetBytes. The body is 42 bytes, indexes 0
        ' to 41.
        Dim bSetDeviceInfo As Byte() = New Byte(13) {}
        Dim bSetDeviceBuffer As Byte() = New Byte(41) {}

        ' A MAC written as six dash-separated hex pairs splits into six parts, and an IPv4 address
        ' splits into four. Fewer parts throw later, inside the packet builders' Try blocks.
        m_strDestMac = Split(m_DestMac, "-")
        m_strDestIP = Split(m_DestIP, ".")

        Dim m_IPAddress() As String = Split(txtSetIPAddress.Text, ".")
        Dim m_SubnetMask() As String = Split(txtSetSubnetmask.Text, ".")
        Dim m_Gateway() As String = Split(txtSetGateway.Text, ".")
        Dim m_MacAddress() As String = Split(txtSetMACAddress.Text, "-")
        ' The server address comes from a fixed literal, not from settings.
        Dim m_ServerIPAddress() As String = Split("192.168.100.150", ".")

        Dim bConvert() As Byte
        Dim i As Integer
        Dim strDoorControlType As String
        Dim cDoorControlType As Char()

        Dim sPort As UInt16
        Dim sWebPort As UInt16
        Dim cPassword As Char()
        Dim bNewProtocol As Boolean
        Dim cOEMCode As Char()
        Dim byteSendBytes As Byte()

        ' TryParse rejects negative values and anything above 65535. A password shorter than 8
        ' characters is refused. A longer one is accepted, but only its first 8 characters are
        ' sent.
        If Not UInt16.TryParse(txtSetPort.Text, sPort) Then
            MsgBox(msg0012, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        ElseIf Not UInt16.TryParse(txtSetWebPort.Text, sWebPort) Then
            MsgBox(msg0013, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        ElseIf txtSetPassword.Text.Length < 8 Then
            MsgBox(msg0049, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If
        cPassword = txtSetPassword.Text.ToCharArray
        bNewProtocol = ceNewProtocol.Checked

        ' The untrimmed device type text is matched here. Any other text exits without a message.
        Select Case txtSetDeviceType.Text
            Case "VC2M"
                strDoorControlType = "CD2X"
            Case "VC4"
                strDoorControlType = "CD4X"
            Case "VC8"
                strDoorControlType = "CD8X"
            Case "VC2"
                strDoorControlType = "CD2S"
            Case Else
                Exit Sub
        End Select

        ' The result is always 4 characters, which fill the 4-byte door code field.
        cDoorControlType = strDoorControlType.ToCharArray

        ' Replies are formatted as upper-case hex pairs joined by dashes, as in 00-1A-2B-3C-4D-5E.
        ' The typed MAC must use that exact form to be recognised as the answering device.
        strCompMACAddress = txtSetMACAddress.Text

        m_ModifiedIPAddress = txtSetIPAddress.Text
        m_ModifiedSubnetmask = txtSetSubnetmask.Text
        m_ModifiedGateway = txtSetGateway.Text
        m_ModifiedPort = txtSetPort.Text
        m_ModifiedWebPort = txtSetWebPort.Text
        m_ModifiedPassword = txtSetPassword.Text
        m_ModifiedDoorControlType = cbeDoorControlType.Text

        ' Clears the "v" mark on the row with this MAC, so the row goes back to the title colour
        ' until the device confirms.
        For i = 0 To gvRegisted1.DataRowCount - 1
            strBuffer = gvRegisted1.GetRowCellValue(i, gvRegisted1.Columns(0))
            If txtSetMACAddress.Text = strBuffer Then
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(13), "")
                Exit For
            End If
        Next

        ' Reset before the receive thread starts, so a match left over from an earlier send is not
        ' taken as this reply.
        m_ModifiedMacAddress = ""

        Try
            ' The client binds the same port the packets are sent to. A port already in use
            ' throws, and the Catch reports it with msg0301.
            myUDPClient = New UdpClient(server_port)

            StartReceive = New Thread(New ThreadStart(AddressOf Start_Receive))
            StartReceive.Start()

            ' Deadline three seconds ahead, for the expiry timer enabled on the next line.
            tmExpired = Now.AddSeconds(3)

            tmrUDPReceiveExpire.Enabled = True

        Catch

            StartReceive.Abort()
            myUDPClient.Close()

            MsgBox(msg0301, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub

        End Try

        ' The button stays disabled until tmrModifiedView sees a matching reply and enables it
        ' again.
        btnSetDeviceNetwork.Enabled = False

        tmrModifiedView.Enabled = True

        ' With bGetSet False, Start_Receive checks the MAC of 42, 46 and 86-byte replies against
        ' strCompMACAddress.
        bGetSet = False

        ' Layout of the 80-byte packet: 0-3 signature, 4-7 FF, 8-13 current MAC, 14-17 current IP,
        ' 18-21 FF, 22-25 new IP, 26-29 gateway, 30-33 subnet, 34-39 new MAC, 40-43 server IP,
        ' 44-45 server port, 46-47 the value 1976, 48-49 port, 50-51 web port, 52-55 door code,
        ' 56-63 password, 64-79 OEM code. Two-byte values are little-endian.
        If bNewProtocol = True Then
            ReDim bSetDeviceNewInfo(79)
            ' The OEM code needs at least 16 characters. A shorter one throws inside the loop at
            ' index 64, and the packet is not sent.
            cOEMCode = m_OEMCode.ToCharArray
            Try
                bConvert = BitConverter.GetBytes(UDP_PROT_SNI0)
                bSetDeviceNewInfo(0) = bConvert(0)
                bSetDeviceNewInfo(1) = bConvert(1)
                bSetDeviceNewInfo(2) = bConvert(2)
                bSetDeviceNewInfo(3) = bConvert(3)

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 4) = 255
                Next

                For i = 0 To 5
                    ' "1A" becomes "&H1A", which CDec reads as 26, stored as byte 26.
                    bSetDeviceNewInfo(i + 8) = Convert.ToByte(CDec("&H" + m_strDestMac(i)))
                Next

                For i = 0 To 3
                    ' Each dotted part is converted from a string to a Byte. A part above 255, or
                    ' one that is not numeric, throws into the Catch.
                    bSetDeviceNewInfo(i + 14) = m_strDestIP(i)
                Next

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 18) = 255
                Next

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 22) = m_IPAddress(i)
                Next

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 26) = m_Gateway(i)
                Next

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 30) = m_SubnetMask(i)
                Next

                For i = 0 To 5
                    bSetDeviceNewInfo(i + 34) = Convert.ToByte(CDec("&H" + m_MacAddress(i)))
                Next

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 40) = m_ServerIPAddress(i)
                Next

                ' Only the low two bytes are kept, low byte first: a port of 5000 (hex 1388) gives
                ' 88 then 13.
                bConvert = BitConverter.GetBytes(server_port)
                bSetDeviceNewInfo(44) = bConvert(0)
                bSetDeviceNewInfo(45) = bConvert(1)

                bConvert = BitConverter.GetBytes(1976)
                bSetDeviceNewInfo(46) = bConvert(0)
                bSetDeviceNewInfo(47) = bConvert(1)

                bConvert = BitConverter.GetBytes(sPort)
                bSetDeviceNewInfo(48) = bConvert(0)
                bSetDeviceNewInfo(49) = bConvert(1)

                bConvert = BitConverter.GetBytes(sWebPort)
                bSetDeviceNewInfo(50) = bConvert(0)
                bSetDeviceNewInfo(51) = bConvert(1)

                For i = 0 To 3
                    bSetDeviceNewInfo(i + 52) = Asc(cDoorControlType(i))
                Next

                For i = 0 To 7
                    bSetDeviceNewInfo(i + 56) = Asc(cPassword(i))
                Next

                For i = 0 To 15
                    bSetDeviceNewInfo(i + 64) = Asc(cOEMCode(i))
                Next

                ' Unchecked sends a broadcast. Checked sends to the row's IP, taken from m_DestIP
                ' and not from txtIPSearch. IPAddress.Parse throws on a malformed address.
                If Not chkIPSearch.Checked Then
                    myUDPClient.Send(bSetDeviceNewInfo, bSetDeviceNewInfo.Length, "255.255.255.255", server_port)
                Else
                    Dim destAddress As IPAddress = IPAddress.Parse(m_DestIP)
                    Dim sendToIP As String = Convert.ToString(destAddress)
                    myUDPClient.Send(bSetDeviceNewInfo, bSetDeviceNewInfo.Length, sendToIP, server_port)
                End If
            Catch ex As Exception
                ' A build or send failure is reported here, but the receive thread, the expiry
                ' timer and tmrModifiedView keep running.
                MsgBox(ex.ToString, MsgBoxStyle.Information, "VantagePoint")
            End Try
        Else
            ' Legacy body layout: 0-3 IP, 4-7 gateway, 8-11 subnet, 12-17 MAC, 18-21 server IP,
            ' 22-23 server port, 24-25 the value 1976, 26-27 port, 28-29 web port, 30-33 door
            ' code, 34-41 password. It carries no target MAC, target IP or OEM code, and it is
            ' broadcast whatever chkIPSearch says.
            Try
                bSetDeviceInfo = System.Text.Encoding.ASCII.GetBytes(setDeviceInfo.ToCharArray)

                For i = 0 To 3
                    bSetDeviceBuffer(i) = m_IPAddress(i)
                    bSetDeviceBuffer(i + 4) = m_Gateway(i)
                    bSetDeviceBuffer(i + 8) = m_SubnetMask(i)
                Next

                For i = 0 To 5
                    bSetDeviceBuffer(i + 12) = Convert.ToByte(CDec("&H" + m_MacAddress(i)))
                Next

                For i = 0 To 3
                    bSetDeviceBuffer(i + 18) = m_ServerIPAddress(i)
                Next

                bConvert = BitConverter.GetBytes(server_port)
                bSetDeviceBuffer(22) = bConvert(0)
                bSetDeviceBuffer(23) = bConvert(1)

                bConvert = BitConverter.GetBytes(1976)
                bSetDeviceBuffer(24) = bConvert(0)
                bSetDeviceBuffer(25) = bConvert(1)

                bConvert = BitConverter.GetBytes(sPort)
                bSetDeviceBuffer(26) = bConvert(0)
                bSetDeviceBuffer(27) = bConvert(1)

                bConvert = BitConverter.GetBytes(sWebPort)
                bSetDeviceBuffer(28) = bConvert(0)
                bSetDeviceBuffer(29) = bConvert(1)

                For i = 0 To 3

                    bSetDeviceBuffer(i + 30) = Asc(cDoorControlType(i))
                Next

                For i = 0 To 7

                    bSetDeviceBuffer(i + 34) = Asc(cPassword(i))
                Next

                ' 14 header bytes plus 42 body bytes give an upper bound of 55, which is 56 bytes.
                ReDim byteSendBytes(bSetDeviceInfo.Length + bSetDeviceBuffer.Length - 1)

                For i = 0 To bSetDeviceInfo.Length - 1
                    byteSendBytes(i) = bSetDeviceInfo(i)
                Next

                For i = 0 To bSetDeviceBuffer.Length - 1
                    ' The offset of 14 is the header length, so it must follow any change to
                    ' setDeviceInfo.
                    byteSendBytes(i + 14) = bSetDeviceBuffer(i)
                Next

                myUDPClient.Send(byteSendBytes, byteSendBytes.Length, "255.255.255.255", server_port)

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Information, "VantagePoint")
            End Try
        End If

        ' The inputs are cleared even when building or sending failed. The m_Modified snapshot is
        ' kept for the timer.
        ClearInputText()

    End Sub

    Private Sub btToAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btToAdd.Click
        AddSearchedDeviceItem()
    End Sub

    Private Sub btToRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btToRemove.Click
        RemoveRegisteredDeviceItem()

    End Sub

    ''' <summary>
    ''' The timer is stopped while it works and restarted whenever no reply has matched yet. On a
    ''' match it copies the snapshot into the row, marks the row with "v" (gvRegisted1_RowStyle then
    ''' draws it dark orange), clears the snapshot, re-enables the Set button and turns itself off.
    ''' </summary>
    Private Sub tmrModifiedView_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrModifiedView.Tick
        Dim strBuffer As String
        Dim i As Integer

        tmrModifiedView.Stop()

        If m_ModifiedMacAddress = "" Then
            tmrModifiedView.Start()
            Exit Sub
        End If

        ' The row is found by its MAC cell. If no row matches the reported MAC, polling continues
        ' on the next tick.
        For i = 0 To gvRegisted1.DataRowCount - 1
            strBuffer = gvRegisted1.GetRowCellValue(i, gvRegisted1.Columns(0))
            If m_ModifiedMacAddress = strBuffer Then

                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(0), m_ModifiedMacAddress)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(2), m_ModifiedDoorControlType)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(3), m_ModifiedIPAddress)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(4), m_ModifiedGateway)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(5), m_ModifiedSubnetmask)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(6), m_ModifiedPort)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(7), m_ModifiedWebPort)
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(8), m_ModifiedPassword)
                ' The "v" mark is cleared again by AddSearchedDeviceItem or by the next send to
                ' this MAC.
                gvRegisted1.SetRowCellValue(i, gvRegisted1.Columns(13), "v")

                m_ModifiedMacAddress = ""
                m_ModifiedIPAddress = ""
                m_ModifiedSubnetmask = ""
                m_ModifiedGateway = ""
                m_ModifiedPort = ""
                m_ModifiedWebPort = ""
                m_ModifiedPassword = ""

                btnSetDeviceNetwork.Enabled = True

                tmrModifiedView.Enabled = False

                Exit Sub

            End If
        Next

        tmrModifiedView.Start()

    End Sub

    ''' <summary>
    ''' Runs on the background thread and loops until Receive raises a SocketException, for example
    ''' when myUDPClient is closed. Packets are sorted by length: 42, 46 and 86 bytes are set
    ''' replies, 10 bytes is an error, and any other packet of 4 bytes or more is checked for a
    ''' 4-byte tag.
    ''' </summary>
    Private Sub Start_Receive()
        Dim strRcvCompMACAddress As String
        Dim receiveBytes As [Byte]()
        Dim deserilizedDevExc As DeviceNetworkInfoError

        While True
            Try
                ' Receive blocks until a packet arrives and writes the sender into receivePoint.
                receiveBytes = myUDPClient.Receive(receivePoint)
            Catch ex As SocketException
                Exit Sub
            End Try

            ' The client listens on the same port it broadcasts to, so this machine's own packets
            ' come back and are dropped here.
            If CheckLoopBackIPAddress(receivePoint.Address) Then
                Continue While
            End If

            If receiveBytes.Length = 42 Or receiveBytes.Length = 46 Or receiveBytes.Length = 86 Then

                ' The full reply goes to Deserialized before the MAC check.
                Deserialized(receiveBytes)

                If bGetSet = False Then

                    ' In these replies the MAC sits in bytes 12 to 17.
                    strRcvCompMACAddress = CheckMacAddress(receiveBytes, "GetSet")

                    If strRcvCompMACAddress = strCompMACAddress Then
                        ' Written on the receive thread and read by tmrModifiedView on the form's
                        ' thread. This one string field is the whole handoff between them.
                        m_ModifiedMacAddress = strRcvCompMACAddress
                    End If
                End If

            ElseIf receiveBytes.Length = 10 Then
                Dim strErrorName As String, strErrorCode As String
                Dim strErrorText As String

                ' Error packets put the MAC in bytes 0-5 and a little-endian code in bytes 6-7.
                ' They hold two name characters, read from byte 9 first and then byte 8. If byte 9
                ' is "E" and byte 8 is "R", with code bytes 2A 00, the text becomes ER0042.
                strRcvCompMACAddress = CheckMacAddress(receiveBytes, "Error")

                If strRcvCompMACAddress = strCompMACAddress Then


                    deserilizedDevExc = New DeviceNetworkInfoError

                    deserilizedDevExc.byteErrorName(0) = receiveBytes(9)
                    deserilizedDevExc.byteErrorName(1) = receiveBytes(8)

                    deserilizedDevExc.ushortErrorCode = BitConverter.ToUInt16(receiveBytes, 6)

                    strErrorName = Chr(deserilizedDevExc.byteErrorName(0)) & Chr(deserilizedDevExc.byteErrorName(1))
                    strErrorCode = deserilizedDevExc.ushortErrorCode

                    ' Left-pads the code to four digits: 42 becomes "0042". Five-digit codes, up
                    ' to 65535, are left as they are.
                    Select Case strErrorCode.Length
                        Case 4
                            strErrorCode = CStr(strErrorCode)
                        Case 3
                            strErrorCode = "0" & CStr(strErrorCode)
                        Case 2
                            strErrorCode = "00" & CStr(strErrorCode)
                        Case 1
                            strErrorCode = "000" & CStr(strErrorCode)
                        Case Else
                    End Select

                    strErrorText = strErrorName & strErrorCode
                    ' BeginInvoke shows the box on the form's thread without blocking, so
                    ' receiving continues.
                    Me.BeginInvoke(Sub() MsgBox(strErrorText, MsgBoxStyle.Exclamation, "VantagePoint"))

                End If

            ElseIf receiveBytes.Length >= 4 Then
                ' The tag is read reversed, so a sender that writes it as a little-endian integer,
                ' as UDP_PROT_SNI0 is written, matches. Tags other than GNI0 and SNI0 are ignored.
                ' A tagged packet of 10, 42, 46 or 86 bytes never reaches this branch.
                Select Case StrReverse(System.Text.Encoding.UTF8.GetString(receiveBytes, 0, 4))
                    Case "GNI0"
                        DeserializedNew(receiveBytes, "GNI0")
                    Case "SNI0"
                        DeserializedNew(receiveBytes, "SNI0")
                End Select
            End If

        End While

    End Sub

    ''' <summary>
    ''' Takes the MAC from bytes 0-5 for "Error" and from bytes 12-17 otherwise. Each byte becomes
    ''' two upper-case hex digits, so bytes 0 and 26 give "00-1A".
    ''' </summary>
    Private Function CheckMacAddress(ByVal buffer() As Byte, ByVal strType As String) As String
        Dim strMacAddress As String = ""
        Dim byteMacAddress As Byte() = New Byte(5) {}
        Dim hexMac() As String = New String(5) {}

        Dim i As Integer

        If strType = "Error" Then
            For i = 0 To 5
                byteMacAddress(i) = buffer(i)
            Next
        Else
            For i = 0 To 5
                byteMacAddress(i) = buffer(i + 12)
            Next
        End If

        For i = 0 To 5
            ' Hex gives no leading zero: 10 gives "A", which is padded to "0A" below.
            hexMac(i) = Convert.ToString(Hex(byteMacAddress(i)))
        Next

        strMacAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(hexMac(0).Length = 1, "0" & hexMac(0), hexMac(0)), _
                                                                IIf(hexMac(1).Length = 1, "0" & hexMac(1), hexMac(1)), _
                                                                IIf(hexMac(2).Length = 1, "0" & hexMac(2), hexMac(2)), _
                                                                IIf(hexMac(3).Length = 1, "0" & hexMac(3), hexMac(3)), _
                                                                IIf(hexMac(4).Length = 1, "0" & hexMac(4), hexMac(4)), _
                                                                IIf(hexMac(5).Length = 1, "0" & hexMac(5), hexMac(5)))

        Return strMacAddress

    End Function

    ''' <summary>
    ''' Compares the sender held in receivePoint with every address DNS lists for this host. The
    ''' lookup runs again for each packet received.
    ''' </summary>
    Private Function CheckLoopBackIPAddress(ByVal IP As IPAddress) As Boolean

        Dim Hostname As String = Dns.GetHostName
        Dim localMachineInfo As IPHostEntry = Dns.GetHostEntry(Hostname)
        Dim ipAddress() As IPAddress = localMachineInfo.AddressList
        Dim n As Integer

        For n = 0 To ipAddress.GetUpperBound(0)
            If ipAddress(n).Equals(receivePoint.Address) Then
                Return True
            End If
        Next

        Return False

    End Function

End Class
