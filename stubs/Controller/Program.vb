' Stand-in for an access controller: its state from the command line, the log, and the control lines read from standard input.
Module Program

    ''' <summary>One extension board as the controller reports it.</summary>
    Public Class Board
        Public Type As Byte
        Public Index As Byte
        Public Address As Byte
        Public BaudRate As UInt32
        Public HardwareVersion As UInt16
        Public FirmwareVersion As UInt16
    End Class

    Public ReadOnly StateLock As New Object
    Public IP As Byte() = {127, 0, 0, 1}
    Public Gateway As Byte() = {0, 0, 0, 0}
    Public Mask As Byte() = {255, 255, 255, 0}
    Public Mac As Byte() = {&H2, 0, 0, 0, 0, &H1}
    Public ServerIP As Byte() = {0, 0, 0, 0}
    ''' <summary>Port1 to Port4; Port3 is the TCP command port, Port4 the web port.</summary>
    Public Ports As UInt16() = {1973, 1976, 5000, 80}
    Public DeviceType As String = "CD4X"
    Public Password As String = "12345678"
    Public HardwareVersion As UInt16 = 1040
    Public SoftwareVersion As UInt16 = 2600
    ''' <summary>16 bytes; FF where no code is set.</summary>
    Public OEMCode As Byte() = Enumerable.Repeat(CByte(255), 16).ToArray()
    Public Boards As New List(Of Board)
    ''' <summary>Old firmware: answers only "Get_istControl", "Set_istControl" and "Mac_istControl".</summary>
    Public LegacyOnly As Boolean
    ''' <summary>EVC0 in the D8X layout (186 bytes and more) instead of the legacy one (177 bytes).</summary>
    Public NewEventLayout As Boolean
    ''' <summary>The status entry every command gets, e.g. "OK0000" or "NG0005".</summary>
    Public Reply As String = "OK0000"
    Public FirmwareOut As String = ""

    Private ReadOnly logLock As New Object
    Private logWriter As StreamWriter

    ''' <summary>
    ''' Options: --ip --gateway --mask --server (dotted), --mac (00-1E-..), --port1..--port4 (Port3 is the TCP
    ''' port), --type (CD4X, CD8X, ...), --password (8 characters), --hw --sw (e.g. 1040 for 01.04.0), --oem
    ''' (16 characters), --board TYPE,INDEX,ADDRESS,BAUD,HW,FW (up to 4), --legacy, --events new|legacy
    ''' (default: new for CD8X), --reply NAMECODE (default OK0000), --log FILE, --firmware-out FILE.
    ''' </summary>
    Sub Main(ByVal args As String())
        Dim ipGiven As Boolean = False
        Dim layout As String = ""
        Dim i As Integer = 0
        While i < args.Length
            Dim name As String = args(i)
            Dim value As String = If(i + 1 < args.Length, args(i + 1), "")
            i += 2
            Select Case name
                Case "--ip" : IP = ParseIP(value) : ipGiven = True
                Case "--gateway" : Gateway = ParseIP(value)
                Case "--mask" : Mask = ParseIP(value)
                Case "--mac" : Mac = ParseMac(value)
                Case "--server" : ServerIP = ParseIP(value)
                Case "--port1" : Ports(0) = CUShort(value)
                Case "--port2" : Ports(1) = CUShort(value)
                Case "--port3" : Ports(2) = CUShort(value)
                Case "--port4" : Ports(3) = CUShort(value)
                Case "--type" : DeviceType = Left(value & "    ", 4)
                Case "--password" : Password = value
                Case "--hw" : HardwareVersion = CUShort(value)
                Case "--sw" : SoftwareVersion = CUShort(value)
                Case "--oem" : OEMCode = Encoding.ASCII.GetBytes(Left(value & Space(16), 16))
                Case "--board"
                    Dim f As String() = value.Split(","c)
                    Boards.Add(New Board With {.Type = CByte(f(0)), .Index = CByte(f(1)), .Address = CByte(f(2)), .BaudRate = CUInt(f(3)), .HardwareVersion = CUShort(f(4)), .FirmwareVersion = CUShort(f(5))})
                Case "--events" : layout = value
                Case "--reply" : Reply = value
                Case "--log" : logWriter = New StreamWriter(value, True) With {.AutoFlush = True}
                Case "--firmware-out" : FirmwareOut = value
                Case "--legacy" : LegacyOnly = True : i -= 1
                Case Else
                    Console.Error.WriteLine("unknown option " & name)
                    Environment.Exit(2)
            End Select
        End While
        If Not ipGiven Then IP = FirstOwnAddress()
        NewEventLayout = If(layout = "", DeviceType = "CD8X", layout = "new")

        Udp.Start()
        Tcp.Start(Ports(2))
        Log("ready " & FormatIP(IP) & " udp 1973 tcp " & Ports(2) & " type " & DeviceType & " mac " & FormatMac(Mac))

        ' Control lines; see Control. At the end of the input the controller keeps running.
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing
            If line.Trim() = "quit" Then Exit While
            Control(line.Trim())
            line = Console.ReadLine()
        End While
        If line Is Nothing Then Thread.Sleep(Timeout.Infinite)
        Log("quit")
        Environment.Exit(0)
    End Sub

    ''' <summary>
    ''' One control line:
    '''   card CARD [READER [STATUS]]                       card event (EVC0 type 0)
    '''   input NUMBER [MODE [TYPE [STATUS [BOARD]]]]      input event (type 1)
    '''   system TYPE NUMBER [STATUS]                       system event (type 3)
    '''   status                                            status report (type 4)
    '''   reply NAMECODE                                    status entry for later commands, e.g. NG0005; OK0000 again for OK
    ''' Numbers are decimal; the card number is hex digits as the card holder data has them.
    ''' </summary>
    Sub Control(ByVal line As String)
        If line = "" Then Return
        Dim w As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
        Dim n = Function(k As Integer) As Byte
                    Return If(w.Length > k, CByte(w(k)), CByte(0))
                End Function
        Try
            Select Case w(0)
                Case "card"
                    ' 41-50 card, 51-54 PIN (none), 55 ID type, 56 access mode, 57 reader, 58-61 count.
                    Dim body As New List(Of Byte)(CardBytes(w(1), 10))
                    body.AddRange(New Byte() {255, 255, 255, 255, 0, 0, n(2), 0, 0, 0, 0})
                    Tcp.SendEvent(0, n(3), body.ToArray())
                Case "input" ' 41 mode, 42 number, 43 type, 44 board index
                    Tcp.SendEvent(1, n(4), New Byte() {n(2), n(1), n(3), n(5)})
                Case "system" ' 41 system type, 42 number
                    Tcp.SendEvent(3, n(3), New Byte() {n(1), n(2)})
                Case "status" : Tcp.SendEvent(4, 0, New Byte() {})
                Case "reply"
                    SyncLock StateLock
                        Reply = w(1)
                    End SyncLock
                    Log("reply " & w(1))
                Case Else : Log("control ? " & line)
            End Select
        Catch ex As Exception
            Log("control error " & line & ": " & ex.Message)
        End Try
    End Sub

    Public Sub Log(ByVal text As String)
        SyncLock logLock
            Console.WriteLine(text)
            If logWriter IsNot Nothing Then logWriter.WriteLine(text)
        End SyncLock
    End Sub

    ''' <summary>Hex digits packed two to a byte, padded with F to the given length (the card and PIN fields).</summary>
    Public Function CardBytes(ByVal digits As String, ByVal length As Integer) As Byte()
        Dim text As String = Left(digits.ToUpper() & New String("F"c, length * 2), length * 2)
        Dim b(length - 1) As Byte
        For k As Integer = 0 To length - 1
            b(k) = Convert.ToByte(text.Substring(k * 2, 2), 16)
        Next
        Return b
    End Function

    Public Function ToHex(ByVal b As Byte(), ByVal start As Integer, ByVal count As Integer) As String
        Return BitConverter.ToString(b, start, count).Replace("-", "")
    End Function

    Public Function ParseIP(ByVal text As String) As Byte()
        Return IPAddress.Parse(text).GetAddressBytes()
    End Function

    Public Function ParseMac(ByVal text As String) As Byte()
        Return text.Split("-"c, ":"c).Select(Function(p) Convert.ToByte(p, 16)).ToArray()
    End Function

    Public Function FormatIP(ByVal b As Byte()) As String
        Return String.Join(".", b)
    End Function

    Public Function FormatMac(ByVal b As Byte()) As String
        Return BitConverter.ToString(b)
    End Function

    ''' <summary>Fixed-width ASCII text, padded with zero bytes.</summary>
    Public Function Ascii(ByVal text As String, ByVal length As Integer) As Byte()
        Dim b(length - 1) As Byte
        Encoding.ASCII.GetBytes(text, 0, Math.Min(text.Length, length), b, 0)
        Return b
    End Function

    Private Function FirstOwnAddress() As Byte()
        For Each nic In NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            For Each a In nic.GetIPProperties().UnicastAddresses
                If a.Address.AddressFamily = AddressFamily.InterNetwork AndAlso Not IPAddress.IsLoopback(a.Address) Then Return a.Address.GetAddressBytes()
            Next
        Next
        Return New Byte() {127, 0, 0, 1}
    End Function

End Module
