' Discovers a networked controller and stores its network settings in the database.
' getUDPDeviceInfo binds a UdpClient to the listen port, starts Start_Receive_UDP on a background
' thread, and then sends two requests to the address in modAsyncClientSocket.gIP: a 22-byte header
' request and an ASCII text request. The receive thread sends the first reply from another host to
' UDPDeserialized (older fixed layouts) or UDPDeserializedNew (header layout), chosen by the
' reply's length or header. TCPDeserialized is public and parses the same record with every field
' 8 bytes later. Each parser reads raw fields into a DeviceNetworkInfo, turns them into text in a
' DeviceInfo, and hands that to UpdateDeviceInfo, which updates the System_Device row whose
' DeviceIP equals the reported IP.
Imports System.Text
Imports CyteTecon

Module modDeviceInfo
    'below define information for this application
    Dim myUDPClient As Net.Sockets.UdpClient
    ''' <summary>
    ''' Starts as Nothing. Receive fills it ByRef with the sender of each datagram, and
    ''' CheckLoopBackIPAddress reads its Address.
    ''' </summary>
    Dim receivePoint As Net.IPEndPoint
    ''' <summary>
    ''' Receive thread. It closes the socket and aborts itself after handling the first datagram
    ''' from another host.
    ''' </summary>
    Dim startReceive As Threading.Thread
    ''' <summary>
    ''' Used both as the local port the client binds to and as the destination port of both
    ''' requests, so a datagram sent to this port number on this host reaches the socket.
    ''' </summary>
    Const server_port As Integer = 1973 'Listen port
    Const getDeviceInfo As String = "Get_istControl"
    ''' <summary>
    ''' BitConverter.GetBytes turns this value into the four header bytes of the newer request, in
    ''' the platform's byte order.
    ''' </summary>
    Const UDP_PROT_GNI0 As Integer = 1196312880
    Dim bGetSet As Boolean
    ''' <summary>
    ''' Text form of one device's settings. The parsers fill it from a DeviceNetworkInfo and
    ''' UpdateDeviceInfo writes part of it to System_Device. Any field a parser does not set stays
    ''' Nothing.
    ''' </summary>
    Public Structure DeviceInfo
        Dim strDestIPAddress As String
        Dim strDestMACAddress As String
        Dim strIPAddress As String
        Dim strGateWay As String
        Dim strSubnet As String
        Dim strMACAddress As String
        Dim strServerIP As String
        Dim strPort1 As String
        Dim strPort2 As String
        Dim strPort3 As String
        Dim strPort4 As String
        Dim strDeviceType As String
        Dim strDevicePassword As String
        Dim strHardwareVersion As String
        Dim strSoftwareVersion As String
        Dim strOEMCode As String
        Dim strNewProtocol As String
        Dim strExtBoardType1 As String
        Dim strExtBoardType2 As String
        Dim strExtBoardType3 As String
        Dim strExtBoardType4 As String
        Dim strExtBoardIndex1 As String
        Dim strExtBoardIndex2 As String
        Dim strExtBoardIndex3 As String
        Dim strExtBoardIndex4 As String
        Dim strExtBoardAddr1 As String
        Dim strExtBoardAddr2 As String
        Dim strExtBoardAddr3 As String
        Dim strExtBoardAddr4 As String
        Dim strExtBoardBaudRate1 As String
        Dim strExtBoardBaudRate2 As String
        Dim strExtBoardBaudRate3 As String
        Dim strExtBoardBaudRate4 As String
        Dim strExtBoardHWVer1 As String
        Dim strExtBoardHWVer2 As String
        Dim strExtBoardHWVer3 As String
        Dim strExtBoardHWVer4 As String
        Dim strExtBoardFWVer1 As String
        Dim strExtBoardFWVer2 As String
        Dim strExtBoardFWVer3 As String
        Dim strExtBoardFWVer4 As String
    End Structure

    ''' <summary>
    ''' Starts discovery of the device at modAsyncClientSocket.gIP. The UdpClient constructor runs
    ''' outside any Try, so calling this again while an earlier client still holds server_port
    ''' raises a SocketException. Wait until the receive thread has closed the socket. The listener
    ''' is bound and its thread started before either send, so both requests leave from the port
    ''' that the thread reads.
    ''' </summary>
    Friend Sub getUDPDeviceInfo()
        Dim buffer() As Byte
        Dim byteIP(3) As Byte
        Dim bytePassword(17) As Byte
        'Name myUDPClient to be used for later usign with send and receive
        myUDPClient = New Net.Sockets.UdpClient(server_port)
        'Strart the receive procedure which will be run using different thread
        startReceive = New System.Threading.Thread(AddressOf Start_Receive_UDP)
        ' Background, so a pending Receive does not keep the process alive at exit.
        startReceive.IsBackground = True
        startReceive.Start()

        'To send data, define a receive buffer
        Try
            'Define a temp buffer to save the GNI0 protocol: head "GNI0" followed by 255 bytes
            buffer = New Byte(21) {}
            Dim BuffGNI0 As Byte()
            ' These four bytes from UDP_PROT_GNI0 become positions 0 to 3 of the request.
            BuffGNI0 = BitConverter.GetBytes(UDP_PROT_GNI0)
            'Assing GNI0 value to temp buffer
            buffer(0) = BuffGNI0(0)
            buffer(1) = BuffGNI0(1)
            buffer(2) = BuffGNI0(2)
            buffer(3) = BuffGNI0(3)
            Dim i As Integer
            ' Bytes 4 to 21 are set to 255, so the request is 4 header bytes plus 18 filler bytes,
            ' 22 in all.
            For i = 4 To 21
                buffer(i) = 255
            Next
            'Convert string IP address to IP format subnet mask
            Dim myIP As Net.IPAddress
            Dim myStringIP As String
            'Now just send GNI0 protocol type with 255 at the rest.
            myIP = Net.IPAddress.Parse(modAsyncClientSocket.gIP)
            ' Converting back through IPAddress gives Send the normalized text form of the
            ' address.
            myStringIP = Convert.ToString(myIP)
            'Send the data to specific remote IP adress
            myUDPClient.Send(buffer, buffer.Length, myStringIP, server_port)
        Catch ex As Exception
        End Try
        'Temp buffer to be send to networkClient
        Try
            'ok for backward compatibale function and send the old protocol "Get_istControl"
            bGetSet = True
            ' Plain ASCII bytes of getDeviceInfo, one byte per character, with no terminator or
            ' length prefix.
            buffer = System.Text.Encoding.ASCII.GetBytes(getDeviceInfo.ToCharArray)
            'Convert string IP address to IP format subnet mask
            Dim myIP As Net.IPAddress
            Dim myStringIP As String
            'Now just send "Get_istControl" to ALL devices.
            myIP = Net.IPAddress.Parse(modAsyncClientSocket.gIP)
            myStringIP = Convert.ToString(myIP)
            'Send the data to specific remote IP adress
            myUDPClient.Send(buffer, buffer.Length, myStringIP, server_port)
        Catch ex As Exception
            ' A failure of the text request reaches the caller, while the receive thread keeps
            ' running on the open socket.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the background thread. Receive blocks until a datagram arrives. Datagrams from this
    ''' host's own addresses are ignored and the loop waits again.
    ''' </summary>
    Private Sub Start_Receive_UDP()
        Dim temp1 As String = ""
        'bytesFrom is the name that will be given to the data receive, so it could be used outside
        'The while state will capture everything will be on the udp port.
        Do
            Dim bytesFrom As [Byte]()
            ' Receive updates receivePoint ByRef with the sender, which the loopback check just
            ' below reads.
            bytesFrom = myUDPClient.Receive(receivePoint)
            If CheckLoopBackIPAddress(receivePoint.Address) = False Then
                ' Length is tested before the header, so a datagram of 86, 46 or 42 bytes always
                ' takes the older fixed layout, whatever its first four bytes are.
                If bytesFrom.Length = 86 Or bytesFrom.Length = 46 Or bytesFrom.Length = 42 Then
                    UDPDeserialized(bytesFrom)
                Else
                    ' The first four bytes are decoded as UTF-8 text and reversed, so bytes
                    ' 'A','B','C','D' would compare as "DCBA". A datagram shorter than 4 bytes
                    ' makes GetString throw here.
                    temp1 = StrReverse(Text.Encoding.UTF8.GetString(bytesFrom, 0, 4))
                    Select Case temp1
                        Case "GNI0"
                            UDPDeserializedNew(bytesFrom, "GNI0")
                    End Select

                End If
                ' This line runs after the first reply from another host has been handled,
                ' whatever its length or header. So one call to getUDPDeviceInfo processes at most
                ' one device reply before the receive thread closes the port and ends itself.
                myUDPClient.Close()
                ' Aborting its own thread ends this Do loop.
                startReceive.Abort()
                startReceive = Nothing
            End If
        Loop
    End Sub
    ''' <summary>
    ''' Returns True when the sender recorded in receivePoint matches any address that DNS lists for
    ''' this machine's host name. This keeps datagrams that this host sends to itself from being
    ''' taken as device replies. The lookup runs again for every datagram.
    ''' </summary>
    Private Function CheckLoopBackIPAddress(ByVal IP As Net.IPAddress) As Boolean
        Dim strLocalHost As String = Net.Dns.GetHostName
        Dim i As Integer
        Dim ipArr() As Net.IPAddress
        Dim HostInfo As Net.IPHostEntry
        ' The address list may hold both IPv4 and IPv6 entries. Equals matches only an entry of
        ' the same family with the same bytes.
        HostInfo = Net.Dns.GetHostEntry(strLocalHost)
        'this will return all possible IP, you can loop thru this array to get IP
        ipArr = HostInfo.AddressList
        For i = 0 To ipArr.GetUpperBound(0)
            If (ipArr(i).Equals(receivePoint.Address)) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Parses the older fixed layout. Bytes 0-41 hold the IP at 0-3, gateway 4-7, subnet 8-11, MAC
    ''' 12-17, server IP 18-21, four UInt16 ports at 22, 24, 26 and 28, device type 30-33 and
    ''' password 34-41. A 46-byte reply adds hardware and software versions at 42 and 44. An 86-byte
    ''' reply also adds four 10-byte extension-board records starting at 46. There is no Try, so an
    ''' exception from the database update propagates to the receive loop.
    ''' </summary>
    Sub UDPDeserialized(buffer() As Byte)
        Dim deviceNet As New DeviceNetworkInfo
        Dim i As Integer

        For i = 0 To 3
            deviceNet.byteIP(i) = buffer(i)
            deviceNet.byteGateway(i) = buffer(i + 4)
            deviceNet.byteSubnet(i) = buffer(i + 8)
        Next
        For i = 0 To 5
            deviceNet.byteMACAdd(i) = buffer(i + 12)
        Next
        For i = 0 To 3
            deviceNet.byteServerIP(i) = buffer(i + 18)
        Next

        ' UInt16 values are read in the platform's byte order. For example, bytes 0x50,0x00 give
        ' 80 on a little-endian machine.
        deviceNet.ushotPort1 = BitConverter.ToUInt16(buffer, 22)
        deviceNet.ushotPort2 = BitConverter.ToUInt16(buffer, 24)
        deviceNet.ushotPort3 = BitConverter.ToUInt16(buffer, 26)
        deviceNet.ushotPort4 = BitConverter.ToUInt16(buffer, 28)
        For i = 0 To 3
            deviceNet.byteDeviceType(i) = buffer(i + 30)
        Next
        For i = 0 To 7
            deviceNet.bytePassword(i) = buffer(i + 34)
        Next
        ''This part is new after new discovery protocol - v1.3 and higher
        For i = 0 To 15
            ' Older replies carry no OEM code or protocol flag, so these are zeroed. The
            ' DeviceInfo built below leaves strOEMCode and strNewProtocol unset.
            deviceNet.byteDeviceOEMCode(i) = 0
        Next
        deviceNet.ushortNewProtocol = 0
        ' A 42-byte reply skips this, so the versions stay at their defaults and are shown as
        ' placeholders further down.
        If buffer.Length >= 46 Then
            deviceNet.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 42) '43
            deviceNet.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 44) '45
        End If
        If buffer.Length >= 86 Then
            'Define byte for Ext Board info
            ReDim deviceNet.ushortExtBoardType(3)
            ReDim deviceNet.ushortExtBoardIndex(3)
            ReDim deviceNet.ushortExtBoardAddr(3)
            ReDim deviceNet.ushortExtBoardBaudRate(3)
            ReDim deviceNet.ushortExtBoardHardwareVer(3)
            ReDim deviceNet.ushortExtBoardFirmwareVer(3)

            For i = 0 To 3
                ' Board i occupies bytes 46+10i to 55+10i: type, then address, a UInt32 baud rate
                ' at +2, hardware version at +6 and firmware version at +8. The last board ends at
                ' byte 85, the final byte of an 86-byte reply.
                deviceNet.ushortExtBoardType(i) = buffer(i * 10 + 46) '47
                deviceNet.ushortExtBoardAddr(i) = buffer(i * 10 + 47) '48
                deviceNet.ushortExtBoardBaudRate(i) = BitConverter.ToUInt32(buffer, i * 10 + 48) '50
                deviceNet.ushortExtBoardHardwareVer(i) = BitConverter.ToUInt16(buffer, i * 10 + 52) '54
                deviceNet.ushortExtBoardFirmwareVer(i) = BitConverter.ToUInt16(buffer, i * 10 + 54) '56
            Next
        End If
        Dim myDevice As New DeviceInfo
        Dim temp(3) As String
        For i = 0 To 3
            temp(i) = Convert.ToString(deviceNet.byteIP(i))
        Next
        myDevice.strIPAddress = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
        For i = 0 To 3
            temp(i) = Convert.ToString(deviceNet.byteGateway(i))
        Next
        myDevice.strGateWay = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
        ' GATEWAY INFO IP 
        For i = 0 To 3
            temp(i) = Convert.ToString(deviceNet.byteSubnet(i))
        Next
        myDevice.strSubnet = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
        ' SUBNET INFO IP 
        Dim temp2(5) As String
        For i = 0 To 5
            ' Hex adds no leading zero, so the IIf below pads one-digit values. Byte 10 gives "A"
            ' and then "0A", while byte 255 gives "FF", which stays unchanged.
            temp2(i) = Convert.ToString(Hex(deviceNet.byteMACAdd(i)))
        Next
        myDevice.strMACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(temp2(0).Length = 1, "0" & temp2(0), temp2(0)), _
                                                                        IIf(temp2(1).Length = 1, "0" & temp2(1), temp2(1)), _
                                                                        IIf(temp2(2).Length = 1, "0" & temp2(2), temp2(2)), _
                                                                        IIf(temp2(3).Length = 1, "0" & temp2(3), temp2(3)), _
                                                                        IIf(temp2(4).Length = 1, "0" & temp2(4), temp2(4)), _
                                                                        IIf(temp2(5).Length = 1, "0" & temp2(5), temp2(5)))
        For i = 0 To 3
            temp(i) = Convert.ToString(deviceNet.byteServerIP(i))
        Next
        myDevice.strServerIP = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
        ' Server IP
        myDevice.strPort1 = Convert.ToString(deviceNet.ushotPort1)
        myDevice.strPort2 = Convert.ToString(deviceNet.ushotPort2)
        myDevice.strPort3 = Convert.ToString(deviceNet.ushotPort3)
        myDevice.strPort4 = Convert.ToString(deviceNet.ushotPort4)
        For i = 0 To 3
            ' Chr maps each byte to one character with no trimming, so zero bytes stay in the
            ' string as NUL characters.
            temp(i) = Convert.ToString(Chr(deviceNet.byteDeviceType(i)))
        Next
        myDevice.strDeviceType = temp(0) & temp(1) & temp(2) & temp(3)
        ReDim temp(7)
        For i = 0 To 7
            temp(i) = Convert.ToString(Chr(deviceNet.bytePassword(i)))
        Next
        myDevice.strDevicePassword = temp(0) & temp(1) & temp(2) & temp(3) & temp(4) & temp(5) & temp(6) & temp(7)
        If buffer.Length >= 46 Then
            ' Version text is padded to five digits, then dots are inserted before the last digit
            ' and after the first two. For 104, "00104" becomes "0010.4" and then "00.10.4". For
            ' 12345 the result is "12.34.5".
            myDevice.strHardwareVersion = Right("00000" & Convert.ToString(deviceNet.ushortHardwareVersion), 5)
            myDevice.strSoftwareVersion = Right("00000" & Convert.ToString(deviceNet.ushortSoftwareVersion), 5)
            'to make display like .H/W: 1.04 - or F/W: 1.40 <--- for new format of version
            myDevice.strHardwareVersion = myDevice.strHardwareVersion.Insert(myDevice.strHardwareVersion.Length - 1, ".")
            myDevice.strHardwareVersion = myDevice.strHardwareVersion.Insert(myDevice.strHardwareVersion.Length - 4, ".")
            myDevice.strSoftwareVersion = myDevice.strSoftwareVersion.Insert(myDevice.strSoftwareVersion.Length - 1, ".")
            myDevice.strSoftwareVersion = myDevice.strSoftwareVersion.Insert(myDevice.strSoftwareVersion.Length - 4, ".")
        Else
            ' Placeholder in the same NN.NN.N shape for 42-byte replies.
            myDevice.strHardwareVersion = "__.__._"
            myDevice.strSoftwareVersion = "__.__._"
        End If

        ' Only the IP, subnet, gateway, MAC, ports 3 and 4 and the versions are written. The row
        ' is found by the IP parsed above.
        UpdateDeviceInfo(myDevice)
    End Sub

    ''' <summary>
    ''' Parses a header-tagged reply. It reads the destination MAC at 8-13 and destination IP at
    ''' 14-17, then the device's settings from 22 in the same order as the older layout. After those
    ''' come versions at 64 and 66, a 16-byte OEM code at 68, a board count at 84 and 12-byte board
    ''' records from 85. The reply needs at least 85 + 12 × count bytes; shorter input throws inside
    ''' the Try, and the empty Catch drops it with no database update and no change to gFirmwareVer.
    ''' </summary>
    Private Sub UDPDeserializedNew(buffer() As Byte, paCMD As String)
        Try
            Dim deviceNet As New DeviceNetworkInfo
            Dim temp(3) As String
            Dim i As Integer
            Dim iVersion As Integer
            For i = 0 To 5
                deviceNet.byteDestMACAdd(i) = buffer(i + 8)
            Next
            For i = 0 To 3
                deviceNet.byteDestIP(i) = buffer(i + 14)
            Next
            For i = 0 To 3
                ' The device's own IP is read from offset 22.
                deviceNet.byteIP(i) = buffer(i + 22)
                deviceNet.byteGateway(i) = buffer(i + 26)
                deviceNet.byteSubnet(i) = buffer(i + 30)
            Next
            For i = 0 To 5
                deviceNet.byteMACAdd(i) = buffer(i + 34)
            Next
            For i = 0 To 3
                deviceNet.byteServerIP(i) = buffer(i + 40)
            Next

            deviceNet.ushotPort1 = BitConverter.ToUInt16(buffer, 44)
            deviceNet.ushotPort2 = BitConverter.ToUInt16(buffer, 46)
            deviceNet.ushotPort3 = BitConverter.ToUInt16(buffer, 48)
            deviceNet.ushotPort4 = BitConverter.ToUInt16(buffer, 50)
            For i = 0 To 3
                deviceNet.byteDeviceType(i) = buffer(i + 52)
            Next
            For i = 0 To 7
                deviceNet.bytePassword(i) = buffer(i + 56)
            Next

            ' The versions follow the password directly, as in the 46-byte older layout.
            deviceNet.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 64)
            deviceNet.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 66)
            For i = 0 To 15
                ' A 255 byte is stored as 50, the character "2", so a field of sixteen 255 bytes
                ' becomes sixteen "2" characters.
                If buffer(i + 68) = 255 Then
                    deviceNet.byteDeviceOEMCode(i) = 50 'asc("2")
                Else
                    deviceNet.byteDeviceOEMCode(i) = buffer(i + 68)
                End If
            Next
            deviceNet.ushortNewProtocol = 1
            ''
            deviceNet.ushortExtBoardCount = buffer(84)
            iVersion = deviceNet.ushortExtBoardCount
            If iVersion > 0 Then
                ' ReDim (n) gives n+1 slots, and the loop below fills indexes 0 to n-1.
                ReDim deviceNet.ushortExtBoardType(iVersion)
                ReDim deviceNet.ushortExtBoardIndex(iVersion)
                ReDim deviceNet.ushortExtBoardAddr(iVersion)
                ReDim deviceNet.ushortExtBoardBaudRate(iVersion)
                ReDim deviceNet.ushortExtBoardHardwareVer(iVersion)
                ReDim deviceNet.ushortExtBoardFirmwareVer(iVersion)

                For i = 0 To iVersion - 1
                    ' Board i spans bytes 85+12i to 96+12i: type at +0, index at +1, address at
                    ' +3, a UInt32 baud rate at +4, hardware version at +8 and firmware version at
                    ' +10. Byte +2 is not read. For i = 1, the baud rate comes from bytes 101-104.
                    deviceNet.ushortExtBoardType(i) = buffer(i * 12 + 85)
                    deviceNet.ushortExtBoardIndex(i) = buffer(i * 12 + 86)
                    deviceNet.ushortExtBoardAddr(i) = buffer(i * 12 + 88)
                    deviceNet.ushortExtBoardBaudRate(i) = BitConverter.ToUInt32(buffer, i * 12 + 89)
                    deviceNet.ushortExtBoardHardwareVer(i) = BitConverter.ToUInt16(buffer, i * 12 + 93)
                    deviceNet.ushortExtBoardFirmwareVer(i) = BitConverter.ToUInt16(buffer, i * 12 + 95)
                Next
            End If
            Dim myDevice As New DeviceInfo
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEST IP 
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(3)
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteDestIP(i))
            Next
            ' Only this parser fills strDestIPAddress, and UpdateDeviceInfo does not write it.
            myDevice.strDestIPAddress = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'IP ADDRESS
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteIP(i))
            Next
            myDevice.strIPAddress = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'GATEWAY INFO
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteGateway(i))
            Next
            myDevice.strGateWay = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'SUBNET
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteSubnet(i))
            Next
            myDevice.strSubnet = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' MAC ADDRESS
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(5)
            For i = 0 To 5
                temp(i) = Convert.ToString(Hex(deviceNet.byteMACAdd(i)))
            Next
            myDevice.strMACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(temp(0).Length = 1, "0" & temp(0), temp(0)), _
                                                                            IIf(temp(1).Length = 1, "0" & temp(1), temp(1)), _
                                                                            IIf(temp(2).Length = 1, "0" & temp(2), temp(2)), _
                                                                            IIf(temp(3).Length = 1, "0" & temp(3), temp(3)), _
                                                                            IIf(temp(4).Length = 1, "0" & temp(4), temp(4)), _
                                                                            IIf(temp(5).Length = 1, "0" & temp(5), temp(5)))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Server IP
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteServerIP(i))
            Next
            myDevice.strServerIP = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'DEVICE PORTS
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            myDevice.strPort1 = Convert.ToString(deviceNet.ushotPort1)
            myDevice.strPort2 = Convert.ToString(deviceNet.ushotPort2)
            myDevice.strPort3 = Convert.ToString(deviceNet.ushotPort3)
            myDevice.strPort4 = Convert.ToString(deviceNet.ushotPort4)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'DEVICE TYPE
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(3)
            For i = 0 To 3
                temp(i) = Convert.ToString(Chr(deviceNet.byteDeviceType(i)))
            Next
            myDevice.strDeviceType = temp(0) & temp(1) & temp(2) & temp(3)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEVICE PASSWORD
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(7)
            For i = 0 To 7
                temp(i) = Convert.ToString(Chr(deviceNet.bytePassword(i)))
            Next
            myDevice.strDevicePassword = temp(0) & temp(1) & temp(2) & temp(3) & temp(4) & temp(5) & temp(6) & temp(7)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEVICE VERSION
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            myDevice.strHardwareVersion = Right("00000" & Convert.ToString(deviceNet.ushortHardwareVersion), 5)
            myDevice.strSoftwareVersion = Right("00000" & Convert.ToString(deviceNet.ushortSoftwareVersion), 5)
            'to make display like .H/W: 1.04 - or F/W: 1.40 <--- for new format of version
            myDevice.strHardwareVersion = myDevice.strHardwareVersion.Insert(myDevice.strHardwareVersion.Length - 1, ".")
            myDevice.strHardwareVersion = myDevice.strHardwareVersion.Insert(myDevice.strHardwareVersion.Length - 4, ".")
            myDevice.strSoftwareVersion = myDevice.strSoftwareVersion.Insert(myDevice.strSoftwareVersion.Length - 1, ".")
            myDevice.strSoftwareVersion = myDevice.strSoftwareVersion.Insert(myDevice.strSoftwareVersion.Length - 4, ".")
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEVICE OEM CODE
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(15)
            ' Built one character at a time from all sixteen OEM bytes, with any NUL characters
            ' kept.
            myDevice.strOEMCode = ""
            For i = 0 To 15
                temp(i) = Convert.ToString(Chr(deviceNet.byteDeviceOEMCode(i)))
                myDevice.strOEMCode = myDevice.strOEMCode & temp(i)
            Next

            'Check protocol
            myDevice.strNewProtocol = "1"
            UpdateDeviceInfo(myDevice)
            ' Set after the database update, so if UpdateDeviceInfo throws, the Catch leaves
            ' gFirmwareVer unchanged. It holds the dotted text, for example "01.40.0" for the
            ' value 1400.
            modAsyncClientSocket.gFirmwareVer = myDevice.strSoftwareVersion
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Public parser for the same record layout as UDPDeserializedNew, with every field 8 bytes
    ''' later: device IP at 30, versions at 72 and 74, OEM code at 76, board count at 92 and 12-byte
    ''' board records from 93. The destination MAC and IP are not read, so strDestIPAddress stays
    ''' Nothing. It needs at least 93 + 12 × count bytes; the empty Catch drops shorter input and
    ''' nothing is updated.
    ''' </summary>
    Public Sub TCPDeserialized(buffer() As Byte, paCMD As String)
        Try
            Dim deviceNet As New DeviceNetworkInfo
            Dim temp(3) As String
            Dim i As Integer
            Dim iVersion As Integer
            For i = 0 To 3
                deviceNet.byteIP(i) = buffer(i + 30)
                deviceNet.byteGateway(i) = buffer(i + 34)
                deviceNet.byteSubnet(i) = buffer(i + 38)
            Next
            For i = 0 To 5
                deviceNet.byteMACAdd(i) = buffer(i + 42)
            Next
            For i = 0 To 3
                deviceNet.byteServerIP(i) = buffer(i + 48)
            Next

            deviceNet.ushotPort1 = BitConverter.ToUInt16(buffer, 52)
            deviceNet.ushotPort2 = BitConverter.ToUInt16(buffer, 54)
            deviceNet.ushotPort3 = BitConverter.ToUInt16(buffer, 56)
            deviceNet.ushotPort4 = BitConverter.ToUInt16(buffer, 58)
            For i = 0 To 3
                deviceNet.byteDeviceType(i) = buffer(i + 60)
            Next
            For i = 0 To 7
                deviceNet.bytePassword(i) = buffer(i + 64)
            Next

            deviceNet.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 72)
            deviceNet.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 74)
            For i = 0 To 15
                ' Same 255-to-"2" substitution as in UDPDeserializedNew.
                If buffer(i + 76) = 255 Then
                    deviceNet.byteDeviceOEMCode(i) = 50 'asc("2")
                Else
                    deviceNet.byteDeviceOEMCode(i) = buffer(i + 76)
                End If
            Next
            deviceNet.ushortNewProtocol = 1
            ''
            deviceNet.ushortExtBoardCount = buffer(92)
            iVersion = deviceNet.ushortExtBoardCount
            If iVersion > 0 Then
                ReDim deviceNet.ushortExtBoardType(iVersion)
                ReDim deviceNet.ushortExtBoardIndex(iVersion)
                ReDim deviceNet.ushortExtBoardAddr(iVersion)
                ReDim deviceNet.ushortExtBoardBaudRate(iVersion)
                ReDim deviceNet.ushortExtBoardHardwareVer(iVersion)
                ReDim deviceNet.ushortExtBoardFirmwareVer(iVersion)

                For i = 0 To iVersion - 1
                    deviceNet.ushortExtBoardType(i) = buffer(i * 12 + 93)
                    deviceNet.ushortExtBoardIndex(i) = buffer(i * 12 + 94)
                    deviceNet.ushortExtBoardAddr(i) = buffer(i * 12 + 96)
                    ' Board records start at 93+12i. For i = 0, the baud rate is read from bytes
                    ' 97-100 and the firmware version from 103-104.
                    deviceNet.ushortExtBoardBaudRate(i) = BitConverter.ToUInt32(buffer, i * 12 + 97)
                    deviceNet.ushortExtBoardHardwareVer(i) = BitConverter.ToUInt16(buffer, i * 12 + 101)
                    deviceNet.ushortExtBoardFirmwareVer(i) = BitConverter.ToUInt16(buffer, i * 12 + 103)
                Next
            End If
            Dim myDevice As New DeviceInfo
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'IP ADDRESS
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(3)
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteIP(i))
            Next
            myDevice.strIPAddress = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'GATEWAY INFO
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteGateway(i))
            Next
            myDevice.strGateWay = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'SUBNET
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteSubnet(i))
            Next
            myDevice.strSubnet = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' MAC ADDRESS
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(5)
            For i = 0 To 5
                temp(i) = Convert.ToString(Hex(deviceNet.byteMACAdd(i)))
            Next
            myDevice.strMACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(temp(0).Length = 1, "0" & temp(0), temp(0)), _
                                                                            IIf(temp(1).Length = 1, "0" & temp(1), temp(1)), _
                                                                            IIf(temp(2).Length = 1, "0" & temp(2), temp(2)), _
                                                                            IIf(temp(3).Length = 1, "0" & temp(3), temp(3)), _
                                                                            IIf(temp(4).Length = 1, "0" & temp(4), temp(4)), _
                                                                            IIf(temp(5).Length = 1, "0" & temp(5), temp(5)))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Server IP
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            For i = 0 To 3
                temp(i) = Convert.ToString(deviceNet.byteServerIP(i))
            Next
            myDevice.strServerIP = String.Format("{0}.{1}.{2}.{3}", temp(0), temp(1), temp(2), temp(3))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'DEVICE PORTS
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            myDevice.strPort1 = Convert.ToString(deviceNet.ushotPort1)
            myDevice.strPort2 = Convert.ToString(deviceNet.ushotPort2)
            myDevice.strPort3 = Convert.ToString(deviceNet.ushotPort3)
            myDevice.strPort4 = Convert.ToString(deviceNet.ushotPort4)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'DEVICE TYPE
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(3)
            For i = 0 To 3
                temp(i) = Convert.ToString(Chr(deviceNet.byteDeviceType(i)))
            Next
            myDevice.strDeviceType = temp(0) & temp(1) & temp(2) & temp(3)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEVICE PASSWORD
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(7)
            For i = 0 To 7
                temp(i) = Convert.ToString(Chr(deviceNet.bytePassword(i)))
            Next
            myDevice.strDevicePassword = temp(0) & temp(1) & temp(2) & temp(3) & temp(4) & temp(5) & temp(6) & temp(7)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEVICE VERSION
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            myDevice.strHardwareVersion = Right("00000" & Convert.ToString(deviceNet.ushortHardwareVersion), 5)
            myDevice.strSoftwareVersion = Right("00000" & Convert.ToString(deviceNet.ushortSoftwareVersion), 5)
            'to make display like .H/W: 1.04 - or F/W: 1.40 <--- for new format of version
            myDevice.strHardwareVersion = myDevice.strHardwareVersion.Insert(myDevice.strHardwareVersion.Length - 1, ".")
            myDevice.strHardwareVersion = myDevice.strHardwareVersion.Insert(myDevice.strHardwareVersion.Length - 4, ".")
            myDevice.strSoftwareVersion = myDevice.strSoftwareVersion.Insert(myDevice.strSoftwareVersion.Length - 1, ".")
            myDevice.strSoftwareVersion = myDevice.strSoftwareVersion.Insert(myDevice.strSoftwareVersion.Length - 4, ".")
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' DEVICE OEM CODE
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ReDim temp(15)
            myDevice.strOEMCode = ""
            For i = 0 To 15
                temp(i) = Convert.ToString(Chr(deviceNet.byteDeviceOEMCode(i)))
                myDevice.strOEMCode = myDevice.strOEMCode & temp(i)
            Next

            'Check protocol
            myDevice.strNewProtocol = "1"
            UpdateDeviceInfo(myDevice)
            ' Updated after the row is written, as in UDPDeserializedNew, so an exception from the
            ' update leaves it untouched.
            modAsyncClientSocket.gFirmwareVer = myDevice.strSoftwareVersion

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one UPDATE by joining strings, with each value wrapped as an N'...' Unicode literal,
    ''' and runs it through DatabaseHelper.cmdExcuteNonQuery. The WHERE clause matches DeviceIP
    ''' against the IP the device just reported, so only a row already holding that IP changes. If
    ''' no row matches, nothing is written, and DeviceIP is set to the value it already had.
    ''' </summary>
    Private Sub UpdateDeviceInfo(paDeviceInfo As DeviceInfo)
        Dim strSQL As String = "Update System_Device"
        strSQL &= " SET DeviceIP = N'" & paDeviceInfo.strIPAddress & "',"
        strSQL &= "         DeviceSubnet = N'" & paDeviceInfo.strSubnet & "',"
        strSQL &= "         DeviceGateway = N'" & paDeviceInfo.strGateWay & "',"
        strSQL &= "         DeviceMAC = N'" & paDeviceInfo.strMACAddress & "',"
        ' Port 3 is stored as the device port and port 4 as the web port. Ports 1 and 2, the
        ' server IP, type, password and OEM code are not stored.
        strSQL &= "         DevicePort = N'" & paDeviceInfo.strPort3 & "',"
        strSQL &= "         DeviceWebPort = N'" & paDeviceInfo.strPort4 & "',"
        ' For example, "H/W: 00.10.4 - F/W: 01.40.0".
        strSQL &= "         DeviceVersion = N'" & "H/W: " & paDeviceInfo.strHardwareVersion & " - F/W: " & paDeviceInfo.strSoftwareVersion & "',"
        ' Removing the dots gives the five padded digits, so "01.40.0" becomes "01400". The
        ' placeholder "__.__._" becomes five underscores.
        strSQL &= "         FirmwareVersion = N'" & Replace(paDeviceInfo.strSoftwareVersion, ".", "") & "'"
        strSQL &= " WHERE DeviceIP = N'" & paDeviceInfo.strIPAddress & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)
    End Sub

End Module
