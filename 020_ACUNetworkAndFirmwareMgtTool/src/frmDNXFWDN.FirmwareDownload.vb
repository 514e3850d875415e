' Loads a firmware image from disk into the form's byte buffer, manages the TCP connection to a
' controller, and sends the image in framed packets. The file-open handler fills bFirmware and
' iFirmwareLength and enables the download button. ConnectDnX and DisconnectDnX create and tear
' down the shared aSocket field. The download handler sends an announcement packet and then
' 1024-byte blocks, each built by MakeFirmwarePacket, and follows the sequence number in each
' reply, so it needs a loaded file and a connected socket first.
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

        ' Sizes the buffer to the file length. For an empty file this makes an empty array, the
        ' loop never runs and iFirmwareLength stays 0, so the download handler returns at once
        ' although the button is enabled.
        ReDim bFirmware(fstrmFirmware.Length - 1)

        Try
            While fstrmFirmware.Length <> fstrmFirmware.Position
                bFirmware(i) = brFirmware.ReadByte()
                i = i + 1
            End While
            ' Set only when every byte was read; if a read throws, the Catch sets it to 0.
            iFirmwareLength = i
            btnDownload.Enabled = True
            btnDownload.ForeColor = Color.Gold
            btnDownload.Focus()
        Catch ex As Exception
            MsgBox("Failed to open file stream with error: " & ex.Message, MsgBoxStyle.Critical)
            btnDownload.Enabled = False
            iFirmwareLength = 0
        Finally
            ' Runs after success or failure; the download button is enabled only after a full read.
            fstrmFirmware.Close()
        End Try


    End Sub


    Private Function ConnectDnX() As Boolean
        Dim ServerEndPoint As System.Net.IPEndPoint
        Dim ServerIP As String
        Dim ServerPort As String

        Try
            ' If aSocket is still Nothing this access throws, and the empty Catch falls through to
            ' create a new socket.
            If aSocket.Connected = True Then
                Return True
            End If
        Catch ex As Exception
        End Try

        If aSocket IsNot Nothing Then aSocket.Close()
        aSocket = New Sockets.Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        ServerIP = txtIP.Text.ToString
        ServerPort = txtPort.Text.ToString
        ' IPAddress.Parse takes only a literal address, not a host name, and the port text is
        ' converted to an integer implicitly.
        ServerEndPoint = New System.Net.IPEndPoint(IPAddress.Parse(ServerIP), ServerPort)

        Try
            aSocket.Connect(ServerEndPoint)
            If aSocket.Connected = False Then
                MsgBox("It is not connected with controller.", MsgBoxStyle.Exclamation, "DnX")
                Return False
            Else
                Return True
            End If
        Catch
            MsgBox("It is not connected with controller.", MsgBoxStyle.Exclamation, "DnX")
            Return False
        End Try
    End Function

    Private Function DisconnectDnX() As Boolean
        Try
            If (aSocket.Connected) Then
                aSocket.Shutdown(SocketShutdown.Both)
                aSocket.Close()
                DisconnectDnX = True
            End If

            aSocket.Shutdown(SocketShutdown.Both)
            aSocket.Close()
            aSocket = Nothing
        Catch
        End Try

        ' Once a connected socket has been closed above, the second Shutdown throws and the Catch
        ' skips the rest. These lines then close and clear the field in every case, so aSocket is
        ' Nothing on return and the result is always True.
        If aSocket IsNot Nothing Then aSocket.Close()
        aSocket = Nothing

        Return True
    End Function

    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        DisconnectDnX()
        lcbtnDisconnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lcbtnConnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        grdSrchControllers.Enabled = True
    End Sub

    ''' <summary>
    ''' Downloads the opened file over the connection: sequence 0 announces the update (O_*, WT_*, DO_* or the
    ''' typed offset, PE_*, download type, board index, file length), then sequences 1, 2, ... carry the file
    ''' in blocks of 1024 bytes. The controller answers each packet with RSPS_* and the sequence it wants next.
    ''' </summary>
    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        If iFirmwareLength = 0 Then Return
        ' The SelectedIndex values map by position: index 0 picks BOOTSTRAP and index 3 picks
        ' DATA, so the combo lists must keep this order.
        Dim updateType As Byte = {BOOTSTRAP, BOOTLOADER, APPLICATION, DATA}(cboUpdateType.SelectedIndex)
        ' Entry 4 of the offset list sends the text typed in txtDestOffset. Entries 0 to 3 use the
        ' stored constants.
        Dim destOffset As String = If(cboDestOffset.SelectedIndex = 4, txtDestOffset.Text, {DO_BOOTSTRAP, DO_BOOTLOADER, DO_APPLICATION, DO_DATA}(cboDestOffset.SelectedIndex))
        Dim info As New List(Of Byte)(System.Text.Encoding.ASCII.GetBytes({O_BOOTSTRAP, O_BOOTLOADER, O_APPLICATION, O_DATA}(cboUpdateType.SelectedIndex) & _
            {WT_NONE, WT_CODEFLASH, WT_DATAFLASH, WT_SERIALFLASH, WT_EEPROM}(cboWriteTarget.SelectedIndex) & destOffset & {PE_BUFFERMODE, PE_WRITEMODE}(cboPreEraseSet.SelectedIndex)))
        ' Math.Max turns an unselected combo (-1) into 0, so CByte gets no negative value.
        info.Add(CByte(Math.Max(cboDownloadType.SelectedIndex, 0)))
        info.Add(CByte(Math.Max(cboBoardIndex.SelectedIndex, 0)))
        ' The file length is sent as four bytes in the machine's byte order.
        info.AddRange(BitConverter.GetBytes(CUInt(iFirmwareLength)))

        ' Rounds up: a 2500-byte file gives (2500 + 1023) \ 1024 = 3 blocks of 1024, 1024 and 452
        ' bytes, sent as sequences 1 to 3.
        Dim blocks As Integer = (iFirmwareLength + 1023) \ 1024
        Dim sequence As Integer = 0
        Dim reply(1023) As Byte
        prgbSend.Properties.Maximum = blocks
        prgbSend.Position = 0
        Try
            ' A controller that stays silent for ten seconds makes Receive throw, which ends the
            ' download through the Catch.
            aSocket.ReceiveTimeout = 10000
            Do
                ' Sequence n takes bytes from (n - 1) * 1024 on, so sequence 3 above starts at
                ' byte 2048. A sequence past the last block gives an empty array.
                Dim data As Byte() = If(sequence = 0, info.ToArray(), bFirmware.Skip((sequence - 1) * 1024).Take(1024).ToArray())
                aSocket.Send(MakeFirmwarePacket(updateType, sequence, data))
                ' The answer's data: 28 the response, 29-30 the sequence to send next.
                If aSocket.Receive(reply) < 31 OrElse reply(0) <> STX Then reply(28) = RSPS_FAIL
                ' The controller decides which sequence comes next. The loop ends only on RSPS_OK,
                ' any other response code, a short or malformed reply, or an exception.
                Select Case reply(28)
                    Case RSPS_FIRST, RSPS_NEXT, RSPS_RETRY
                        sequence = BitConverter.ToUInt16(reply, 29)
                        prgbSend.Position = sequence - 1
                        prgbSend.Update()
                    Case RSPS_OK
                        prgbSend.Position = blocks
                        MsgBox("Download completed.", MsgBoxStyle.Information, "DnX")
                        Exit Do
                    Case Else
                        MsgBox("Download failed.", MsgBoxStyle.Exclamation, "DnX")
                        Exit Do
                End Select
            Loop
        Catch ex As Exception
            MsgBox("Download failed: " & ex.Message, MsgBoxStyle.Exclamation, "DnX")
        End Try
    End Sub

    ''' <summary>
    ''' One download packet in the command-channel frame: STX, PacketHeader, "ST" and the FWD0 data type
    ''' reversed, the record fields of PacketData, then 00 01 ETX.
    ''' </summary>
    Private Function MakeFirmwarePacket(ByVal updateType As Byte, ByVal sequence As Integer, ByVal data As Byte()) As Byte()
        Dim header As PacketHeader
        Dim body As PacketData
        ' The three extra bytes are the update type (one) and the sequence (two).
        Dim size As Integer = 3 + data.Length
        ' 27 counts the fixed fields: header 2+2+1+4+2+6 = 17, plus 2+4+2+2 = 10 in the body. A
        ' 1024-byte block gives size 1027 and a total of 1054, so the frame is 1058 bytes with STX
        ' and the trailer. CUShort throws above 65535.
        header.bTPacketSize = BitConverter.GetBytes(CUShort(27 + size))
        header.bDPacketSize = BitConverter.GetBytes(CUShort(size))
        header.bControllerID = New Byte() {1}
        ' Pads the device type with spaces and cuts it to four characters before reversing, so
        ' "AB" becomes "AB  " and then "  BA".
        header.bDeviceCode = System.Text.Encoding.ASCII.GetBytes(StrReverse(Strings.Left(cbFWDeviceType.Text & "    ", 4)))
        header.bDeviceVersion = New Byte(1) {}
        header.bMacAddress = New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
        body.bTransType = System.Text.Encoding.ASCII.GetBytes(StrReverse("ST"))
        body.bDataType = System.Text.Encoding.ASCII.GetBytes(StrReverse("FWD0"))
        body.bOneDataLength = BitConverter.GetBytes(CUShort(size))
        body.bDataCount = BitConverter.GetBytes(CUShort(1))
        body.bUpdateType = New Byte() {updateType}
        body.bDataSequence = BitConverter.GetBytes(CUShort(sequence))
        body.bFirmwareData = data

        Dim packet As New List(Of Byte)
        packet.Add(STX)
        ' The array order is the wire order of the fields.
        For Each part As Byte() In {header.bTPacketSize, header.bDPacketSize, header.bControllerID, header.bDeviceCode, header.bDeviceVersion, header.bMacAddress, _
                                    body.bTransType, body.bDataType, body.bOneDataLength, body.bDataCount, body.bUpdateType, body.bDataSequence, body.bFirmwareData}
            packet.AddRange(part)
        Next
        packet.AddRange(New Byte() {0, 1, ETX})
        Return packet.ToArray()
    End Function

End Class
