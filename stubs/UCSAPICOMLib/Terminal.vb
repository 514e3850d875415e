' Part of the UCSAPICOMLib stand-in: a connected terminal (its ID, address and connection, the finger it
' scanned last) and a finger (its ID and two samples).
Namespace UCSAPICOMLib
    Friend Class Terminal
        Public ReadOnly ID As Integer
        Public ReadOnly IP As String
        Public ReadOnly Client As TcpClient
        Public Scan As Finger
        Private ReadOnly writer As StreamWriter

        Public Sub New(ByVal id As Integer, ByVal client As TcpClient)
            Me.ID = id
            Me.Client = client
            IP = DirectCast(client.Client.RemoteEndPoint, IPEndPoint).Address.ToString()
            writer = New StreamWriter(client.GetStream()) With {.AutoFlush = True, .NewLine = vbLf}
        End Sub

        ''' <summary>Writes a command line to the terminal.</summary>
        Public Sub Send(ByVal line As String)
            Try
                SyncLock writer
                    writer.WriteLine(line)
                End SyncLock
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
        End Sub
    End Class

    Friend Class Finger
        Public ID As Integer
        Public TemplateType As Integer
        Public Samples As Byte()()
    End Class
End Namespace
