' Stand-in for the controller's firmware download, as the network and firmware tool (020) sends it over the TCP channel.
'
' The framing, which 020's download and this stand-in share (constants as frmDNXFWDN declares them):
' - Every frame is a command-channel frame (STX, S = 27 + N, N, controller ID 1, device type reversed,
'   version 0, MAC FF x6, "ST" reversed, command "FWD0" reversed, single record size N, count 1, payload,
'   00 01 ETX), one frame a write; 020 sends the next frame only after the answer to the last.
' - Payload: 0 update type (BOOTSTRAP 32, BOOTLOADER 33, APPLICATION 34, DATA 240), 1-2 data sequence
'   (UInt16, low byte first), 3.. data.
' - Sequence 0 opens the download. Its data: the ASCII text O_* (4) & WT_* (2) & DO_* (8, or txtDestOffset)
'   & PE_* (2), then the download type (cboDownloadType index, 1 byte), the board index (cboBoardIndex
'   index, 1 byte) and the file length (UInt32, low byte first): 22 bytes.
' - Sequences 1, 2, ... carry the file in order, at most 1024 bytes each; the last one ends the file.
' - The controller answers each frame with a "FWD0" frame whose payload is 0 the response and 1-2 the
'   sequence to send next: RSPS_FIRST (103) after sequence 0, RSPS_NEXT (101) after a block, RSPS_OK (100)
'   after the last block, RSPS_RETRY (102) with the sequence it expects when one is out of order, and
'   RSPS_FAIL (0) when the download cannot go on (no sequence 0, another update type, more data than
'   announced); after RSPS_FAIL or RSPS_OK a new download starts again at sequence 0.
Module Firmware

    Public Const Command As String = "FWD0"
    Private Const RSPS_OK As Byte = 100
    Private Const RSPS_NEXT As Byte = 101
    Private Const RSPS_RETRY As Byte = 102
    Private Const RSPS_FIRST As Byte = 103
    Private Const RSPS_FAIL As Byte = 0

    ''' <summary>The download in progress on one connection.</summary>
    Public Class Download
        Public UpdateType As Integer = -1
        Public Length As Long
        Public NextSequence As Integer
        Public Data As MemoryStream
    End Class

    Public Function Handle(ByVal d As Download, ByVal name As String, ByVal payload As Byte()) As Byte()
        If payload.Length < 3 Then
            Log("TCP " & name & " > FWD0 short data=" & ToHex(payload, 0, payload.Length))
            Return Fail(d)
        End If
        Dim updateType As Byte = payload(0)
        Dim sequence As Integer = BitConverter.ToUInt16(payload, 1)
        Dim data As Byte() = payload.Skip(3).ToArray()
        Dim failing As Boolean
        SyncLock StateLock
            failing = Not Reply.StartsWith("OK")
        End SyncLock

        If sequence = 0 Then
            Dim ok As Boolean = data.Length >= 22 AndAlso (updateType = 32 OrElse updateType = 33 OrElse updateType = 34 OrElse updateType = 240)
            Log("TCP " & name & " > FWD0 seq=0 type=" & updateType & If(data.Length >= 22, " info=" & Encoding.ASCII.GetString(data, 0, 16) & " download=" & data(16) & " board=" & data(17) & " length=" & BitConverter.ToUInt32(data, 18), " data=" & ToHex(data, 0, data.Length)))
            If Not ok OrElse failing Then Return Fail(d)
            d.UpdateType = updateType
            d.Length = BitConverter.ToUInt32(data, 18)
            d.Data = New MemoryStream()
            d.NextSequence = 1
            Return Answer(RSPS_FIRST, 1)
        End If

        Log("TCP " & name & " > FWD0 seq=" & sequence & " type=" & updateType & " length=" & data.Length)
        If failing OrElse d.UpdateType <> updateType OrElse (sequence = d.NextSequence AndAlso d.Data.Length + data.Length > d.Length) Then Return Fail(d)
        If sequence <> d.NextSequence Then Return Answer(RSPS_RETRY, d.NextSequence)
        d.Data.Write(data, 0, data.Length)
        d.NextSequence += 1
        If d.Data.Length < d.Length Then Return Answer(RSPS_NEXT, d.NextSequence)

        Dim image As Byte() = d.Data.ToArray()
        Dim sum As Long = 0
        For Each b In image
            sum = (sum + b) And &HFFFFFFFFL
        Next
        Log("firmware done type=" & d.UpdateType & " length=" & image.Length & " sum=" & sum.ToString("X8"))
        If FirmwareOut <> "" Then File.WriteAllBytes(FirmwareOut, image)
        d.UpdateType = -1
        Return Answer(RSPS_OK, d.NextSequence)
    End Function

    Private Function Fail(ByVal d As Download) As Byte()
        Log("firmware failed")
        d.UpdateType = -1
        Return Answer(RSPS_FAIL, 0)
    End Function

    Private Function Answer(ByVal response As Byte, ByVal nextSequence As Integer) As Byte()
        Dim p(2) As Byte
        p(0) = response
        BitConverter.GetBytes(CUShort(nextSequence)).CopyTo(p, 1)
        SyncLock StateLock
            Return MakeFrame(Command, p, 1)
        End SyncLock
    End Function

End Module
