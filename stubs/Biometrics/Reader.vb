' The device behind the fingerprint and iris SDK stand-ins (no terminal or iris reader is rebuilt): a reader at an IP
' address and port of this machine, as the reader rows of the database name it. An SDK stand-in reaches it only
' while something at that address takes a TCP connection (a test's listener, or any program listening there), and
' keeps, per address and in this process, the users, cards and templates sent to it. A scan on it (a finger, a
' card, an eye) gives the next of the samples a test presented with Present, in the order presented; with none
' left, the scan fails.
Imports System.Net.Sockets

Namespace Biometrics
    Public Class Reader
        Private Shared ReadOnly readers As New Dictionary(Of String, Reader)

        Private connection As TcpClient

        Public ReadOnly Property Address As String
        Public ReadOnly Property IPAddress As String
        Public ReadOnly Property Port As Integer
        ' The users it holds, by user ID (enroll number, or the card number for the iris readers).
        Public ReadOnly Property Users As New SortedDictionary(Of String, ReaderUser)
        Private ReadOnly samples As New Queue(Of Byte())

        Private Sub New(ByVal ip As String, ByVal portNumber As Integer)
            IPAddress = ip
            Port = portNumber
            Address = ip & ":" & portNumber
        End Sub

        ''' <summary>The reader at this address (the same one for every caller of this process).</summary>
        Public Shared Function At(ByVal ip As String, ByVal port As Integer) As Reader
            SyncLock readers
                Dim r As Reader = Nothing
                If Not readers.TryGetValue(ip & ":" & port, r) Then
                    r = New Reader(ip, port)
                    readers.Add(r.Address, r)
                End If
                Return r
            End SyncLock
        End Function

        ''' <summary>Forgets every reader and what it held.</summary>
        Public Shared Sub Reset()
            SyncLock readers
                For Each r As Reader In readers.Values
                    r.Disconnect()
                Next
                readers.Clear()
            End SyncLock
        End Sub

        ''' <summary>Opens the connection: True when the address takes it within two seconds.</summary>
        Public Function Connect() As Boolean
            If Connected Then Return True
            Dim client As New TcpClient()
            Try
                If client.ConnectAsync(IPAddress, Port).Wait(2000) AndAlso client.Connected Then
                    connection = client
                    Return True
                End If
            Catch ex As Exception
            End Try
            client.Close()
            Return False
        End Function

        Public Sub Disconnect()
            If connection IsNot Nothing Then connection.Close()
            connection = Nothing
        End Sub

        Public ReadOnly Property Connected As Boolean
            Get
                Return connection IsNot Nothing
            End Get
        End Property

        ''' <summary>Puts samples on the reader, for its next scans.</summary>
        Public Sub Present(ByVal ParamArray presented As Byte()())
            SyncLock samples
                For Each s As Byte() In presented
                    samples.Enqueue(s)
                Next
            End SyncLock
        End Sub

        ''' <summary>The next sample presented, or Nothing.</summary>
        Public Function Scan() As Byte()
            SyncLock samples
                Return If(samples.Count > 0, samples.Dequeue(), Nothing)
            End SyncLock
        End Function

        ''' <summary>The user with this ID, made when it is new.</summary>
        Public Function User(ByVal id As String) As ReaderUser
            Dim u As ReaderUser = Nothing
            If Not Users.TryGetValue(id, u) Then
                u = New ReaderUser With {.ID = id}
                Users.Add(id, u)
            End If
            Return u
        End Function

        ''' <summary>Text held in a fixed-size byte field: up to its first zero byte.</summary>
        Public Shared Function FieldText(ByVal data As Byte(), ByVal encoding As Text.Encoding) As String
            If data Is Nothing Then Return ""
            Dim s As String = encoding.GetString(data)
            Dim nul As Integer = s.IndexOf(ChrW(0))
            Return If(nul >= 0, s.Substring(0, nul), s)
        End Function
    End Class

    ''' <summary>A user as a reader holds it; templates by finger index, or by eye (1 right, 2 left).</summary>
    Public Class ReaderUser
        Public Property ID As String = ""
        Public Property Name As String = ""
        Public Property Card As String = ""
        Public Property Pin As String = ""
        Public Property EmployeeID As String = ""
        Public ReadOnly Property Templates As New SortedDictionary(Of Integer, Byte())
    End Class
End Namespace
