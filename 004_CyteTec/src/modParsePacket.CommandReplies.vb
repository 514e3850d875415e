' Sends command packets to a device over the shared socket client and turns each reply into a
' short status string; it also has header and substring helpers. Each request routine first
' empties the shared byteResponse, sends the command through SendByte and MakePacketData, starts
' Receive, and then calls myDelay, which polls until byteResponse is no longer empty or its time
' runs out. Replies have a 28-byte header, and offset 1 holds the total packet size (see
' ParseHeader). Each 4-byte result entry after the header has a 16-bit code at its first two bytes
' and two name characters, stored in reverse order, at its last two.
Imports System.Windows.Forms.Form
Partial Module modParsePacket
    ''' <summary>
    ''' Returns "N" when no bytes arrived and "L" when the reply is not a single-entry error packet.
    ''' Otherwise it returns "OK" or the two-character name followed by a four-digit code.
    ''' </summary>
    Public Function ParsePasswordCheck() As String
        Dim packetErrorResponse As modPacketClass.PacketErrorReceive
        ' An empty array, not Nothing, is what myDelay waits on, so the reset must come before the
        ' send.
        byteResponse = New Byte() {}

        SendByte(client, MakePacketData("PWC0"))
        sendDone.WaitOne(1)
        Threading.Thread.Sleep(10)
        Receive(client)
        receiveDone.WaitOne(1)
        ' myDelay(10) allows up to 10,000 one-millisecond polls before giving up.
        myDelay(10)

        If byteResponse Is Nothing Then
            Return "N"
        ElseIf byteResponse.Length = 0 Then
            Return "N"
        End If

        If byteResponse.Length < 3 Then
            Return "L"
        End If

        ' Offset 1 is the total packet size, not an error code: 31 means the 28-byte header plus
        ' one 4-byte entry.
        Dim ushortErrorCode As UInt16 = BitConverter.ToInt16(byteResponse, 1)

        ' Byte 31 is the last index read, so a reply must be at least 32 bytes long.
        If Not ushortErrorCode = 31 OrElse byteResponse.Length < 32 Then
            Return "L"
        Else

            packetErrorResponse = New modPacketClass.PacketErrorReceive
            ' The name bytes are stored reversed: byte 31 is the first character and byte 30 is
            ' the second.
            packetErrorResponse.byteErrorName(0) = byteResponse(31)
            packetErrorResponse.byteErrorName(1) = byteResponse(30)
            packetErrorResponse.ushortErrorCode = BitConverter.ToInt16(byteResponse, 28)

            Dim strERCode, strERNameMSG As String
            strERNameMSG = Chr(packetErrorResponse.byteErrorName(0)) & Chr(packetErrorResponse.byteErrorName(1))
            strERCode = packetErrorResponse.ushortErrorCode

            ' Left-pads the code to four digits, so code 7 becomes "0007" and a reply named "ER"
            ' returns "ER0007". A code of five or more digits is kept as it is.
            If strERCode.Length = 4 Then
                strERCode = strERCode
            ElseIf strERCode.Length = 3 Then
                strERCode = "0" & strERCode
            ElseIf strERCode.Length = 2 Then
                strERCode = "00" & strERCode
            ElseIf strERCode.Length = 1 Then
                strERCode = "000" & strERCode
            Else
            End If

            Dim strReturn As String
            strReturn = strERNameMSG & strERCode

            If strERNameMSG = "OK" Then
                Return "OK"
            Else
                Return strERNameMSG & strERCode
            End If

        End If

    End Function
    ''' <summary>
    ''' Returns "OK" without sending anything to the device.
    ''' </summary>
    Public Function ParseOEMCode() As String
        Dim packetErrorResponse As modPacketClass.PacketErrorReceive
        Return "OK"

    End Function
    ''' <summary>
    ''' A reply whose size field is 92 is handed whole to TCPDeserialized under the "GNI0" key.
    ''' Other sizes return "L", and no reply returns "N".
    ''' </summary>
    Public Function ParseDeviceInfo() As String
        byteResponse = New Byte() {}

        SendByte(client, MakePacketData("GNI0"))
        sendDone.WaitOne(1)
        Threading.Thread.Sleep(10)
        Receive(client)
        receiveDone.WaitOne(1)
        myDelay(10)

        If byteResponse Is Nothing Then
            Return "N"
        ElseIf byteResponse.Length = 0 Then
            Return "N"
        End If

        If byteResponse.Length < 3 Then
            Return "L"
        End If

        Dim ushortErrorCode As UInt16 = BitConverter.ToInt16(byteResponse, 1)

        If Not ushortErrorCode = 92 Then
            Return "L"
        Else
            TCPDeserialized(byteResponse, "GNI0")
            Return "OK"
        End If
    End Function
    ''' <summary>
    ''' A size of 33 carries a 32-bit count, and a size of 31 carries a single error entry. Failures
    ''' return descriptive text rather than short codes.
    ''' </summary>
    Public Function ParseIDRegCount() As String
        Dim packetErrorResponse As modPacketClass.PacketErrorReceive

        byteResponse = New Byte() {}

        SendByte(client, MakePacketData("IDC1"))
        sendDone.WaitOne(1)
        Threading.Thread.Sleep(10)
        Receive(client)
        receiveDone.WaitOne(1)
        myDelay(10)

        If byteResponse Is Nothing Then
            Return "NO Response"
        ElseIf byteResponse.Length = 0 Then
            Return "NO Response"
        ElseIf byteResponse.Length < 3 Then
            Return "Length Error"
        Else
            Dim ushortErrorCode As UInt16 = BitConverter.ToInt16(byteResponse, 1)

            ' The count occupies bytes 30 to 33, so the reply must be at least 34 bytes long.
            If ushortErrorCode = 33 AndAlso byteResponse.Length >= 34 Then

                Dim strERName As String = Chr(byteResponse(29)) & Chr(byteResponse(28))

                Dim uintErrorCode As UInt32 = BitConverter.ToInt32(byteResponse, 30)
                ' The UInt32 count is converted to its decimal string as the return value.
                Return uintErrorCode

            ElseIf ushortErrorCode = 31 AndAlso byteResponse.Length >= 32 Then

                packetErrorResponse = New modPacketClass.PacketErrorReceive
                packetErrorResponse.byteErrorName(0) = byteResponse(31)
                packetErrorResponse.byteErrorName(1) = byteResponse(30)
                packetErrorResponse.ushortErrorCode = BitConverter.ToInt16(byteResponse, 28)

                Dim strERCode, strERNameMSG As String
                strERNameMSG = Chr(packetErrorResponse.byteErrorName(0)) & Chr(packetErrorResponse.byteErrorName(1))
                strERCode = packetErrorResponse.ushortErrorCode

                If strERCode.Length = 4 Then
                    strERCode = strERCode
                ElseIf strERCode.Length = 3 Then
                    strERCode = "0" & strERCode
                ElseIf strERCode.Length = 2 Then
                    strERCode = "00" & strERCode
                ElseIf strERCode.Length = 1 Then
                    strERCode = "000" & strERCode
                Else
                End If

                Return strERNameMSG & strERCode

            Else
                Return "Length Error"
            End If

        End If
    End Function

    ''' <summary>
    ''' Ignores strCommand and always returns "0".
    ''' </summary>
    Public Function ReceiveBatchData(ByVal strCommand As String) As String

        Dim strResponse As String = "0"

        Return strResponse
    End Function

    ''' <summary>
    ''' Works like ParsePasswordCheck but with a caller-chosen command and six-character results:
    ''' "NR0000" for no reply and "LE0000" for a bad one. An "OK" name is returned with its code,
    ''' for example "OK0000", rather than as plain "OK".
    ''' </summary>
    Public Function ParseDeviceInit(ByVal strCommand As String) As String
        Dim packetErrorResponse As modPacketClass.PacketErrorReceive
        byteResponse = New Byte() {}

        SendByte(client, MakePacketData(strCommand))
        sendDone.WaitOne(1)
        Threading.Thread.Sleep(10)
        Receive(client)
        receiveDone.WaitOne(1)
        ' Waits up to 100,000 one-millisecond polls, ten times longer than the other requests.
        myDelay(100)

        If byteResponse Is Nothing Then
            Return "NR0000"
        ElseIf byteResponse.Length = 0 Then
            Return "NR0000"
        End If

        If byteResponse.Length < 3 Then
            Return "LE0000"
        End If

        Dim ushortErrorCode As UInt16 = BitConverter.ToInt16(byteResponse, 1)

        If Not ushortErrorCode = 31 OrElse byteResponse.Length < 32 Then
            Return "LE0000"
        Else

            packetErrorResponse = New modPacketClass.PacketErrorReceive
            packetErrorResponse.byteErrorName(0) = byteResponse(31)
            packetErrorResponse.byteErrorName(1) = byteResponse(30)
            packetErrorResponse.ushortErrorCode = BitConverter.ToInt16(byteResponse, 28)

            Dim strERCode, strERNameMSG As String
            strERNameMSG = Chr(packetErrorResponse.byteErrorName(0)) & Chr(packetErrorResponse.byteErrorName(1))
            strERCode = packetErrorResponse.ushortErrorCode

            If strERCode.Length = 4 Then
                strERCode = strERCode
            ElseIf strERCode.Length = 3 Then
                strERCode = "0" & strERCode
            ElseIf strERCode.Length = 2 Then
                strERCode = "00" & strERCode
            ElseIf strERCode.Length = 1 Then
                strERCode = "000" & strERCode
            Else
            End If

            Return strERNameMSG & strERCode

        End If
    End Function
    ''' <summary>
    ''' Sends any command and concatenates one six-character result per entry in the reply. Any
    ''' exception, including one from a reply of only 1 or 2 bytes where reading offset 1 fails,
    ''' yields "ERUNKW".
    ''' </summary>
    Public Function ParseCommon(ByVal strCommand As String) As String
        Dim packetErrorResponse As modPacketClass.PacketErrorReceive
        byteResponse = New Byte() {}

        SendByte(client, MakePacketData(strCommand))
        sendDone.WaitOne(1)
        Threading.Thread.Sleep(100)
        Receive(client)
        receiveDone.WaitOne(1)
        ' FLW0 and CTR5 get a 50-unit wait, and every other command gets 3.
        If strCommand = "FLW0" Or strCommand = "CTR5" Then
            myDelay(50)
        Else
            myDelay(3)
        End If

        Dim strDeviceReturn As String = ""
        Try
            If byteResponse Is Nothing Then
                Return "NR0000"
            ElseIf byteResponse.Length = 0 Then
                Return "NR0000"
            End If

            Dim ushortErrorCode As UInt16 = BitConverter.ToInt16(byteResponse, 1)

            ' The size must equal 27 plus a multiple of 4. For example, size 35 gives two entries,
            ' needs at least 36 bytes, and reads the entries at offsets 28 to 31 and 32 to 35.
            ' Size 27 gives zero entries and returns an empty string.
            If (ushortErrorCode - 27) Mod 4 <> 0 Then
                Return "LE0000"
            Else

                Dim intCount As Integer = ((ushortErrorCode - 27) / 4)
                If byteResponse.Length < 28 + intCount * 4 Then
                    Return "LE0000"
                End If
                packetErrorResponse = New modPacketClass.PacketErrorReceive
                For i As Integer = 0 To intCount - 1
                    packetErrorResponse.byteErrorName(0) = byteResponse(31 + i * 4)
                    packetErrorResponse.byteErrorName(1) = byteResponse(30 + i * 4)
                    packetErrorResponse.ushortErrorCode = BitConverter.ToInt16(byteResponse, 28 + i * 4)

                    Dim strERCode, strERNameMSG As String
                    strERNameMSG = Chr(packetErrorResponse.byteErrorName(0)) & Chr(packetErrorResponse.byteErrorName(1))
                    strERCode = packetErrorResponse.ushortErrorCode

                    If strERCode.Length = 4 Then
                        strERCode = strERCode
                    ElseIf strERCode.Length = 3 Then
                        strERCode = "0" & strERCode
                    ElseIf strERCode.Length = 2 Then
                        strERCode = "00" & strERCode
                    ElseIf strERCode.Length = 1 Then
                        strERCode = "000" & strERCode
                    Else
                    End If

                    ' An entry whose code has five digits would make seven characters, so it is
                    ' replaced by "NR0000". This keeps every entry six characters wide.
                    If (strERNameMSG & strERCode).Length <> 6 Then
                        strERNameMSG = "NR0000"
                    Else
                        strERNameMSG = strERNameMSG & strERCode
                    End If

                    ' Two entries produce a 12-character result such as "OK0000ER0012", which
                    ' callers can split into 6-character pieces.
                    strDeviceReturn = strDeviceReturn & strERNameMSG

                Next

            End If
        Catch
            strDeviceReturn = "ERUNKW"
        End Try

        Return strDeviceReturn
    End Function
    ''' <summary>
    ''' Decodes the 28-byte header into a PacketHeader and returns only its four-character command.
    ''' Input that is Nothing or shorter than 28 bytes returns "".
    ''' </summary>
    Public Function ParseHeader(ByVal byteData As Byte()) As String

        If byteData Is Nothing OrElse byteData.Length < 28 Then
            Return ""
        End If

        Dim ClassPacket As New modPacketClass.PacketHeader
        ClassPacket.ushortTotalPacketSize = BitConverter.ToUInt16(byteData, 1)
        ClassPacket.ushortTotalDataSize = BitConverter.ToUInt16(byteData, 3)
        ClassPacket.byteControllerID = byteData(5)
        ' Multi-byte character fields are stored with their bytes reversed, so each array is
        ' filled from the highest offset down.
        ReDim ClassPacket.chrSetDeviceType(3)
        ClassPacket.chrSetDeviceType(0) = Chr(byteData(9))
        ClassPacket.chrSetDeviceType(1) = Chr(byteData(8))
        ClassPacket.chrSetDeviceType(2) = Chr(byteData(7))
        ClassPacket.chrSetDeviceType(3) = Chr(byteData(6))
        ClassPacket.ushortDeviceVersion = BitConverter.ToInt16(byteData, 10)
        ClassPacket.byteMACAdd(0) = byteData(12)
        ClassPacket.byteMACAdd(1) = byteData(13)
        ClassPacket.byteMACAdd(2) = byteData(14)
        ClassPacket.byteMACAdd(3) = byteData(15)
        ClassPacket.byteMACAdd(4) = byteData(16)
        ClassPacket.byteMACAdd(5) = byteData(17)
        ReDim ClassPacket.chrSendReceiveType(1)
        ClassPacket.chrSendReceiveType(0) = Chr(byteData(19))
        ClassPacket.chrSendReceiveType(1) = Chr(byteData(18))
        ReDim ClassPacket.chrCommand(3)
        ClassPacket.chrCommand(0) = Chr(byteData(23))
        ClassPacket.chrCommand(1) = Chr(byteData(22))
        ClassPacket.chrCommand(2) = Chr(byteData(21))
        ClassPacket.chrCommand(3) = Chr(byteData(20))
        ClassPacket.ushortSingleDataSize = BitConverter.ToInt16(byteData, 24)
        ClassPacket.ushortTotalDataCount = BitConverter.ToInt16(byteData, 26)

        Dim strCommand As String
        ' For example, if bytes 20 to 23 hold '0', 'C', 'W', 'P', the command is "PWC0".
        strCommand = ClassPacket.chrCommand(0) & ClassPacket.chrCommand(1) & ClassPacket.chrCommand(2) & ClassPacket.chrCommand(3)

        ParseHeader = strCommand

    End Function
    ''' <summary>
    ''' Returns the first len characters, or the whole string when len exceeds its length. Passing
    ''' Nothing throws.
    ''' </summary>
    Public Function StringLeft(ByVal str As String, ByVal len As Integer) As String
        If str.Length < len Then
            len = str.Length
        End If
        StringLeft = str.Substring(0, len)
    End Function
    ''' <summary>
    ''' Returns the last len characters, clamped the same way. For example, ("ER0012", 4) gives
    ''' "0012".
    ''' </summary>
    Public Function StringRight(ByVal str As String, ByVal len As Integer) As String
        If str.Length < len Then
            len = str.Length
        End If
        StringRight = str.Substring(str.Length - len, len)
    End Function
    ''' <summary>
    ''' The third argument is a length, not an end index. If either argument is not less than the
    ''' string length, the whole string is returned unchanged.
    ''' </summary>
    Public Function StringMid(ByVal str As String, ByVal startlen As Integer, ByVal endlen As Integer) As String
        If startlen < str.Length And endlen < str.Length Then
            ' For example, ("ER0012", 2, 5) overruns by one, so the length shrinks to 4 and the
            ' result is "0012".
            If startlen + endlen > str.Length Then
                endlen = str.Length - startlen
            End If
            StringMid = str.Substring(startlen, endlen)
        Else
            StringMid = str
        End If
    End Function
    ''' <summary>
    ''' Polls the shared byteResponse every millisecond and returns as soon as it is non-empty.
    ''' byteResponse must not be Nothing here, because its Length is read.
    ''' </summary>
    Public Sub myDelay(ByVal WAIT_TIME As Integer)
        Dim Count As Integer
        Do While (byteResponse.Length = 0)
            Threading.Thread.Sleep(1)
            Count = Count + 1
            ' The limit is WAIT_TIME × 1000 polls, and since each Sleep(1) can take longer, the
            ' real wait is at least that many milliseconds. With WAIT_TIME 0 the count never
            ' matches, so only a response ends the loop.
            If Count = WAIT_TIME * 1000 Then
                Exit Sub
            End If
        Loop
    End Sub
End Module
