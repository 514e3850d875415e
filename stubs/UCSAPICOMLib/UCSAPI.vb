' Stands in for UCSAPICOMLib.UCSAPI, the server of the UC fingerprint terminals (a COM object of the terminals'
' SDK). ServerStart listens on a TCP port; a terminal is a client of that port that first sends its terminal ID
' as a line of text. The server writes each change of a terminal's users to it as a line of text (ADDUSER,
' DELETEUSER, DELETEALLUSER, AUTH) and keeps the users each terminal holds. A terminal may send a finger it
' scanned as "FINGER <finger ID> <sample 1> <sample 2>" (samples in base64): EventFingerImageData, and
' EnrollFromTerminal takes it. The terminals send nothing else (no status and no verification requests).
' Events are raised on the thread that started the server, after the call that causes them, as the SDK does.
Namespace UCSAPICOMLib
    Public Class UCSAPI

        ' The stand-in's error codes (0: done).
        Friend Const ErrorServerStart As Integer = &H101    ' the port can't be listened on
        Friend Const ErrorNotConnected As Integer = &H201   ' no terminal of that ID is connected
        Friend Const ErrorNoUser As Integer = &H202         ' the terminal holds no user of that ID
        Friend Const ErrorNoFinger As Integer = &H301       ' the terminal has sent no finger scan

        Public Event EventTerminalConnected(ByVal TerminalID As Integer, ByVal TerminalIP As String)
        Public Event EventTerminalDisconnected(ByVal TerminalID As Integer)
        Public Event EventTerminalStatus(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal TerminalStatus As Integer, ByVal DoorStatus As Integer, ByVal CoverStatus As Integer)
        Public Event EventAddUser(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer)
        Public Event EventDeleteUser(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer)
        Public Event EventDeleteAllUser(ByVal ClientID As Integer, ByVal TerminalID As Integer)
        Public Event EventGetUserCount(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal AdminCount As Integer, ByVal UserCount As Integer)
        Public Event EventGetUserInfoList(ByVal ClientID As Integer, ByVal TerminalID As Integer)
        Public Event EventGetUserData(ByVal ClientID As Integer, ByVal TerminalID As Integer)
        Public Event EventFingerImageData(ByVal TerminalID As Integer)
        Public Event EventVerifyCard(ByVal TerminalID As Integer, ByVal AuthMode As Integer, ByVal AntipassbackLevel As Integer, ByVal TextRFID As String)
        Public Event EventVerifyFinger1toN(ByVal TerminalID As Integer, ByVal AuthMode As Integer, ByVal InputIDLength As Integer, ByVal SecurityLevel As Integer, ByVal AntipassbackLevel As Integer, ByVal FingerData As Object)
        Public Event EventVerifyFinger1to1(ByVal TerminalID As Integer, ByVal UserID As Integer, ByVal AuthMode As Integer, ByVal SecurityLevel As Integer, ByVal AntipassbackLevel As Integer, ByVal FingerData As Object)

        Private listener As TcpListener
        Private context As SynchronizationContext
        Private ReadOnly connected As New Dictionary(Of Integer, Terminal)
        ' The users each terminal holds, by terminal ID; a terminal keeps them while it is away.
        Friend ReadOnly Users As New Dictionary(Of Integer, SortedDictionary(Of Integer, IServerUserData))
        ' The fingers the last EnrollFromTerminal took.
        Private enrolled As New List(Of Finger)

        Public Sub New()
            ServerUserData = New IServerUserData(Me)
            TerminalUserData = New ITerminalUserData(Me)
            ServerAuthentication = New IServerAuthentication(Me)
        End Sub

        Private _errorCode As Integer

        ''' <summary>The result of the last call (0: done).</summary>
        Public Property ErrorCode As Integer
            Get
                Return _errorCode
            End Get
            Friend Set(ByVal value As Integer)
                _errorCode = value
            End Set
        End Property

        Public ReadOnly Property ServerUserData As IServerUserData
        Public ReadOnly Property TerminalUserData As ITerminalUserData
        Public ReadOnly Property ServerAuthentication As IServerAuthentication

        Public Sub ServerStart(ByVal MaxTerminal As Integer, ByVal Port As Integer)
            Dim l As New TcpListener(IPAddress.Any, Port)
            Try
                l.Start(MaxTerminal)
            Catch ex As SocketException
                ErrorCode = ErrorServerStart
                Return
            End Try
            If listener IsNot Nothing Then listener.Stop()
            listener = l
            context = If(SynchronizationContext.Current, New SynchronizationContext())
            Dim t As New Thread(Sub() Accept(l)) With {.IsBackground = True}
            t.Start()
            ErrorCode = 0
        End Sub

        ''' <summary>Stops listening and ends the terminals' connections.</summary>
        Public Sub ServerStop()
            If listener IsNot Nothing Then listener.Stop()
            listener = Nothing
            SyncLock connected
                For Each t As Terminal In connected.Values
                    t.Client.Close()
                Next
            End SyncLock
            ErrorCode = 0
        End Sub

        Private Sub Accept(ByVal l As TcpListener)
            Do
                Dim client As TcpClient
                Try
                    client = l.AcceptTcpClient()
                Catch ex As Exception
                    Return
                End Try
                Dim t As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                t.Start()
            Loop
        End Sub

        ' One terminal: its ID, then finger scans, until it goes.
        Private Sub Serve(ByVal client As TcpClient)
            Dim t As Terminal = Nothing
            Try
                Dim reader As New StreamReader(client.GetStream())
                Dim id As Integer
                If Not Integer.TryParse(reader.ReadLine(), id) Then
                    client.Close()
                    Return
                End If
                t = New Terminal(id, client)
                SyncLock connected
                    connected(id) = t
                End SyncLock
                Post(Sub() RaiseEvent EventTerminalConnected(t.ID, t.IP))
                Do
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim parts() As String = line.Split(" "c)
                    If parts(0) = "FINGER" AndAlso parts.Length = 4 Then
                        SyncLock t
                            t.Scan = New Finger With {.ID = CInt(parts(1)), .Samples = {Convert.FromBase64String(parts(2)), Convert.FromBase64String(parts(3))}}
                        End SyncLock
                        Post(Sub() RaiseEvent EventFingerImageData(t.ID))
                    End If
                Loop
            Catch ex As Exception
            End Try
            client.Close()
            If t Is Nothing Then Return
            SyncLock connected
                If connected.ContainsKey(t.ID) AndAlso connected(t.ID) Is t Then connected.Remove(t.ID)
            End SyncLock
            Post(Sub() RaiseEvent EventTerminalDisconnected(t.ID))
        End Sub

        Private Sub Post(ByVal action As Action)
            context.Post(Sub(state) action(), Nothing)
        End Sub

        ''' <summary>The connected terminal of this ID, or Nothing with ErrorCode set.</summary>
        Friend Function Find(ByVal TerminalID As Integer) As Terminal
            SyncLock connected
                If connected.ContainsKey(TerminalID) Then
                    ErrorCode = 0
                    Return connected(TerminalID)
                End If
            End SyncLock
            ErrorCode = ErrorNotConnected
            Return Nothing
        End Function

        Friend Function UsersOf(ByVal TerminalID As Integer) As SortedDictionary(Of Integer, IServerUserData)
            If Not Users.ContainsKey(TerminalID) Then Users(TerminalID) = New SortedDictionary(Of Integer, IServerUserData)
            Return Users(TerminalID)
        End Function

        ' The events of the commands, raised once the command has returned.
        Friend Sub AddUserDone(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer)
            Post(Sub() RaiseEvent EventAddUser(ClientID, TerminalID, UserID))
        End Sub

        Friend Sub DeleteUserDone(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal UserID As Integer)
            Post(Sub() RaiseEvent EventDeleteUser(ClientID, TerminalID, UserID))
        End Sub

        Friend Sub DeleteAllUserDone(ByVal ClientID As Integer, ByVal TerminalID As Integer)
            Post(Sub() RaiseEvent EventDeleteAllUser(ClientID, TerminalID))
        End Sub

        Friend Sub GetUserCountDone(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal AdminCount As Integer, ByVal UserCount As Integer)
            Post(Sub() RaiseEvent EventGetUserCount(ClientID, TerminalID, AdminCount, UserCount))
        End Sub

        ''' <summary>Each user in turn: the user's fields are the terminal user data's while its event runs.</summary>
        Friend Sub GetUserInfoDone(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal found As IServerUserData, ByVal index As Integer, ByVal total As Integer)
            Post(Sub()
                     TerminalUserData.Show(found, index, total)
                     RaiseEvent EventGetUserInfoList(ClientID, TerminalID)
                 End Sub)
        End Sub

        Friend Sub GetUserDataDone(ByVal ClientID As Integer, ByVal TerminalID As Integer, ByVal found As IServerUserData)
            Post(Sub()
                     TerminalUserData.Show(found, 1, 1)
                     RaiseEvent EventGetUserData(ClientID, TerminalID)
                 End Sub)
        End Sub

        ''' <summary>Takes the finger the terminal scanned last (its two samples).</summary>
        Public Sub EnrollFromTerminal(ByVal ClientID As Integer, ByVal TerminalID As Integer)
            Dim t As Terminal = Find(TerminalID)
            If t Is Nothing Then Return
            SyncLock t
                If t.Scan Is Nothing Then
                    ErrorCode = ErrorNoFinger
                    Return
                End If
                enrolled = New List(Of Finger) From {t.Scan}
                t.Scan = Nothing
            End SyncLock
        End Sub

        Public ReadOnly Property TotalFingerCount As Integer
            Get
                Return enrolled.Count
            End Get
        End Property

        ''' <summary>The finger ID of the enrolled finger at this index.</summary>
        Default Public ReadOnly Property FingerID(ByVal index As Integer) As Integer
            Get
                Return enrolled(index).ID
            End Get
        End Property

        Public ReadOnly Property FPSampleDataLength(ByVal FingerID As Integer, ByVal SampleIndex As Integer) As Integer
            Get
                Return enrolled.First(Function(f) f.ID = FingerID).Samples(SampleIndex).Length
            End Get
        End Property

        Public ReadOnly Property FPSampleData(ByVal FingerID As Integer, ByVal SampleIndex As Integer) As Object
            Get
                Return enrolled.First(Function(f) f.ID = FingerID).Samples(SampleIndex)
            End Get
        End Property
    End Class
End Namespace
