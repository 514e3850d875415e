Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Collections.Generic

Module modAsyncClientSocket
    Public byteResponse As Byte()
    Public connectDone As New ManualResetEvent(False)
    Public sendDone As New ManualResetEvent(False)
    Public receiveDone As New ManualResetEvent(False)
    Public DisconnectDone As New ManualResetEvent(False)
    Public response As String = String.Empty

    Public client As Socket

    Public PollingStatus As Boolean
    Public socketConnection As Boolean

    Public gIP As String
    Public gPort As String
    Public gSystemWorkID As String
    Public gDeviceID As String
    Public gDeviceType As String
    Public gFirmwareVer As String
    Public gDevicePassword As String

    Public bReceiveOK As Boolean = False
    ''' <summary>
    ''' The socket a read is waiting on: one read at a time, since every read fills byteResponse and sets receiveDone.
    ''' </summary>
    Public readingSocket As Socket

    ''' <summary>
    ''' Per-read state handed to BeginReceive and passed back to ReceiveCallback.
    ''' </summary>
    Class StateObject
        ' Client socket.
        Public workSocket As Socket = Nothing
        ' Size of receive buffer.
        Public Const BufferSize As Integer = 4096
        ' Receive buffer.
        Public buffer(BufferSize) As Byte
        ' Received data string.
        Public sb As New StringBuilder
        ' Bytes received so far for this reply.
        Public received As New List(Of Byte)
    End Class 'StateObject        

    Public Sub Connect(ByVal strIP As String, ByVal strPort As String)
        ' Parsing runs before the Try, so a bad address or a port that is not a valid number
        ' throws to the caller instead of being logged.
        Dim ipAddress As IPAddress = IPAddress.Parse(gIP)
        Dim port As Integer = Convert.ToInt32(gPort)
        Dim remoteEP As New IPEndPoint(ipAddress, port)

        Try
            If Not client Is Nothing Then
                If client.Connected Then
                    client.Shutdown(SocketShutdown.Both)
                    Thread.Sleep(10)
                End If
                client.Close()
            End If
            client = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' Connect to the remote endpoint.
            client.BeginConnect(remoteEP, New AsyncCallback(AddressOf ConnectCallback), client)
            ' Waits at most 1 ms, so this usually returns before the connection is made.
            ' socketConnection becomes True only in ConnectCallback.
            connectDone.WaitOne(1)
        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
        End Try
    End Sub
    Public Sub ConnectCallback(ByVal ar As IAsyncResult)
        ' Get the socket from the state object.
        Dim client As Socket = CType(ar.AsyncState, Socket)

        Try
            ' Complete the connection.
            client.EndConnect(ar)
            connectDone.Set()
            ' Set only after EndConnect succeeds; a failed attempt leaves it False.
            socketConnection = True
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, "Socket Connected")
        Catch ex As Exception
            socketConnection = False
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
        End Try
    End Sub
    Public Sub Disconnect()
        Try
            If client IsNot Nothing Then
                If client.Connected Then
                    client.Shutdown(SocketShutdown.Both)
                    client.Close()
                    client = Nothing
                    socketConnection = False
                    SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, "Socket Disconnected")
                Else
                    client.Close()
                    client = Nothing
                    socketConnection = False
                End If
            End If
        Catch ex As Exception
            client.Close()
            client = Nothing
            socketConnection = False
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Starts one asynchronous read. ReceiveCallback keeps reading until it gets a framed reply or
    ''' a disconnect.
    ''' </summary>
    Public Sub Receive(ByVal client As Socket)
        ' A read still waiting takes the next frame, as a second one would.
        If readingSocket IsNot Nothing AndAlso readingSocket Is client Then Exit Sub
        Try
            readingSocket = client
            ' Create the state object.
            Dim state As New StateObject()
            state.workSocket = client

            ' Begin receiving the data from the remote device.
            client.BeginReceive(state.buffer, 0, StateObject.BufferSize, 0, New AsyncCallback(AddressOf ReceiveCallback), state)

        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
            ' An empty array (length 0) tells the caller that no reply is available.
            ReDim byteResponse(-1)
            readingSocket = Nothing
        End Try
    End Sub
    Public Sub ReceiveCallback(ByVal ar As IAsyncResult)
        Try
            ' Retrieve the state object and the client socket 
            ' from the asynchronous state object.
            Dim state As StateObject = CType(ar.AsyncState, StateObject)
            Dim client As Socket = state.workSocket

            ' Read data from the remote device.
            Dim bytesRead As Integer = client.EndReceive(ar)
            ' This read is over before its data is seen: the next Receive starts another.
            If readingSocket Is client Then readingSocket = Nothing

            If bytesRead > 0 Then
                For i As Integer = 0 To bytesRead - 1
                    state.received.Add(state.buffer(i))
                Next

                ' The device frames a reply with 0x02 at the start and 0x03 at the end. Each chunk
                ' is added to the bytes already received, and the reply goes to byteResponse and
                ' receiveDone is set once the whole of it carries both markers. Otherwise another
                ' read is started on the same buffer.
                If state.received(0) = &H2 And state.received(state.received.Count - 1) = &H3 Then
                    byteResponse = state.received.ToArray()
                    receiveDone.Set()
                Else
                    ' Get the rest of the data.
                    readingSocket = client
                    client.BeginReceive(state.buffer, 0, StateObject.BufferSize, 0, New AsyncCallback(AddressOf ReceiveCallback), state)
                End If

            Else
                ' EndReceive returns 0 when the remote side has closed the connection.
                Disconnect()
            End If

        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
            ReDim byteResponse(-1)
            If readingSocket Is CType(ar.AsyncState, StateObject).workSocket Then readingSocket = Nothing
        End Try
    End Sub
    Public Sub SendByte(ByVal client As Socket, ByVal data As Byte())
        ' Only a Nothing socket is rejected here. A send on an unconnected socket throws in
        ' BeginSend and is logged.
        If client Is Nothing Then
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, "Must be socket connected to send data")
            Exit Sub
        End If

        Try
            ' Begin sending the data to the remote device.
            client.BeginSend(data, 0, data.Length, SocketFlags.None, New AsyncCallback(AddressOf SendCallback), client)

        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
        End Try
    End Sub
    Private Sub SendCallback(ByVal ar As IAsyncResult)
        Try
            ' Retrieve the socket from the state object.
            Dim client As Socket = CType(ar.AsyncState, Socket)

            ' Complete sending the data to the remote device.
            Dim bytesSent As Integer = client.EndSend(ar)

            ' Signal that all bytes have been sent.
            sendDone.Set()
        Catch ex As Exception
            SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)

        End Try
    End Sub
End Module
