' Listens for UDP replies from devices on the network and routes each datagram by its length: full
' network-info records, OEM-code replies, error replies, or tagged packets whose first four bytes
' name the record type. Start_Receive drives the loop, CheckMacAddress pulls the sender's MAC out
' of each reply, and Deserialized turns a network-info record into form-level strings and adds it
' to the search list. The code shares form state throughout: bGetSet tells search mode from a
' pending set operation, mCompMACAddress holds the MAC whose reply is expected, and the str*
' fields carry the last decoded record.
Imports System.Data
Imports System.Net
Imports System.Net.Sockets

Partial Public Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variable declaration"
#End Region

    ''' <summary>
    ''' Blocking receive loop with no exit condition, so it runs until Receive throws. Each accepted
    ''' datagram is handled by size, and a matching reply clears mCompMACAddress so later copies of
    ''' the same reply do nothing.
    ''' </summary>
    Private Sub Start_Receive()
        Dim buf As Byte()
        Dim strMacAddress As String
        Dim strOEMCode As String 'for OEM code
        Dim i As Integer
        Dim strErrorCode As String 'for error message
        Dim strErrorMsg As String 'for error message
        Dim strErrorCodeMsg As String 'for error message
        Dim udpError As DeviceNetworkInfoError 'for error message
        Dim KeySearch As String

        While True
            ' Receive blocks until a datagram arrives and fills receivePoint with the sender's
            ' endpoint, which the loopback check below reads.
            buf = myUDPClient.Receive(receivePoint)
            ' Datagrams sent from one of this host's own addresses are dropped, so a broadcast the
            ' tool sends out is not parsed as a reply.
            If CheckLoopBackIPAddress(receivePoint.Address) = False Then
                ' 86 bytes is the 46-byte record plus four 10-byte extension-board blocks; 46 adds
                ' hardware and software versions to the 42-byte base record.
                If buf.Length = 48 + 32 + 6 Or buf.Length = 46 Or buf.Length = 42 Then
                    Deserialized(buf)

                    '>GetSet  Search
                    If bGetSet = False Then
                        ' In set mode the reply confirms the change only if its MAC, at offset 12
                        ' of the record, equals the device being changed.
                        strMacAddress = CheckMacAddress(buf, "GetSet")
                        If strMacAddress = mCompMACAddress Then
                            m_ModifiedMacAddress = strMacAddress
                            MsgBox("Done", MsgBoxStyle.Information, "ZENMELIN NFMT")
                            ' Clearing the expected MAC means a repeated reply from the same
                            ' device no longer matches, so the message shows once.
                            mCompMACAddress = ""
                        End If
                    End If
                ElseIf buf.Length = 22 Then
                    ' A 22-byte reply holds the MAC in bytes 0 to 5 and a 16-character OEM code in
                    ' bytes 6 to 21.
                    strMacAddress = CheckMacAddress(buf, "GetSetOEM")
                    If strMacAddress = mCompMACAddress Then
                        m_ModifiedMacAddress = strMacAddress

                        '>For search
                        strOEMCode = ""
                        ' Each byte becomes one character, so padding bytes stay in the string;
                        ' only the display below trims them.
                        For i = 6 To (21)
                            strOEMCode = strOEMCode + Convert.ToString(Chr(buf(i)))
                        Next

                        '> Check it is for group callback or re-setting OEM
                        If bGetSet = True Then
                            txtOEMCode.Text = Trim(strOEMCode)
                        Else
                            ' The comparison uses the untrimmed 16 characters, so mOEMCode must
                            ' include the same padding to report success.
                            If mOEMCode = strOEMCode Then
                                MsgBox("Done", MsgBoxStyle.Information, "ZENMELIN NFMT")
                            Else
                                MsgBox("Failed - Return: " & strOEMCode, MsgBoxStyle.Exclamation, "ZENMELIN NFMT")
                            End If
                        End If

                        '>Reset all variable 
                        mCompMACAddress = ""
                    End If
                ElseIf buf.Length = 10 Then
                    '>Else-if for error message handling
                    strMacAddress = CheckMacAddress(buf, "Error")
                    ' A 10-byte error reply has the MAC in bytes 0 to 5, a 16-bit code in bytes 6
                    ' and 7 and two letters in bytes 8 and 9.
                    If strMacAddress = mCompMACAddress Then
                        udpError = New DeviceNetworkInfoError
                        ' The two name letters are stored in reverse, so byte 9 is read as the
                        ' first letter and byte 8 as the second.
                        udpError.byteErrorName(0) = buf(9)
                        udpError.byteErrorName(1) = buf(8)
                        ' BitConverter reads the code in the machine's byte order; the string
                        ' conversion below turns the number into decimal digits.
                        udpError.ushortErrorCode = BitConverter.ToUInt16(buf, 6)

                        strErrorMsg = Chr(udpError.byteErrorName(0)) & Chr(udpError.byteErrorName(1))
                        strErrorCode = udpError.ushortErrorCode
                        ' Pads the decimal code to four digits, for example 42 becomes 0042; a
                        ' five-digit code such as 12345 is left as it is.
                        If strErrorCode.Length = 4 Then
                            strErrorCode = strErrorCode
                        ElseIf strErrorCode.Length = 3 Then
                            strErrorCode = "0" + strErrorCode
                        ElseIf strErrorCode.Length = 2 Then
                            strErrorCode = "00" + strErrorCode
                        ElseIf strErrorCode.Length = 1 Then
                            strErrorCode = "000" + strErrorCode
                        End If
                        strErrorCodeMsg = strErrorMsg & strErrorCode
                        MsgBox("Failed - Return: " & strErrorCodeMsg, MsgBoxStyle.Exclamation, "ZENMELIN NFMT")

                        '>Reset all variable 
                        mCompMACAddress = ""
                    End If
                ElseIf buf.Length >= 4 Then
                    ' The four-byte tag is read in reverse, so bytes spelling 0ING give GNI0;
                    ' packets with any other tag are ignored.
                    KeySearch = StrReverse(System.Text.Encoding.UTF8.GetString(buf, 0, 4))
                    Select Case KeySearch
                        Case "GNI0"
                            DeserializedNew(buf, KeySearch)
                        Case "SNI0"
                            DeserializedNew(buf, KeySearch)
                        Case "SNI1"
                            DeserializedNew(buf, KeySearch)
                    End Select
                End If
            End If
        End While
    End Sub

    ''' <summary>
    ''' The MAC sits at offset 0 in error and OEM replies and at offset 12 in network-info records;
    ''' any other strType takes the offset-12 path.
    ''' </summary>
    Private Function CheckMacAddress(ByVal buffer As Byte(), ByVal strType As String) As String
        Dim strMACAddresses(5) As String
        Dim byteMACAdd(5) As Byte
        Dim i As Integer
        If strType = "Error" Or strType = "GetSetOEM" Then
            For i = 0 To 5
                byteMACAdd(i) = buffer(i)
            Next

        Else
            For i = 0 To 5
                byteMACAdd(i) = buffer(i + 12)
            Next
        End If

        For i = 0 To 5
            ' Hex gives one or two uppercase digits per byte, for example 10 gives A.
            strMACAddresses(i) = Convert.ToString(Hex(byteMACAdd(i)))
        Next
        ' Single-digit parts get a leading zero, so bytes 0, 10, 255, 1, 2, 3 become
        ' 00-0A-FF-01-02-03, the same format Deserialized produces, so the two compare as strings.
        CheckMacAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(strMACAddresses(0).Length = 1, "0" + strMACAddresses(0), strMACAddresses(0)), IIf(strMACAddresses(1).Length = 1, "0" + strMACAddresses(1), strMACAddresses(1)), IIf(strMACAddresses(2).Length = 1, "0" + strMACAddresses(2), strMACAddresses(2)), IIf(strMACAddresses(3).Length = 1, "0" + strMACAddresses(3), strMACAddresses(3)), IIf(strMACAddresses(4).Length = 1, "0" + strMACAddresses(4), strMACAddresses(4)), IIf(strMACAddresses(5).Length = 1, "0" + strMACAddresses(5), strMACAddresses(5)))
    End Function

    ''' <summary>
    ''' Returns True when the sender's address equals any address listed for this host's name.
    ''' </summary>
    Private Function CheckLoopBackIPAddress(ByVal IP As IPAddress) As Boolean
        Dim strHostname As String
        Dim ipEntry As IPHostEntry
        'Seems like the IPHostEntry will return the Loop-back address, wheras Dns.resolve will give the Ip object based on Hostname
        ipEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim ipAdress As IPAddress() = ipEntry.AddressList
        Dim i As Integer
        For i = 0 To ipAdress.GetUpperBound(0)
            If (ipAdress(i).[Equals](receivePoint.Address)) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads the fixed layout into a DeviceNetworkInfo, turns each field into text held in
    ''' form-level fields, and in search mode adds the device to ListDataSource.
    ''' </summary>
    Private Sub Deserialized(ByVal buffer As Byte())
        Dim wrapper As New DeviceNetworkInfo
        Dim strArr As String()
        Dim i As Integer
        '>For IP,Gateway,Subnet from 0 to 11

        For i = 0 To 3 'For IP,Gateway,Subnet, 
            wrapper.byteIP(i) = buffer(i)
            wrapper.byteGateway(i) = buffer(i + 4)
            wrapper.byteSubnet(i) = buffer(i + 8)
        Next

        '> MacAddress starts from 12 to 17
        For i = 0 To 5
            wrapper.byteMACAdd(i) = buffer(i + 12)
        Next

        '>Server IP Address from 18 to 21
        For i = 0 To 3
            wrapper.byteServerIP(i) = buffer(i + 18)
        Next

        ' Each port takes two bytes in the machine's byte order, four ports in a row.
        wrapper.ushotPort1 = BitConverter.ToUInt16(buffer, 22) 'From 22-23
        wrapper.ushotPort2 = BitConverter.ToUInt16(buffer, 24) 'From 24-25
        wrapper.ushotPort3 = BitConverter.ToUInt16(buffer, 26) 'From 26-27
        wrapper.ushotPort4 = BitConverter.ToUInt16(buffer, 28) 'From 28-29


        '> Device name (ACCC) started from 30-33
        For i = 0 To 3
            wrapper.byteDeviceType(i) = buffer(i + 30)
        Next

        '>Password from 34-41
        For i = 0 To 7
            wrapper.bytePassword(i) = buffer(i + 34)
        Next

        '>OEM Code
        For i = 0 To 15
            ' OEM code is not in this record, so it is set to zeros.
            wrapper.byteDeviceOEMCode(i) = 0
        Next

        '>Hardware & Software Version
        wrapper.ushortNewProtocol = 0
        ' Version fields exist only in 46-byte and larger records; shorter ones get placeholder
        ' text below.
        If buffer.Length >= 46 Then
            wrapper.ushortHardwareVersion = BitConverter.ToUInt16(buffer, 42) 'From 42-43
            wrapper.ushortSoftwareVersion = BitConverter.ToUInt16(buffer, 44) 'From 44-45
        End If
        ' Each of four boards takes 10 bytes from offset 46: type at +0, address at +1, a 4-byte
        ' baud rate at +2, hardware version at +6, firmware version at +8; board 3 ends at byte
        ' 85.
        If buffer.Length >= 86 Then
            wrapper.ushortExtBoardType = New UInt16(3) {}
            wrapper.ushortExtBoardIndex = New UInt16(3) {}
            wrapper.ushortExtBoardAddr = New UInt16(3) {}
            wrapper.ushortExtBoardBaudRate = New UInt64(3) {}
            wrapper.ushortExtBoardHardwareVer = New UInt16(3) {}
            wrapper.ushortExtBoardFirmwareVer = New UInt16(3) {}
            For i = 0 To 3
                wrapper.ushortExtBoardType(i) = buffer(i * 10 + 46)
                wrapper.ushortExtBoardAddr(i) = buffer(i * 10 + 47)
                wrapper.ushortExtBoardBaudRate(i) = BitConverter.ToUInt32(buffer, i * 10 + 48)
                wrapper.ushortExtBoardHardwareVer(i) = BitConverter.ToUInt16(buffer, i * 10 + 52)
                wrapper.ushortExtBoardFirmwareVer(i) = BitConverter.ToUInt16(buffer, i * 10 + 54)
            Next
        End If

        strArr = New String(3) {}

        For i = 0 To 3
            strArr(i) = Convert.ToString(wrapper.byteIP(i))
        Next
        ' Each byte is written as a decimal number, giving dotted form such as 192.168.0.10.
        strIPAddress = String.Format("{0}.{1}.{2}.{3}", strArr(0), strArr(1), strArr(2), strArr(3))

        strArr = New String(3) {}
        For i = 0 To 3
            strArr(i) = Convert.ToString(wrapper.byteGateway(i))
        Next
        strGateWay = String.Format("{0}.{1}.{2}.{3}", strArr(0), strArr(1), strArr(2), strArr(3))

        strArr = New String(3) {}
        For i = 0 To 3
            strArr(i) = Convert.ToString(wrapper.byteSubnet(i))
        Next
        strSubnet = String.Format("{0}.{1}.{2}.{3}", strArr(0), strArr(1), strArr(2), strArr(3))

        Dim strMACAddresses(5) As String
        For i = 0 To 5
            strMACAddresses(i) = Convert.ToString(Hex(wrapper.byteMACAdd(i)))
        Next
        strMACAddress = String.Format("{0}-{1}-{2}-{3}-{4}-{5}", IIf(strMACAddresses(0).Length = 1, "0" + strMACAddresses(0), strMACAddresses(0)), IIf(strMACAddresses(1).Length = 1, "0" + strMACAddresses(1), strMACAddresses(1)), IIf(strMACAddresses(2).Length = 1, "0" + strMACAddresses(2), strMACAddresses(2)), IIf(strMACAddresses(3).Length = 1, "0" + strMACAddresses(3), strMACAddresses(3)), IIf(strMACAddresses(4).Length = 1, "0" + strMACAddresses(4), strMACAddresses(4)), IIf(strMACAddresses(5).Length = 1, "0" + strMACAddresses(5), strMACAddresses(5)))

        strArr = New String(3) {}
        For i = 0 To 3
            strArr(i) = Convert.ToString(wrapper.byteServerIP(i))
        Next
        strServerIP = String.Format("{0}.{1}.{2}.{3}", strArr(0), strArr(1), strArr(2), strArr(3))

        strPort1 = Convert.ToString(wrapper.ushotPort1)
        strPort2 = Convert.ToString(wrapper.ushotPort2)
        strPort3 = Convert.ToString(wrapper.ushotPort3)
        strPort4 = Convert.ToString(wrapper.ushotPort4)

        strArr = New String(3) {}
        For i = 0 To 3
            strArr(i) = Convert.ToString(Chr(wrapper.byteDeviceType(i)))
        Next
        ' Device type and password are built one character per byte, so any padding bytes stay in
        ' the text.
        strDeviceType = strArr(0) + strArr(1) + strArr(2) + strArr(3)

        strArr = New String(7) {}
        For i = 0 To 7
            strArr(i) = Convert.ToString(Chr(wrapper.bytePassword(i)))
        Next
        strDevicePassword = strArr(0) + strArr(1) + strArr(2) + strArr(3) + strArr(4) + strArr(5) + strArr(6) + strArr(7)


        If buffer.Length >= 46 Then
            ' Pads to five digits before dots are inserted, for example 123 becomes 00123.
            strHardwareVersion = Strings.Right("00000" + Convert.ToString(wrapper.ushortHardwareVersion), 5)
            strSoftwareVersion = Strings.Right("00000" + Convert.ToString(wrapper.ushortSoftwareVersion), 5)


            ' The first insert puts a dot before the last digit and the second one two digits
            ' earlier, so 10203 becomes 1020.3 and then 10.20.3.
            strHardwareVersion = strHardwareVersion.Insert(strHardwareVersion.Length - 1, ".")
            strHardwareVersion = strHardwareVersion.Insert(strHardwareVersion.Length - 4, ".")
            strSoftwareVersion = strSoftwareVersion.Insert(strSoftwareVersion.Length - 1, ".")
            strSoftwareVersion = strSoftwareVersion.Insert(strSoftwareVersion.Length - 4, ".")
        Else
            ' Placeholder used when the record carries no version fields.
            strHardwareVersion = "__.__._"
            strSoftwareVersion = "__.__._"
        End If

        ' Only search mode adds to the list; in set mode the decoded strings are left in the form
        ' fields only.
        If bGetSet = True Then
            If ListDataSource.Count = 0 Then
                ListDataSource.Add(New SearchedControllerInfo("", "", strMACAddress, strDeviceType, strIPAddress, strGateWay, strSubnet, strPort3, strPort4, strDevicePassword, "H/W: " & strHardwareVersion & " - F/W: " & strSoftwareVersion, "", "", ""))
            Else
                'Skip controllers already listed in the Grid Control
                Dim macCheck As Boolean = False
                Dim item As SearchedControllerInfo
                ' A linear scan by MAC keeps one row per device; the first reply wins and later
                ' replies from the same MAC, even with changed settings, are not added.
                For Counter As Integer = 0 To ListDataSource.Count - 1
                    item = DirectCast(ListDataSource.Item(Counter), SearchedControllerInfo)
                    If item.MacAddress = strMACAddress Then
                        macCheck = True
                        Exit For
                    End If
                Next
                ' Only ports 3 and 4 go into the list row, with versions shown as one combined H/W
                ' and F/W text.
                If macCheck = False Then
                    ListDataSource.Add(New SearchedControllerInfo("", "", strMACAddress, strDeviceType, strIPAddress, strGateWay, strSubnet, strPort3, strPort4, strDevicePassword, "H/W: " & strHardwareVersion & " - F/W: " & strSoftwareVersion, "", "", ""))
                End If
            End If
        End If
    End Sub
End Class
