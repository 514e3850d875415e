' Stand-in for the controller's TCP command channel (its Port3): status replies, GNI0 and IDC1 replies, EVC0 events on request.
Module Tcp

    ''' <summary>
    ''' One connection. Frames: 0 STX, 1-2 size S = 27 + N, 3-4 payload size N,
    ''' 5 controller ID, 6-9 device type reversed, 10-11 version, 12-17 MAC, 18-19 "ST" reversed, 20-23 command
    ''' reversed, 24-25 single record size, 26-27 record count, 28 payload, then 00 01 03. S + 4 bytes in all.
    ''' </summary>
    Private Class Connection
        Public Client As TcpClient
        Public Stream As NetworkStream
        Public Name As String
        Public Firmware As New Firmware.Download
    End Class

    Private ReadOnly connections As New List(Of Connection)
    ''' <summary>Registered cards (ten card bytes as hex), for the IDC1 count.</summary>
    Private ReadOnly cards As New HashSet(Of String)

    Sub Start(ByVal port As Integer)
        Dim listener As New TcpListener(IPAddress.Any, port)
        listener.Start()
        Dim t As New Thread(Sub()
                                Do
                                    Dim c As New Connection With {.Client = listener.AcceptTcpClient()}
                                    c.Stream = c.Client.GetStream()
                                    c.Name = c.Client.Client.RemoteEndPoint.ToString()
                                    SyncLock connections
                                        connections.Add(c)
                                    End SyncLock
                                    Log("TCP " & c.Name & " connected")
                                    Dim r As New Thread(Sub() Serve(c)) With {.IsBackground = True}
                                    r.Start()
                                Loop
                            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Serve(ByVal c As Connection)
        Dim pending As New List(Of Byte)
        Dim chunk(4095) As Byte
        Try
            Do
                Dim read As Integer = c.Stream.Read(chunk, 0, chunk.Length)
                If read = 0 Then Exit Do
                pending.AddRange(chunk.Take(read))
                ' Frames may arrive split or several in one read: take each whole one in turn.
                Do
                    Dim start As Integer = pending.IndexOf(2)
                    If start < 0 Then
                        pending.Clear()
                    ElseIf start > 0 Then
                        Log("TCP " & c.Name & " skipped " & ToHex(pending.ToArray(), 0, start))
                        pending.RemoveRange(0, start)
                    End If
                    If pending.Count < 3 Then Exit Do
                    Dim total As Integer = BitConverter.ToUInt16(pending.ToArray(), 1) + 4
                    If pending.Count < total Then Exit Do
                    Dim frame As Byte() = pending.GetRange(0, total).ToArray()
                    pending.RemoveRange(0, total)
                    Dim answer As Byte() = Handle(frame, c)
                    If answer IsNot Nothing Then Send(c, answer)
                Loop
            Loop
        Catch ex As Exception
            Log("TCP " & c.Name & " error " & ex.Message)
        End Try
        SyncLock connections
            connections.Remove(c)
        End SyncLock
        c.Client.Close()
        Log("TCP " & c.Name & " closed")
    End Sub

    Private Function Handle(ByVal frame As Byte(), ByVal c As Connection) As Byte()
        Dim command As String = Chr(frame(23)) & Chr(frame(22)) & Chr(frame(21)) & Chr(frame(20))
        Dim size As Integer = Math.Min(BitConverter.ToUInt16(frame, 3), Math.Max(frame.Length - 31, 0))
        Dim recordSize As Integer = BitConverter.ToUInt16(frame, 24)
        Dim count As Integer = BitConverter.ToUInt16(frame, 26)
        Dim payload As Byte() = frame.Skip(28).Take(size).ToArray()

        If command = Firmware.Command Then
            Return Firmware.Handle(c.Firmware, c.Name, payload)
        End If
        Log("TCP " & c.Name & " > " & command & " count=" & count & " size=" & recordSize & " data=" & ToHex(payload, 0, payload.Length))

        SyncLock StateLock
            Select Case command
                Case "GNI0"
                    Return MakeFrame("GNI0", DeviceInfo(), 1)
                Case "IDC1"
                    ' 28-29 name ("OK"), 30-33 the number of registered cards.
                    Dim b(5) As Byte
                    b(0) = Asc("K"c) : b(1) = Asc("O"c)
                    BitConverter.GetBytes(cards.Count).CopyTo(b, 2)
                    Return MakeFrame("IDC1", b, 1)
            End Select

            If Reply.StartsWith("OK") Then
                For k As Integer = 0 To Math.Max(count, 1) - 1
                    Select Case command
                        Case "IDR0" : If payload.Length >= k * recordSize + 11 Then cards.Add(ToHex(payload, k * recordSize + 1, 10))
                        Case "IDR1" : If payload.Length >= k * recordSize + 10 Then cards.Add(ToHex(payload, k * recordSize, 10))
                        Case "IDD0" : If payload.Length >= k * 10 + 10 Then cards.Remove(ToHex(payload, k * 10, 10))
                        Case "CTR5" : cards.Clear()
                    End Select
                Next
            End If
            ' The status reply: one 4-byte entry a record (code UInt16, then the name's second and first
            ' letter), under "EVC1" as the controller's error/status answer.
            Dim entries As Integer = Math.Max(count, 1)
            Dim s(entries * 4 - 1) As Byte
            For k As Integer = 0 To entries - 1
                BitConverter.GetBytes(CUShort(Reply.Substring(2))).CopyTo(s, k * 4)
                s(k * 4 + 2) = CByte(Asc(Reply(1)))
                s(k * 4 + 3) = CByte(Asc(Reply(0)))
            Next
            Return MakeFrame("EVC1", s, entries)
        End SyncLock
    End Function

    ''' <summary>
    ''' The GNI0 reply body: 28-29 unused, 30 IP, 34 gateway, 38 mask, 42 MAC, 48 server IP, 52-59 ports 1-4,
    ''' 60 type, 64 password, 72 hardware and 74 software version, 76 OEM code, 92 board count (0: the
    ''' comm module takes this reply only at S = 92).
    ''' </summary>
    Private Function DeviceInfo() As Byte()
        Dim b(64) As Byte
        Array.Copy(IP, 0, b, 2, 4)
        Array.Copy(Gateway, 0, b, 6, 4)
        Array.Copy(Mask, 0, b, 10, 4)
        Array.Copy(Mac, 0, b, 14, 6)
        Array.Copy(ServerIP, 0, b, 20, 4)
        For p As Integer = 0 To 3
            BitConverter.GetBytes(Ports(p)).CopyTo(b, 24 + p * 2)
        Next
        Ascii(DeviceType, 4).CopyTo(b, 32)
        Ascii(Password, 8).CopyTo(b, 36)
        BitConverter.GetBytes(HardwareVersion).CopyTo(b, 44)
        BitConverter.GetBytes(SoftwareVersion).CopyTo(b, 46)
        OEMCode.CopyTo(b, 48)
        Return b
    End Function

    ''' <summary>
    ''' Sends an EVC0 event to every connected client. Body from 28: 28-29 data type, 30 alive flag, 31 event
    ''' type, 32 status, 33-40 time (day, month, year16, 0, second, minute, hour; none for a status report),
    ''' 41 the event's own fields, then the status area: legacy 62-85 and four 22-byte extension blocks
    ''' 86-173 (S = 173); D8X 62-97 and the blocks 98-185.
    ''' </summary>
    Sub SendEvent(ByVal eventType As Byte, ByVal status As Byte, ByVal fields As Byte())
        Dim frame As Byte()
        SyncLock StateLock
            Dim p(If(NewEventLayout, 185, 173) - 28) As Byte
            p(0) = Asc("V"c) : p(1) = Asc("E"c)
            p(2) = 1
            p(3) = eventType
            p(4) = status
            If eventType <> 4 Then
                Dim now As DateTime = DateTime.Now
                p(5) = CByte(now.Day) : p(6) = CByte(now.Month)
                BitConverter.GetBytes(CShort(now.Year)).CopyTo(p, 7)
                p(10) = CByte(now.Second) : p(11) = CByte(now.Minute) : p(12) = CByte(now.Hour)
            End If
            fields.CopyTo(p, 13)
            For k As Integer = 0 To Math.Min(Boards.Count, 4) - 1
                Dim o As Integer = If(NewEventLayout, 98, 86) - 28 + k * 22
                p(o) = Boards(k).Type
                p(o + 1) = Boards(k).Index
            Next
            frame = MakeFrame("EVC0", p, 1)
        End SyncLock
        Dim targets As Connection()
        SyncLock connections
            targets = connections.ToArray()
        End SyncLock
        Log("event " & eventType & " to " & targets.Length & " client(s) data=" & ToHex(frame, 28, frame.Length - 31))
        For Each c In targets
            Send(c, frame)
        Next
    End Sub

    ''' <summary>Writes a whole frame in one write, so that the reader gets it as one chunk.</summary>
    Private Sub Send(ByVal c As Connection, ByVal frame As Byte())
        Try
            SyncLock c
                c.Stream.Write(frame, 0, frame.Length)
            End SyncLock
        Catch ex As Exception
            Log("TCP " & c.Name & " send error " & ex.Message)
        End Try
    End Sub

    Public Function MakeFrame(ByVal command As String, ByVal payload As Byte(), ByVal count As Integer) As Byte()
        Dim b(30 + payload.Length) As Byte
        b(0) = 2
        BitConverter.GetBytes(CUShort(27 + payload.Length)).CopyTo(b, 1)
        BitConverter.GetBytes(CUShort(payload.Length)).CopyTo(b, 3)
        b(5) = 1
        Encoding.ASCII.GetBytes(StrReverse(Left(DeviceType & "    ", 4))).CopyTo(b, 6)
        Array.Copy(Mac, 0, b, 12, 6)
        b(18) = Asc("T"c) : b(19) = Asc("S"c)
        Encoding.ASCII.GetBytes(StrReverse(command)).CopyTo(b, 20)
        BitConverter.GetBytes(CUShort(If(count > 0, payload.Length \ count, 0))).CopyTo(b, 24)
        BitConverter.GetBytes(CUShort(count)).CopyTo(b, 26)
        payload.CopyTo(b, 28)
        b(28 + payload.Length) = 0
        b(29 + payload.Length) = 1
        b(30 + payload.Length) = 3
        Return b
    End Function

End Module
