Imports System
Imports System.Drawing
Imports System.IO
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.IO.Stream


Partial Public Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub OpenFileDialog_FileOk(ByVal sender As System.Object, _
        ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog.FileOk

        lblFileName.Text = OpenFileDialog.FileName


        ' Open the stream and read it back.
        Dim strFILE_NAME As String = OpenFileDialog.FileName
        Dim fstrmFirmware As System.IO.FileStream = New System.IO.FileStream(strFILE_NAME, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim brFirmware As System.IO.BinaryReader = New System.IO.BinaryReader(fstrmFirmware)
        Dim i As Integer = 0

        ' ReDim takes the upper bound, so the array gets exactly Length elements. An empty file
        ' gives a zero-length array, the loop never runs and the length is set to 0. Opening the
        ' file and sizing the array happen before the Try, so a failure there skips the message
        ' box and the Finally block.
        ReDim bFirmware(fstrmFirmware.Length - 1)

        Try
            ' Reads one byte per pass until Position reaches Length. For a 4-byte file, indices 0
            ' to 3 are filled and i ends at 4.
            While fstrmFirmware.Length <> fstrmFirmware.Position
                bFirmware(i) = brFirmware.ReadByte()
                i = i + 1
            End While
            ' Set only when every byte was read; if a read throws, the previous value is kept.
            iFirmwareLength = i
        Catch ex As Exception
            MsgBox("Failed to open file stream with error: " & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Runs after success or failure, so the download button is enabled either way.
            fstrmFirmware.Close()
            btnDownload.Enabled = True
            btnDownload.ForeColor = Color.Gold
            btnDownload.Focus()
        End Try


    End Sub


    Private Function ConnectDnX() As Boolean
        Dim ServerEndPoint As System.Net.IPEndPoint
        Dim ServerIP As String
        Dim ServerPort As String

        ' When aSocket is Nothing, for example after DisconnectDnX, reading Connected throws; the
        ' empty Catch lets that case fall through to build a new socket.
        Try
            If aSocket.Connected = True Then
                Return True
            End If
        Catch ex As Exception
        End Try

        ' A fresh socket is created on every attempt because a closed socket cannot be connected
        ' again.
        aSocket = New Sockets.Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        ServerIP = txtIP.Text.ToString
        ServerPort = txtPort.Text.ToString
        ' The port text is converted to an integer implicitly. This line and IPAddress.Parse sit
        ' outside the Try, so a malformed address or port throws to the caller instead of showing
        ' the message.
        ServerEndPoint = New System.Net.IPEndPoint(IPAddress.Parse(ServerIP), ServerPort)

        Try
            ' Blocks the form's thread until the connection succeeds or fails.
            aSocket.Connect(ServerEndPoint)
            If aSocket.Connected = False Then
                MsgBox("It is not connected with controller.", MsgBoxStyle.Exclamation, "DnX")
                Return False
            Else
                Return True
            End If
        Catch
            ' Every connect error gets the same message; the exception detail is dropped.
            MsgBox("It is not connected with controller.", MsgBoxStyle.Exclamation, "DnX")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Always returns True, whether or not a connection was open.
    ''' </summary>
    Private Function DisconnectDnX() As Boolean
        Try
            If (aSocket.Connected) Then
                aSocket.Shutdown(SocketShutdown.Both)
                aSocket.Close()
                DisconnectDnX = True
            End If

            ' After the branch above, this Shutdown throws on a closed or never-connected socket,
            ' and the empty Catch absorbs it.
            aSocket.Shutdown(SocketShutdown.Both)
            aSocket.Close()
            aSocket = Nothing
        Catch
        End Try

        ' Clears the field in every case so that the next ConnectDnX builds a new socket.
        aSocket = Nothing

        Return True
    End Function


End Class
