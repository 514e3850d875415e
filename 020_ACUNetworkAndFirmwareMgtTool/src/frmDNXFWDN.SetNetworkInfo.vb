' Builds a request that changes a controller's network settings from the form's text boxes, sends
' it by UDP, then clears the inputs. SetNetworkInfo first copies the entered values into form
' fields, blanks column 9 of the matching grid row, disables the setup buttons and starts
' tmrModifiedView, so later code can compare a reply with what was asked. When txtNewProtocol
' holds "1" it fills a fixed 80-byte packet; otherwise it joins the setDeviceInfo text with a
' 42-byte parameter block. ClearNetworkInfoInput runs after either send path, even when that
' path's Try has caught an exception.
Imports System.Net
Imports System.Net.Sockets
Partial Public Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' paCmd is read only on the new-protocol path: "SNI0" selects UDP_PROT_SNI0 and any other
    ''' value selects UDP_PROT_SNI1.
    ''' </summary>
    Private Sub SetNetworkInfo(ByVal paCmd As String)
        ' A blank field in any of these boxes, or a password shorter than 8 characters, makes the
        ' call do nothing. Device type and OEM code are not tested for blank.
        If txtIP.Text.Trim = "" Or txtGateway.Text.Trim = "" Or txtSubnetMask.Text.Trim = "" Or txtMacAddress.Text.Trim = "" Or txtPort.Text.Trim = "" Or txtWebPort.Text.Trim = "" Or txtWebPassword.Text.Trim.Length < 8 Then
        Else
            ' Kept only when the host has no IPv4 address; otherwise the loop below replaces it
            ' with the first IPv4 address found, whose octets fill bytes 40-43 of the new-protocol
            ' packet.
            Dim broadcastAdd As String = "255.255.255.255"
            Dim nIndex As Integer

            Dim strHostName As String = Dns.GetHostName()
            Dim ipEntry As IPHostEntry = Dns.GetHostEntry(strHostName)

            For nIndex = 0 To ipEntry.AddressList.Length - 1
                If ipEntry.AddressList(nIndex).AddressFamily = Sockets.AddressFamily.InterNetwork Then
                    broadcastAdd = ipEntry.AddressList(nIndex).ToString
                    Exit For
                End If
            Next

            nIndex = 0
            ' On the old-protocol path this array is replaced by the setDeviceInfo bytes, and
            ' rPort is copied in at offset 14, matching this 14-byte size.
            Dim rAddress As Byte() = New Byte(13) {}
            Dim rPort As Byte() = New Byte(41) {} 'Change for extension=>port number
            ' destMac is split into six hex pairs and destIP into four octets; a value with fewer
            ' parts raises an index error inside the later Try.
            Dim destMac As String() = Split(m_DestMac, "-")
            Dim destIP As String() = Split(m_DestIP, ".")
            ' Each dotted part is later stored in a Byte by implicit string conversion, so a part
            ' above 255 or one that is not a number throws inside the Try and is shown in a
            ' message box.
            Dim modIP As String() = Split(txtIP.Text, ".")
            Dim modGW As String() = Split(txtGateway.Text, ".")
            Dim modNW As String() = Split(txtSubnetMask.Text, ".")
            Dim modMac As String() = Split(txtMacAddress.Text, "-")
            Dim compIP As String() = Split(broadcastAdd, ".")
            ' CUShort converts 0 to 65535. This conversion sits outside the Try, so a bad port
            ' is not caught here.
            Dim modPort As UInt16 = CUShort(txtPort.Text)
            'change web info
            Dim modWebPort As UInt16 = CUShort(txtWebPort.Text)
            ' The device type needs at least 4 characters; a shorter one fails when the packet is
            ' built. The password check above ensures at least 8, and only the first 8 are sent.
            Dim modDevType() As Char = txtDeviceType.Text.ToCharArray
            Dim modWebPassword() As Char = txtWebPassword.Text.ToCharArray
            Dim newProtocol As String = txtNewProtocol.Text.Trim
            Dim modOEMCode As String = txtOEMCode.Text

            ' These fields hold what was requested, so code that runs later can compare a device's
            ' reply with the new values.
            m_bChangeMACAddr = False
            mCompMACAddress = txtMacAddress.Text
            m_ModifiedIPAddress = txtIP.Text
            m_ModifiedSubnetmask = txtSubnetMask.Text
            m_ModifiedGateway = txtGateway.Text
            m_ModifiedPort = txtPort.Text
            m_ModifiedWebPort = txtWebPort.Text
            m_ModifiedPassword = txtWebPassword.Text
            ' Pads with spaces and cuts to exactly 16 characters, e.g. "AB" becomes "AB" plus 14
            ' spaces, so the OEM loop can always read 16 characters.
            m_ModifiedOEMCode = Strings.Left(txtOEMCode.Text & "                ", 16)

            If gvControllerList.DataRowCount > 0 Then
                Dim rowIndex As Integer = 0
                Dim MacAddress As String = ""

                ' Compares column 0 with the MAC text exactly, so case and separators must match;
                ' only the first matching row has column 9 cleared.
                Do While rowIndex <= gvControllerList.DataRowCount - 1
                    MacAddress = gvControllerList.GetRowCellValue(rowIndex, gvControllerList.Columns(0))

                    If txtMacAddress.Text = MacAddress Then
                        gvControllerList.SetRowCellValue(rowIndex, gvControllerList.Columns(9), "")
                        Exit Do
                    End If

                    rowIndex = rowIndex + 1
                Loop
            End If

            m_ModifiedMacAddress = ""
            ' The buttons are disabled and the timer is started before any packet is built, so the
            ' timer runs even if building or sending fails below.
            btnNewSetNetMacOem.Enabled = False
            btnNewSetNetworkInfo.Enabled = False
            btnMACSetup.Enabled = False
            btnConnect.Enabled = False

            tmrModifiedView.Enabled = True

            bGetSet = False

            If newProtocol = "1" Then
                'Set Net Command
                'Port 1973 
                Dim UdpRequest As Byte() = New Byte(79) {}
                Dim oemCodeChars() As Char = m_ModifiedOEMCode.ToCharArray
                Dim bytedata As Byte()

                ' Packet layout: 0-3 command code, 4-7 FF, 8-13 current MAC, 14-17 current IP,
                ' 18-21 FF, 22-33 new IP, gateway and mask, 34-39 new MAC, 40-43 local IPv4, 44-47
                ' destination and source ports, 48-51 new port and web port, 52-55 device type,
                ' 56-63 password, 64-79 OEM code.
                Try
                    If paCmd = "SNI0" Then
                        ' BitConverter returns the Int32 bytes in machine byte order, which is low
                        ' byte first on little-endian hosts.
                        bytedata = BitConverter.GetBytes(CInt(UDP_PROT_SNI0))
                    Else
                        bytedata = BitConverter.GetBytes(CInt(UDP_PROT_SNI1))
                    End If
                    UdpRequest(0) = bytedata(0)
                    UdpRequest(1) = bytedata(1)
                    UdpRequest(2) = bytedata(2)
                    UdpRequest(3) = bytedata(3)
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 4) = &HFF
                    Next

                    'MAC Address Start
                    For nIndex = 0 To 5
                        ' Each pair is read as hex, e.g. "1A" becomes "&H1A", then 26.
                        UdpRequest(nIndex + 8) = Convert.ToByte(CDec("&H" & destMac(nIndex)))
                    Next

                    'Ip Address 
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 14) = destIP(nIndex)
                    Next

                    'Destination
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 18) = &HFF
                    Next

                    'Change IP Address 
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 22) = modIP(nIndex)
                    Next

                    'Change Gateway
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 26) = modGW(nIndex)
                    Next

                    'Change Network Address 
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 30) = modNW(nIndex)
                    Next

                    'Change Mac Address
                    For nIndex = 0 To 5
                        UdpRequest(nIndex + 34) = Convert.ToByte(CDec("&H" & modMac(nIndex)))
                    Next

                    'Destination Ip Address

                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 40) = compIP(nIndex)
                    Next

                    'Destination Port Number 
                    bytedata = BitConverter.GetBytes(CType(server_port, UInt16))
                    UdpRequest(44) = bytedata(0)
                    UdpRequest(45) = bytedata(1)

                    'Source Port Number
                    bytedata = BitConverter.GetBytes(CType(1976, UInt16))
                    UdpRequest(46) = bytedata(0)
                    UdpRequest(47) = bytedata(1)

                    'Change Port Number 
                    bytedata = BitConverter.GetBytes(modPort)
                    UdpRequest(48) = bytedata(0)
                    UdpRequest(49) = bytedata(1)

                    'Change WEb Port
                    bytedata = BitConverter.GetBytes(modWebPort)
                    UdpRequest(50) = bytedata(0)
                    UdpRequest(51) = bytedata(1)

                    'Change Web Device's type
                    For nIndex = 0 To 3
                        UdpRequest(nIndex + 52) = Asc(modDevType(nIndex))
                    Next

                    'Change Web Password
                    For nIndex = 0 To 7
                        UdpRequest(nIndex + 56) = Asc(modWebPassword(nIndex))
                    Next

                    'Change OEM Code
                    For nIndex = 0 To 15
                        UdpRequest(nIndex + 64) = Asc(oemCodeChars(nIndex))
                    Next

                    ' Broadcast by default; when chkIPSearch is checked the packet goes only to
                    ' m_DestIP, and a malformed address makes IPAddress.Parse throw into the
                    ' Catch.
                    If chkIPSearch.Checked = False Then
                        myUDPClient.Send(UdpRequest, UdpRequest.Length, "255.255.255.255", server_port)
                    Else
                        Dim strAddress As IPAddress
                        strAddress = IPAddress.Parse(m_DestIP)
                        Dim strDestAddress As String = Convert.ToString(strAddress)
                        myUDPClient.Send(UdpRequest, UdpRequest.Length, strDestAddress, server_port)
                    End If
                Catch nException As Exception
                    MsgBox(nException.ToString)
                End Try
            Else
                Try
                    Dim bytedata As Byte()
                    ' The old protocol sends the setDeviceInfo text as ASCII followed by rPort,
                    ' without the command code or OEM code.
                    rAddress = System.Text.Encoding.ASCII.GetBytes(setDeviceInfo.ToCharArray)
                    ' rPort layout: 0-11 new IP, gateway and mask, 12-17 new MAC, 18-21 new IP
                    ' again, 22-25 destination and source ports, 26-29 new port and web port,
                    ' 30-33 device type, 34-41 password.
                    For nIndex = 0 To 3
                        rPort(nIndex) = modIP(nIndex)
                        rPort(nIndex + 4) = modGW(nIndex)
                        rPort(nIndex + 8) = modNW(nIndex)
                    Next
                    For nIndex = 0 To 5
                        rPort(nIndex + 12) = Convert.ToByte(CDec("&H" & modMac(nIndex)))
                    Next
                    For nIndex = 0 To 3
                        rPort(nIndex + 18) = modIP(nIndex)
                    Next

                    bytedata = BitConverter.GetBytes(CType(server_port, UInt16))
                    rPort(22) = bytedata(0)
                    rPort(23) = bytedata(1)
                    bytedata = BitConverter.GetBytes(CType(1976, UInt16))
                    rPort(24) = bytedata(0)
                    rPort(25) = bytedata(1)
                    bytedata = BitConverter.GetBytes(modPort)
                    rPort(26) = bytedata(0)
                    rPort(27) = bytedata(1)
                    bytedata = BitConverter.GetBytes(modWebPort)
                    rPort(28) = bytedata(0)
                    rPort(29) = bytedata(1)

                    'Change Web Device's type
                    For nIndex = 0 To 3
                        rPort(nIndex + 30) = Asc(modDevType(nIndex))
                    Next

                    'Change Web Password
                    For nIndex = 0 To 7
                        rPort(nIndex + 34) = Asc(modWebPassword(nIndex))
                    Next

                    'Change Combind
                    Dim combind(rAddress.Length + rPort.Length - 1) As Byte
                    For i As Integer = 0 To rAddress.Length - 1
                        combind(i) = rAddress(i)
                    Next
                    For i As Integer = 0 To rPort.Length - 1
                        combind(i + 14) = rPort(i)
                    Next
                    ' This path broadcasts whatever chkIPSearch says.
                    myUDPClient.Send(combind, combind.Length, "255.255.255.255", server_port)
                Catch nException As Exception
                    MsgBox(nException.ToString)
                End Try
            End If

            ClearNetworkInfoInput()
        End If
    End Sub

    ''' <summary>
    ''' txtNewProtocol is left as it is, so the protocol choice carries over to the next call.
    ''' </summary>
    Private Sub ClearNetworkInfoInput()
        txtDeviceType.Text = ""
        txtMacAddress.Text = ""
        txtOEMCode.Text = ""
        txtIP.Text = ""
        txtGateway.Text = ""
        txtSubnetMask.Text = ""
        txtWebPassword.Text = ""
        txtWebPort.Text = ""
        txtPort.Text = ""
    End Sub

    ''' <summary>
    ''' The arrays have no size, so each one must be allocated before any byte is written to it.
    ''' </summary>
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

    Public Delegate Sub SetListViewItemCallback(ByVal ds As DataSet)
End Class
