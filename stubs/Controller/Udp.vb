' Stand-in for the controller's UDP side (port 1973): discovery (GNI0, "Get_istControl") and network setting (SNI0, SNI1, "Set_istControl", "Mac_istControl").
Module Udp

    Private client As UdpClient

    Sub Start()
        client = New UdpClient(New IPEndPoint(IPAddress.Any, 1973))
        client.EnableBroadcast = True
        Dim t As New Thread(AddressOf ReceiveLoop) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub ReceiveLoop()
        Do
            Dim remote As New IPEndPoint(IPAddress.Any, 0)
            Dim buf As Byte() = client.Receive(remote)
            Try
                Dim answer As Byte() = Handle(buf, remote)
                If answer IsNot Nothing Then client.Send(answer, answer.Length, remote)
            Catch ex As Exception
                Log("UDP " & remote.ToString() & " error " & ex.Message)
            End Try
        Loop
    End Sub

    ''' <summary>Applies a request and gives the answer to send back to its sender, or Nothing.</summary>
    Private Function Handle(ByVal buf As Byte(), ByVal remote As IPEndPoint) As Byte()
        Dim text As String = Encoding.ASCII.GetString(buf, 0, Math.Min(14, buf.Length))
        ' New requests carry their tag as an Int32 written low byte first: "GNI0" arrives as '0','I','N','G'.
        Dim tag As String = If(buf.Length >= 4, StrReverse(Encoding.ASCII.GetString(buf, 0, 4)), "")
        Dim what As String = If(text = "Get_istControl" OrElse text = "Set_istControl" OrElse text = "Mac_istControl", text, tag)
        Log("UDP " & remote.ToString() & " > " & what & " data=" & ToHex(buf, 0, buf.Length))

        SyncLock StateLock
            If text = "Get_istControl" Then
                Return LegacyInfo()
            ElseIf (text = "Set_istControl" OrElse text = "Mac_istControl") AndAlso buf.Length >= 56 Then
                ' Payload from 14: IP, gateway, mask, MAC, server IP, ports 1-4, type, password.
                ' "Set_istControl" is broadcast and meant for the controller with the MAC it names;
                ' "Mac_istControl" is sent to the controller itself and sets its MAC.
                If text = "Set_istControl" AndAlso Not Same(buf, 26, Mac) Then Return Nothing
                Array.Copy(buf, 14, IP, 0, 4)
                Array.Copy(buf, 18, Gateway, 0, 4)
                Array.Copy(buf, 22, Mask, 0, 4)
                If text = "Mac_istControl" Then Array.Copy(buf, 26, Mac, 0, 6)
                Array.Copy(buf, 32, ServerIP, 0, 4)
                For p As Integer = 0 To 3
                    Ports(p) = BitConverter.ToUInt16(buf, 36 + p * 2)
                Next
                DeviceType = Encoding.ASCII.GetString(buf, 44, 4)
                Password = Encoding.ASCII.GetString(buf, 48, 8)
                Log("set " & FormatIP(IP) & " gw " & FormatIP(Gateway) & " mask " & FormatIP(Mask) & " mac " & FormatMac(Mac) & " port " & Ports(2) & " web " & Ports(3))
                Return LegacyInfo()
            ElseIf LegacyOnly Then
                Return Nothing
            ElseIf tag = "GNI0" Then
                Return NewInfo(buf, tag)
            ElseIf (tag = "SNI0" OrElse tag = "SNI1") AndAlso buf.Length >= 80 Then
                ' 8 target MAC, 14 target IP, 22 IP, 26 gateway, 30 mask, 34 MAC, 40 PC IP, 44-51 ports,
                ' 52 type, 56 password, 64 OEM code. SNI1 also sets the MAC and the OEM code.
                If Not Same(buf, 8, Mac) Then Return Nothing
                Array.Copy(buf, 22, IP, 0, 4)
                Array.Copy(buf, 26, Gateway, 0, 4)
                Array.Copy(buf, 30, Mask, 0, 4)
                Array.Copy(buf, 40, ServerIP, 0, 4)
                For p As Integer = 0 To 3
                    Ports(p) = BitConverter.ToUInt16(buf, 44 + p * 2)
                Next
                DeviceType = Encoding.ASCII.GetString(buf, 52, 4)
                Password = Encoding.ASCII.GetString(buf, 56, 8)
                If tag = "SNI1" Then
                    Array.Copy(buf, 34, Mac, 0, 6)
                    Array.Copy(buf, 64, OEMCode, 0, 16)
                End If
                Log("set " & FormatIP(IP) & " gw " & FormatIP(Gateway) & " mask " & FormatIP(Mask) & " mac " & FormatMac(Mac) & " port " & Ports(2) & " web " & Ports(3))
                Return NewInfo(buf, tag)
            End If
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' Legacy answer: 0 IP, 4 gateway, 8 mask, 12 MAC, 18 server IP, 22-29 ports 1-4, 30 type, 34 password,
    ''' 42 hardware and 44 software version (46 bytes); with extension boards four 10-byte records from 46
    ''' (type, address, baud rate, hardware and firmware version), 86 bytes.
    ''' </summary>
    Private Function LegacyInfo() As Byte()
        Dim b(If(Boards.Count > 0, 85, 45)) As Byte
        Array.Copy(IP, 0, b, 0, 4)
        Array.Copy(Gateway, 0, b, 4, 4)
        Array.Copy(Mask, 0, b, 8, 4)
        Array.Copy(Mac, 0, b, 12, 6)
        Array.Copy(ServerIP, 0, b, 18, 4)
        For p As Integer = 0 To 3
            BitConverter.GetBytes(Ports(p)).CopyTo(b, 22 + p * 2)
        Next
        Ascii(DeviceType, 4).CopyTo(b, 30)
        Ascii(Password, 8).CopyTo(b, 34)
        BitConverter.GetBytes(HardwareVersion).CopyTo(b, 42)
        BitConverter.GetBytes(SoftwareVersion).CopyTo(b, 44)
        For k As Integer = 0 To Math.Min(Boards.Count, 4) - 1
            Dim o As Integer = 46 + k * 10
            b(o) = Boards(k).Type
            b(o + 1) = Boards(k).Address
            BitConverter.GetBytes(Boards(k).BaudRate).CopyTo(b, o + 2)
            BitConverter.GetBytes(Boards(k).HardwareVersion).CopyTo(b, o + 6)
            BitConverter.GetBytes(Boards(k).FirmwareVersion).CopyTo(b, o + 8)
        Next
        Return b
    End Function

    ''' <summary>
    ''' New answer, tagged like the request (GNI0, or SNI0/SNI1 as the acknowledgement of a setting): bytes 4-21
    ''' as the request had them (target MAC at 8, target IP at 14), 22 IP, 26 gateway, 30 mask, 34 MAC,
    ''' 40 server IP, 44-51 ports 1-4, 52 type, 56 password, 64 hardware and 66 software version, 68 OEM code,
    ''' 84 board count, 12-byte board records from 85 (type, index, 0, address, baud rate, hardware and
    ''' firmware version). 85 + 12n bytes, so never one of the legacy lengths.
    ''' </summary>
    Private Function NewInfo(ByVal request As Byte(), ByVal tag As String) As Byte()
        Dim b(84 + Boards.Count * 12) As Byte
        Encoding.ASCII.GetBytes(StrReverse(tag)).CopyTo(b, 0)
        For k As Integer = 4 To 21
            b(k) = If(k < request.Length, request(k), CByte(255))
        Next
        Array.Copy(IP, 0, b, 22, 4)
        Array.Copy(Gateway, 0, b, 26, 4)
        Array.Copy(Mask, 0, b, 30, 4)
        Array.Copy(Mac, 0, b, 34, 6)
        Array.Copy(ServerIP, 0, b, 40, 4)
        For p As Integer = 0 To 3
            BitConverter.GetBytes(Ports(p)).CopyTo(b, 44 + p * 2)
        Next
        Ascii(DeviceType, 4).CopyTo(b, 52)
        Ascii(Password, 8).CopyTo(b, 56)
        BitConverter.GetBytes(HardwareVersion).CopyTo(b, 64)
        BitConverter.GetBytes(SoftwareVersion).CopyTo(b, 66)
        OEMCode.CopyTo(b, 68)
        b(84) = CByte(Boards.Count)
        For k As Integer = 0 To Boards.Count - 1
            Dim o As Integer = 85 + k * 12
            b(o) = Boards(k).Type
            b(o + 1) = Boards(k).Index
            b(o + 3) = Boards(k).Address
            BitConverter.GetBytes(Boards(k).BaudRate).CopyTo(b, o + 4)
            BitConverter.GetBytes(Boards(k).HardwareVersion).CopyTo(b, o + 8)
            BitConverter.GetBytes(Boards(k).FirmwareVersion).CopyTo(b, o + 10)
        Next
        Return b
    End Function

    Private Function Same(ByVal buf As Byte(), ByVal offset As Integer, ByVal value As Byte()) As Boolean
        For k As Integer = 0 To value.Length - 1
            If buf(offset + k) <> value(k) Then Return False
        Next
        Return True
    End Function

End Module
