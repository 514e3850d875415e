Option Explicit On

Partial Module modParsePacket


    ''' <summary>
    ''' Decodes one packet received from a controller. The 28-byte header gives the packet size and
    ''' a four-character command. EVC0 carries an event or a status report, which becomes a 32-slot
    ''' string record handed to CyteTecModuleForm.InsertTrancationData. EVC1 carries a command
    ''' reply, whose error is logged. Multi-byte numbers are read with BitConverter in machine byte
    ''' order; the offsets below take the low byte first.
    ''' </summary>
    Public Sub ParsingPacket(ByVal byteData As Byte())

        ' The header spans bytes 0 to 27, and the last header read (ToInt16 at 26) needs index 27,
        ' hence the minimum of 28. Null or shorter input returns silently before the Try, so
        ' nothing is logged for it. The body length is not checked here, so a read past the end of
        ' a shorter body throws inside the Try.
        If byteData Is Nothing OrElse byteData.Length < 28 Then
            Exit Sub
        End If

        ' Header layout: byte 0 is not read; bytes 1-2 total packet size, 3-4 total data size, 5
        ' controller ID, 6-9 device type, 10-11 device version, 12-17 MAC address, 18-19
        ' send/receive type, 20-23 command, 24-25 single data size, 26-27 data count.
        Dim mPacketHeader As New PacketHeader
        ' Low byte first: bytes 1 and 2 holding 0xAD and 0x00 give 173, the size that turns on the
        ' extension-board reads below. The EVC1 branch instead requires this value to be 31.
        mPacketHeader.ushortTotalPacketSize = BitConverter.ToUInt16(byteData, 1)
        ' The data size from bytes 3 and 4 is stored on the header but never checked below. Only
        ' the total packet size from bytes 1 and 2 steers a branch, and every body offset stays
        ' fixed whatever this field says.
        mPacketHeader.ushortTotalDataSize = BitConverter.ToUInt16(byteData, 3)
        ' Everything from here to the command string runs before the Try, so an exception while
        ' the header is filled reaches the caller and not the communication log. With the 28-byte
        ' minimum already checked, none of these index reads can go past the end of the array.
        mPacketHeader.byteControllerID = CInt(byteData(5))
        ' Char(3) declares upper bound 3, so the array has exactly the four elements filled below.
        ' The command array further down uses the same bound.
        mPacketHeader.chrSetDeviceType = New Char(3) {}
        ' The four device-type bytes 6 to 9 are taken from last to first, so character 0 comes
        ' from byte 9 and character 3 from byte 6.
        mPacketHeader.chrSetDeviceType(0) = Chr(byteData(9))
        ' Chr accepts every value a byte can hold, so none of these character conversions throws.
        ' A byte that is not a printable character gives a control or extended character in the
        ' stored text.
        mPacketHeader.chrSetDeviceType(1) = Chr(byteData(8))
        mPacketHeader.chrSetDeviceType(2) = Chr(byteData(7))
        mPacketHeader.chrSetDeviceType(3) = Chr(byteData(6))
        ' Bytes 10 and 11 are read as one unsigned 16-bit value, low byte first. Bytes 0x05 and
        ' 0x01 give 0x0105, which is 261. The version is kept on the header only, and no branch
        ' tests it.
        mPacketHeader.ushortDeviceVersion = BitConverter.ToUInt16(byteData, 10)
        ' The six MAC bytes are copied in wire order, unlike the character fields around them,
        ' which are reversed.
        mPacketHeader.byteMACAdd(0) = CInt(byteData(12))
        ' Each MAC byte is widened with CInt and stored as a number, not as text, so no hex
        ' formatting or padding happens here.
        mPacketHeader.byteMACAdd(1) = CInt(byteData(13))
        mPacketHeader.byteMACAdd(2) = CInt(byteData(14))
        mPacketHeader.byteMACAdd(3) = CInt(byteData(15))
        mPacketHeader.byteMACAdd(4) = CInt(byteData(16))
        mPacketHeader.byteMACAdd(5) = CInt(byteData(17))
        ' Two characters from bytes 18 and 19, taken with byte 19 first, following the same
        ' reversal as the other text fields.
        mPacketHeader.chrSendReceiveType = New Char(1) {}
        ' The send/receive characters are stored on the header but not compared anywhere in this
        ' method, so their value does not change which branch runs.
        mPacketHeader.chrSendReceiveType(0) = Chr(byteData(19))
        mPacketHeader.chrSendReceiveType(1) = Chr(byteData(18))
        ' The command is stored reversed on the wire, like the device type. Bytes 20 to 23 holding
        ' "0", "C", "V", "E" yield "EVC0". The Select Case labels below only match because of this
        ' reversal.
        mPacketHeader.chrCommand = New Char(3) {}
        ' Each character comes from one byte through Chr, so the command string joined below is
        ' exactly four characters long whatever the bytes hold.
        mPacketHeader.chrCommand(0) = Chr(byteData(23))
        mPacketHeader.chrCommand(1) = Chr(byteData(22))
        mPacketHeader.chrCommand(2) = Chr(byteData(21))
        mPacketHeader.chrCommand(3) = Chr(byteData(20))
        ' Both counts are read with ToInt16, so they come out signed; a wire value of 0x8000 or
        ' more reads as a negative number.
        mPacketHeader.ushortSingleDataSize = BitConverter.ToInt16(byteData, 24)
        mPacketHeader.ushortTotalDataCount = BitConverter.ToInt16(byteData, 26)

        ' The four command characters are joined in their already reversed order and compared with
        ' the case labels below. Only "EVC0" and "EVC1" lead to any work.
        Dim Command As String = mPacketHeader.chrCommand(0) & mPacketHeader.chrCommand(1) & mPacketHeader.chrCommand(2) & mPacketHeader.chrCommand(3)

        ' Everything after the header is inside the Try, so a malformed body is written to the
        ' communication log rather than thrown to the caller.
        Try

            ' Exactly one outer case runs per packet. For EVC0 the record is built and inserted
            ' inside the inner branch, so what gets stored depends only on that inner branch.
            Select Case Command
                ' EVC0 body layout: bytes 28-29 data type, 30 alive flag, 31 event type, then
                ' fields that depend on the event type. Bytes 62 to 85 hold the controller's own
                ' status blocks, and for 173-byte packets bytes 86 to 173 hold the extension
                ' boards.
                Case "EVC0"

                    ' Dispatches on byte 31 as a decimal string. Values without a matching label
                    ' match no case, and the packet is dropped without a log entry.
                    Select Case CInt(byteData(31)).ToString
                        ' Card event. Of the four decoding branches, this one reads the widest
                        ' continuous stretch of the body, 28 to 85. The card number, password, ID
                        ' fields and count fill bytes 41 to 61, which the other branches leave
                        ' unread.
                        Case "0"
                            'CARD EVENT
                            Dim mPacket As New PacketCardEventReceive
                            ' The packet object is a local created fresh on each call, so no field
                            ' value from an earlier packet can carry over into this record.
                            With mPacket
                                ' The data type is two characters with the bytes reversed: byte 29
                                ' first, then byte 28.
                                .strDataType = Chr(byteData(29)) & Chr(byteData(28))
                                ' Single bytes are kept as decimal strings with no padding, so
                                ' each holds "0" to "255".
                                .strAliveFlag = CInt(byteData(30)).ToString
                                ' Byte 31 is the value that selected this case, so this string is
                                ' always "0" here. It becomes slot 0 of the record.
                                .strEventType = CInt(byteData(31)).ToString
                                ' The status byte goes to slot 1 unchanged. In this branch no
                                ' status value stops the insert, unlike the system-event branch.
                                .strEventStatus = CInt(byteData(32)).ToString
                                ' Day and month are kept unpadded here. The two-digit padding is
                                ' applied only when the timestamp slot is built further down.
                                .strEventDay = CInt(byteData(33)).ToString
                                .strEventMonths = CInt(byteData(34)).ToString
                                ' The year is the 16-bit value at bytes 35 and 36, low byte first,
                                ' read as signed.
                                .ushortEventYear = BitConverter.ToInt16(byteData, 35)
                                ' Byte 37 is kept on the packet object but is not used in the
                                ' timestamp string.
                                .strEventTimeReserved = CInt(byteData(37)).ToString
                                ' The time bytes run second, minute, hour, which is the reverse of
                                ' their order in the timestamp string.
                                .strEventTimeSecond = CInt(byteData(38)).ToString
                                ' Minute and hour follow the second at bytes 39 and 40, so the
                                ' three time bytes form one block in the order second, minute,
                                ' hour.
                                .strEventTimeMinutes = CInt(byteData(39)).ToString
                                .strEventTimeHour = CInt(byteData(40)).ToString


                                ' Ten bytes, 41 to 50, become twenty hex characters in wire order.
                                ' Hex returns uppercase digits with no leading zero, so a
                                ' one-character result gets a "0" in front: 0x05 becomes "05",
                                ' while 0xA0 stays "A0". Without that padding, digits from
                                ' neighbouring bytes would run together.
                                .strCardNo = IIf(Hex(byteData(41)).Length = 1, "0" & Hex(byteData(41)), Hex(byteData(41))) _
                                                     & IIf(Hex(byteData(42)).Length = 1, "0" & Hex(byteData(42)), Hex(byteData(42))) _
                                                     & IIf(Hex(byteData(43)).Length = 1, "0" & Hex(byteData(43)), Hex(byteData(43))) _
                                                     & IIf(Hex(byteData(44)).Length = 1, "0" & Hex(byteData(44)), Hex(byteData(44))) _
                                                     & IIf(Hex(byteData(45)).Length = 1, "0" & Hex(byteData(45)), Hex(byteData(45))) _
                                                     & IIf(Hex(byteData(46)).Length = 1, "0" & Hex(byteData(46)), Hex(byteData(46))) _
                                                     & IIf(Hex(byteData(47)).Length = 1, "0" & Hex(byteData(47)), Hex(byteData(47))) _
                                                     & IIf(Hex(byteData(48)).Length = 1, "0" & Hex(byteData(48)), Hex(byteData(48))) _
                                                     & IIf(Hex(byteData(49)).Length = 1, "0" & Hex(byteData(49)), Hex(byteData(49))) _
                                                     & IIf(Hex(byteData(50)).Length = 1, "0" & Hex(byteData(50)), Hex(byteData(50)))

                                ' Every "F" digit is removed wherever it sits, not only the
                                ' trailing 0xFF fill. Bytes 12 34 56 followed by seven FF bytes
                                ' give "123456" plus fourteen F characters, which shrinks to
                                ' "123456". A byte such as 5F inside the number loses its F as
                                ' well. The stored card number can therefore be anywhere from 0 to
                                ' 20 characters long.
                                .strCardNo = Replace(.strCardNo, "F", "")

                                ' Bytes 51 to 54 follow the same two-hex-digits-per-byte rule as
                                ' the card number, so the string is exactly eight characters
                                ' before the F removal below. Bytes 01 02 03 04 give "01020304".
                                .strPassword = IIf(Hex(byteData(51)).Length = 1, "0" & Hex(byteData(51)), Hex(byteData(51))) _
                                                        & IIf(Hex(byteData(52)).Length = 1, "0" & Hex(byteData(52)), Hex(byteData(52))) _
                                                        & IIf(Hex(byteData(53)).Length = 1, "0" & Hex(byteData(53)), Hex(byteData(53))) _
                                                        & IIf(Hex(byteData(54)).Length = 1, "0" & Hex(byteData(54)), Hex(byteData(54)))
                                ' Same rule as for the card number. Bytes 12 34 FF FF give
                                ' "1234FFFF", which is stored as "1234". A password made only of
                                ' FF bytes becomes an empty string.
                                .strPassword = Replace(.strPassword, "F", "")

                                ' Bytes 55, 56 and 57 follow the password directly, and each
                                ' becomes one decimal string.
                                .strIDType = CInt(byteData(55)).ToString
                                ' Bytes 56 and 57 follow the ID type directly and reach slots 6
                                ' and 7 unchanged, as decimal strings.
                                .strAccessMode = CInt(byteData(56)).ToString
                                .strAccessReader = CInt(byteData(57)).ToString
                                ' A four-byte unsigned count at bytes 58 to 61, low byte first. It
                                ' goes into slot 8 as a decimal string of up to ten digits.
                                .uintCountValue = BitConverter.ToUInt32(byteData, 58)

                                ' The controller status blocks sit at fixed offsets whatever the
                                ' event type: 8 bytes at 62, 4 at 70, 8 relay bytes at 74 and 4
                                ' arming bytes at 82, ending at 85. The input, system event and
                                ' system status branches read the same offsets.
                                .str4Status(0) = CInt(byteData(62)).ToString
                                ' Element 0 takes byte 62 and each later element takes the next
                                ' byte, so the element order here becomes the left-to-right
                                ' character order of slot 12.
                                .str4Status(1) = CInt(byteData(63)).ToString
                                .str4Status(2) = CInt(byteData(64)).ToString
                                .str4Status(3) = CInt(byteData(65)).ToString
                                .str4Status(4) = CInt(byteData(66)).ToString
                                .str4Status(5) = CInt(byteData(67)).ToString
                                .str4Status(6) = CInt(byteData(68)).ToString
                                .str4Status(7) = CInt(byteData(69)).ToString

                                ' Four bytes, 70 to 73, produce the 4-character string in slot 13.
                                .str2Status(0) = CInt(byteData(70)).ToString
                                ' These four bytes are joined in index order into slot 13. Bytes 1
                                ' 0 0 1 give "1001".
                                .str2Status(1) = CInt(byteData(71)).ToString
                                .str2Status(2) = CInt(byteData(72)).ToString
                                .str2Status(3) = CInt(byteData(73)).ToString

                                ' Eight relay bytes, 74 to 81, produce the string in slot 14.
                                .strRelayStatus(0) = CInt(byteData(74)).ToString
                                ' Relay elements 0 to 7 follow bytes 74 to 81 one to one, which
                                ' fixes the character order of slot 14.
                                .strRelayStatus(1) = CInt(byteData(75)).ToString
                                .strRelayStatus(2) = CInt(byteData(76)).ToString
                                .strRelayStatus(3) = CInt(byteData(77)).ToString
                                .strRelayStatus(4) = CInt(byteData(78)).ToString
                                .strRelayStatus(5) = CInt(byteData(79)).ToString
                                .strRelayStatus(6) = CInt(byteData(80)).ToString
                                .strRelayStatus(7) = CInt(byteData(81)).ToString

                                ' Four arming bytes, 82 to 85, end the fixed part read for every
                                ' event type and produce slot 15.
                                .strArmStatus(0) = CInt(byteData(82)).ToString
                                ' Arming elements 0 to 3 follow bytes 82 to 85 one to one, which
                                ' gives the order of slot 15.
                                .strArmStatus(1) = CInt(byteData(83)).ToString
                                .strArmStatus(2) = CInt(byteData(84)).ToString
                                .strArmStatus(3) = CInt(byteData(85)).ToString

                                ' The four extension-board blocks are read only when the header's
                                ' total size is exactly 173. Any other size, larger or smaller,
                                ' takes the Else branch with fixed values. The block runs from
                                ' byte 86 to byte 173 as four boards of 22 bytes each: type,
                                ' index, 16 status bytes and 4 input bytes. Since 86 + 4 × 22 =
                                ' 174, the array must hold at least 174 bytes, otherwise the reads
                                ' throw and the Catch logs the exception.
                                If mPacketHeader.ushortTotalPacketSize = 173 Then

                                    'EXT1
                                    .strExtType1(0) = CInt(byteData(86)).ToString
                                    ' For type and index, only element 0 of their arrays is
                                    ' written, and only element 0 is copied into the record later.
                                    .strExtIndex1(0) = CInt(byteData(87)).ToString

                                    ' Board 1 occupies bytes 86 to 107: type at 86, index at 87,
                                    ' sixteen status bytes at 88 to 103 and four input bytes at
                                    ' 104 to 107.
                                    .strExt4InputStatusOrOutputStatus1(0) = CInt(byteData(88)).ToString
                                    ' Index n of this array holds byte 88 plus n, so element 15
                                    ' holds byte 103.
                                    .strExt4InputStatusOrOutputStatus1(1) = CInt(byteData(89)).ToString
                                    .strExt4InputStatusOrOutputStatus1(2) = CInt(byteData(90)).ToString
                                    .strExt4InputStatusOrOutputStatus1(3) = CInt(byteData(91)).ToString
                                    .strExt4InputStatusOrOutputStatus1(4) = CInt(byteData(92)).ToString
                                    .strExt4InputStatusOrOutputStatus1(5) = CInt(byteData(93)).ToString
                                    .strExt4InputStatusOrOutputStatus1(6) = CInt(byteData(94)).ToString
                                    .strExt4InputStatusOrOutputStatus1(7) = CInt(byteData(95)).ToString
                                    .strExt4InputStatusOrOutputStatus1(8) = CInt(byteData(96)).ToString
                                    .strExt4InputStatusOrOutputStatus1(9) = CInt(byteData(97)).ToString
                                    .strExt4InputStatusOrOutputStatus1(10) = CInt(byteData(98)).ToString
                                    .strExt4InputStatusOrOutputStatus1(11) = CInt(byteData(99)).ToString
                                    .strExt4InputStatusOrOutputStatus1(12) = CInt(byteData(100)).ToString
                                    .strExt4InputStatusOrOutputStatus1(13) = CInt(byteData(101)).ToString
                                    .strExt4InputStatusOrOutputStatus1(14) = CInt(byteData(102)).ToString
                                    .strExt4InputStatusOrOutputStatus1(15) = CInt(byteData(103)).ToString

                                    ' These four input bytes close board 1. The next board starts
                                    ' immediately after them at 108.
                                    .strExt2InputStatus1(0) = CInt(byteData(104)).ToString
                                    ' Element n holds byte 104 plus n, ending with byte 107 in
                                    ' element 3.
                                    .strExt2InputStatus1(1) = CInt(byteData(105)).ToString
                                    .strExt2InputStatus1(2) = CInt(byteData(106)).ToString
                                    .strExt2InputStatus1(3) = CInt(byteData(107)).ToString


                                    'EXT2
                                    .strExtType2(0) = CInt(byteData(108)).ToString
                                    ' Board 2 starts 22 bytes after board 1, at 108, with the same
                                    ' layout.
                                    .strExtIndex2(0) = CInt(byteData(109)).ToString

                                    ' Element n holds byte 110 plus n, which is board 1's layout
                                    ' moved 22 bytes further on.
                                    .strExt4InputStatusOrOutputStatus2(0) = CInt(byteData(110)).ToString
                                    .strExt4InputStatusOrOutputStatus2(1) = CInt(byteData(111)).ToString
                                    .strExt4InputStatusOrOutputStatus2(2) = CInt(byteData(112)).ToString
                                    .strExt4InputStatusOrOutputStatus2(3) = CInt(byteData(113)).ToString
                                    .strExt4InputStatusOrOutputStatus2(4) = CInt(byteData(114)).ToString
                                    .strExt4InputStatusOrOutputStatus2(5) = CInt(byteData(115)).ToString
                                    .strExt4InputStatusOrOutputStatus2(6) = CInt(byteData(116)).ToString
                                    .strExt4InputStatusOrOutputStatus2(7) = CInt(byteData(117)).ToString
                                    .strExt4InputStatusOrOutputStatus2(8) = CInt(byteData(118)).ToString
                                    .strExt4InputStatusOrOutputStatus2(9) = CInt(byteData(119)).ToString
                                    .strExt4InputStatusOrOutputStatus2(10) = CInt(byteData(120)).ToString
                                    .strExt4InputStatusOrOutputStatus2(11) = CInt(byteData(121)).ToString
                                    .strExt4InputStatusOrOutputStatus2(12) = CInt(byteData(122)).ToString
                                    .strExt4InputStatusOrOutputStatus2(13) = CInt(byteData(123)).ToString
                                    .strExt4InputStatusOrOutputStatus2(14) = CInt(byteData(124)).ToString
                                    .strExt4InputStatusOrOutputStatus2(15) = CInt(byteData(125)).ToString

                                    ' Board 2's input bytes are 126 to 129. They close the board
                                    ' just before board 3's type byte at 130.
                                    .strExt2InputStatus2(0) = CInt(byteData(126)).ToString
                                    .strExt2InputStatus2(1) = CInt(byteData(127)).ToString
                                    .strExt2InputStatus2(2) = CInt(byteData(128)).ToString
                                    .strExt2InputStatus2(3) = CInt(byteData(129)).ToString


                                    'EXT3
                                    .strExtType3(0) = CInt(byteData(130)).ToString
                                    ' Board 3 starts at 130, with its status bytes at 132 to 147
                                    ' and its input bytes at 148 to 151.
                                    .strExtIndex3(0) = CInt(byteData(131)).ToString

                                    ' Element n holds byte 132 plus n, which is board 1's status
                                    ' offset plus 44.
                                    .strExt4InputStatusOrOutputStatus3(0) = CInt(byteData(132)).ToString
                                    .strExt4InputStatusOrOutputStatus3(1) = CInt(byteData(133)).ToString
                                    .strExt4InputStatusOrOutputStatus3(2) = CInt(byteData(134)).ToString
                                    .strExt4InputStatusOrOutputStatus3(3) = CInt(byteData(135)).ToString
                                    .strExt4InputStatusOrOutputStatus3(4) = CInt(byteData(136)).ToString
                                    .strExt4InputStatusOrOutputStatus3(5) = CInt(byteData(137)).ToString
                                    .strExt4InputStatusOrOutputStatus3(6) = CInt(byteData(138)).ToString
                                    .strExt4InputStatusOrOutputStatus3(7) = CInt(byteData(139)).ToString
                                    .strExt4InputStatusOrOutputStatus3(8) = CInt(byteData(140)).ToString
                                    .strExt4InputStatusOrOutputStatus3(9) = CInt(byteData(141)).ToString
                                    .strExt4InputStatusOrOutputStatus3(10) = CInt(byteData(142)).ToString
                                    .strExt4InputStatusOrOutputStatus3(11) = CInt(byteData(143)).ToString
                                    .strExt4InputStatusOrOutputStatus3(12) = CInt(byteData(144)).ToString
                                    .strExt4InputStatusOrOutputStatus3(13) = CInt(byteData(145)).ToString
                                    .strExt4InputStatusOrOutputStatus3(14) = CInt(byteData(146)).ToString
                                    .strExt4InputStatusOrOutputStatus3(15) = CInt(byteData(147)).ToString

                                    ' Board 3's input bytes end at 151, one byte before board 4
                                    ' begins.
                                    .strExt2InputStatus3(0) = CInt(byteData(148)).ToString
                                    .strExt2InputStatus3(1) = CInt(byteData(149)).ToString
                                    .strExt2InputStatus3(2) = CInt(byteData(150)).ToString
                                    .strExt2InputStatus3(3) = CInt(byteData(151)).ToString


                                    'EXT4
                                    .strExtType4(0) = CInt(byteData(152)).ToString
                                    ' Board 4 starts at 152, with its status bytes at 154 to 169.
                                    .strExtIndex4(0) = CInt(byteData(153)).ToString

                                    ' Element n holds byte 154 plus n, which is board 1's status
                                    ' offset plus 66.
                                    .strExt4InputStatusOrOutputStatus4(0) = CInt(byteData(154)).ToString
                                    .strExt4InputStatusOrOutputStatus4(1) = CInt(byteData(155)).ToString
                                    .strExt4InputStatusOrOutputStatus4(2) = CInt(byteData(156)).ToString
                                    .strExt4InputStatusOrOutputStatus4(3) = CInt(byteData(157)).ToString
                                    .strExt4InputStatusOrOutputStatus4(4) = CInt(byteData(158)).ToString
                                    .strExt4InputStatusOrOutputStatus4(5) = CInt(byteData(159)).ToString
                                    .strExt4InputStatusOrOutputStatus4(6) = CInt(byteData(160)).ToString
                                    .strExt4InputStatusOrOutputStatus4(7) = CInt(byteData(161)).ToString
                                    .strExt4InputStatusOrOutputStatus4(8) = CInt(byteData(162)).ToString
                                    .strExt4InputStatusOrOutputStatus4(9) = CInt(byteData(163)).ToString
                                    .strExt4InputStatusOrOutputStatus4(10) = CInt(byteData(164)).ToString
                                    .strExt4InputStatusOrOutputStatus4(11) = CInt(byteData(165)).ToString
                                    .strExt4InputStatusOrOutputStatus4(12) = CInt(byteData(166)).ToString
                                    .strExt4InputStatusOrOutputStatus4(13) = CInt(byteData(167)).ToString
                                    .strExt4InputStatusOrOutputStatus4(14) = CInt(byteData(168)).ToString
                                    .strExt4InputStatusOrOutputStatus4(15) = CInt(byteData(169)).ToString

                                    ' Board 4's input bytes are 170 to 173, the last four bytes of
                                    ' the extension block.
                                    .strExt2InputStatus4(0) = CInt(byteData(170)).ToString
                                    .strExt2InputStatus4(1) = CInt(byteData(171)).ToString
                                    .strExt2InputStatus4(2) = CInt(byteData(172)).ToString
                                    ' Byte 173 is the highest offset read by any branch.
                                    .strExt2InputStatus4(3) = CInt(byteData(173)).ToString

                                Else

                                    'EXT1
                                    .strExtType1(0) = "0"
                                    ' Board 1 gets type "0" and index "0". These fixed strings
                                    ' have the same form as decoded bytes, so the shape of the
                                    ' record alone does not show whether board data was really
                                    ' present.
                                    .strExtIndex1(0) = "0"

                                    ' Without extension data, every status of every board is "0".
                                    ' This keeps slots 16 to 31 the same shape and length as for a
                                    ' 173-byte packet: a 16-character status string and a
                                    ' 4-character input string per board.
                                    For i As Integer = 0 To 15
                                        ' Each element is the one-character string "0", so slot 18
                                        ' later becomes exactly sixteen zeros.
                                        .strExt4InputStatusOrOutputStatus1(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        ' With four "0" elements, slot 19 later becomes "0000".
                                        .strExt2InputStatus1(i) = "0"
                                    Next

                                    'EXT2
                                    .strExtType2(0) = "0"
                                    ' Board 2 gets index 1 while board 1 gets index 0. Boards 3
                                    ' and 4 repeat this pattern with type 1, so the fixed
                                    ' type/index pairs for boards 1 to 4 are 0/0, 0/1, 1/0 and
                                    ' 1/1.
                                    .strExtIndex2(0) = "1"
                                    ' Board 2's sixteen status elements are cleared the same way,
                                    ' which gives sixteen zeros in slot 22.
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus2(i) = "0"
                                    Next

                                    ' Board 2's four input elements give "0000" in slot 23.
                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus2(i) = "0"
                                    Next

                                    'EXT3
                                    .strExtType3(0) = "1"
                                    ' Board 3's fixed type "1" and index "0" reach slots 24 and
                                    ' 25.
                                    .strExtIndex3(0) = "0"
                                    ' Sixteen "0" elements, so slot 26 becomes sixteen zeros.
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus3(i) = "0"
                                    Next

                                    ' Four "0" elements, so slot 27 becomes "0000".
                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus3(i) = "0"
                                    Next

                                    'EXT4
                                    .strExtType4(0) = "1"
                                    ' Board 4's fixed type "1" and index "1" reach slots 28 and
                                    ' 29.
                                    .strExtIndex4(0) = "1"
                                    ' Sixteen "0" elements, so slot 30 becomes sixteen zeros.
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus4(i) = "0"
                                    Next

                                    ' Four "0" elements, so slot 31, the last slot of the record,
                                    ' becomes "0000".
                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus4(i) = "0"
                                    Next

                                End If

                                ' Upper bound 31 gives 32 slots. The layout is shared by every
                                ' event type: 0 event type, 1 status, 2 timestamp, 3 to 11
                                ' type-specific fields, 12 to 15 controller status strings, and 16
                                ' to 31 the four boards as type, index, 16-character status and
                                ' 4-character input string. Slots a type does not use are set to
                                ' empty strings, so no slot is left Nothing.
                                Dim ArrValue(31) As String
                                ' This is always "0" in this branch, because the event type is the
                                ' byte that selected the card case.
                                ArrValue(0) = .strEventType
                                ' This is the raw status byte as a decimal string, anywhere from
                                ' "0" to "255".
                                ArrValue(1) = .strEventStatus
                                ' Builds the timestamp as year, month, day, hour, minute and
                                ' second with no separators. Each part after the year gets a
                                ' leading "0" only when it has one digit. For example, month 3,
                                ' day 7, hour 9, minute 5 and second 0 append "0307090500" after
                                ' the year. The year is not padded, and a byte above 99 keeps all
                                ' three digits, so the string is 14 characters only for a
                                ' four-digit year with every other part below 100.
                                ArrValue(2) = .ushortEventYear & IIf(.strEventMonths.Length = 1, "0" & .strEventMonths, .strEventMonths) & IIf(.strEventDay.Length = 1, "0" & .strEventDay, .strEventDay) & IIf(.strEventTimeHour.Length = 1, "0" & .strEventTimeHour, .strEventTimeHour) & IIf(.strEventTimeMinutes.Length = 1, "0" & .strEventTimeMinutes, .strEventTimeMinutes) & IIf(.strEventTimeSecond.Length = 1, "0" & .strEventTimeSecond, .strEventTimeSecond)
                                ' Slots 3 to 8 hold, in order, the card number, password, ID type,
                                ' access mode, reader and count.
                                ArrValue(3) = .strCardNo
                                ' This is the password after F removal, between 0 and 8 characters
                                ' long.
                                ArrValue(4) = .strPassword
                                ' Slots 5 to 7 hold bytes 55, 56 and 57 as decimal strings of one
                                ' to three characters each.
                                ArrValue(5) = .strIDType
                                ArrValue(6) = .strAccessMode
                                ArrValue(7) = .strAccessReader
                                ' The UInt32 is converted to its decimal string on assignment to
                                ' the String slot.
                                ArrValue(8) = .uintCountValue
                                ' Slots 9 to 11 are used by input and system events and stay empty
                                ' for cards.
                                ArrValue(9) = ""
                                ' Slots 9 to 11 get empty strings instead of staying Nothing, so
                                ' every slot the receiver reads holds a string.
                                ArrValue(10) = ""
                                ArrValue(11) = ""
                                ' Each status byte was turned into a decimal string of one to
                                ' three characters, and these are joined with no separator. With
                                ' values 0 to 9 there is one character per channel; for example,
                                ' bytes 0 1 0 0 0 0 1 0 give "01000010". A byte of 10 or more
                                ' makes the string longer and shifts every later channel.
                                ArrValue(12) = .str4Status(0) & _
                                                .str4Status(1) & _
                                                .str4Status(2) & _
                                                .str4Status(3) & _
                                                .str4Status(4) & _
                                                .str4Status(5) & _
                                                .str4Status(6) & _
                                                .str4Status(7)

                                ' The four bytes are joined with no separator. While every byte is
                                ' below 10, the slot is exactly four characters.
                                ArrValue(13) = .str2Status(0) & _
                                                 .str2Status(1) & _
                                                 .str2Status(2) & _
                                                 .str2Status(3)

                                ' The eight relay bytes are joined in order. Eight zero bytes give
                                ' "00000000", and any byte of 10 or more makes the string longer.
                                ArrValue(14) = .strRelayStatus(0) & _
                                                .strRelayStatus(1) & _
                                                .strRelayStatus(2) & _
                                                .strRelayStatus(3) & _
                                                .strRelayStatus(4) & _
                                                .strRelayStatus(5) & _
                                                .strRelayStatus(6) & _
                                                .strRelayStatus(7)

                                ' The four arming bytes are joined in order. Bytes 1 1 0 0 give
                                ' "1100".
                                ArrValue(15) = .strArmStatus(0) & _
                                                .strArmStatus(1) & _
                                                .strArmStatus(2) & _
                                                .strArmStatus(3)
                                'EXT1
                                ArrValue(16) = .strExtType1(0)
                                ' Slots 16 and 17 hold board 1's type and index. They are either
                                ' decoded from bytes 86 and 87 or fixed at "0" and "0".
                                ArrValue(17) = .strExtIndex1(0)
                                ' Sixteen strings are joined with no separator. Each is one to
                                ' three characters, so the slot is 16 to 48 characters long. In
                                ' the fixed case it is exactly sixteen zeros.
                                ArrValue(18) = .strExt4InputStatusOrOutputStatus1(0) & _
                                                .strExt4InputStatusOrOutputStatus1(1) & _
                                                .strExt4InputStatusOrOutputStatus1(2) & _
                                                .strExt4InputStatusOrOutputStatus1(3) & _
                                                .strExt4InputStatusOrOutputStatus1(4) & _
                                                .strExt4InputStatusOrOutputStatus1(5) & _
                                                .strExt4InputStatusOrOutputStatus1(6) & _
                                                .strExt4InputStatusOrOutputStatus1(7) & _
                                                .strExt4InputStatusOrOutputStatus1(8) & _
                                                .strExt4InputStatusOrOutputStatus1(9) & _
                                                .strExt4InputStatusOrOutputStatus1(10) & _
                                                .strExt4InputStatusOrOutputStatus1(11) & _
                                                .strExt4InputStatusOrOutputStatus1(12) & _
                                                .strExt4InputStatusOrOutputStatus1(13) & _
                                                .strExt4InputStatusOrOutputStatus1(14) & _
                                                .strExt4InputStatusOrOutputStatus1(15)

                                ' Four strings of one to three characters are joined, so the slot
                                ' is 4 to 12 characters long.
                                ArrValue(19) = .strExt2InputStatus1(0) & _
                                                .strExt2InputStatus1(1) & _
                                                .strExt2InputStatus1(2) & _
                                                .strExt2InputStatus1(3)

                                'EXT2
                                ArrValue(20) = .strExtType2(0)
                                ' Slots 20 and 21 hold board 2's type and index. Without extension
                                ' data they are "0" and "1".
                                ArrValue(21) = .strExtIndex2(0)
                                ' Board 2's sixteen status strings are joined the same way as slot
                                ' 18.
                                ArrValue(22) = .strExt4InputStatusOrOutputStatus2(0) & _
                                                .strExt4InputStatusOrOutputStatus2(1) & _
                                                .strExt4InputStatusOrOutputStatus2(2) & _
                                                .strExt4InputStatusOrOutputStatus2(3) & _
                                                .strExt4InputStatusOrOutputStatus2(4) & _
                                                .strExt4InputStatusOrOutputStatus2(5) & _
                                                .strExt4InputStatusOrOutputStatus2(6) & _
                                                .strExt4InputStatusOrOutputStatus2(7) & _
                                                .strExt4InputStatusOrOutputStatus2(8) & _
                                                .strExt4InputStatusOrOutputStatus2(9) & _
                                                .strExt4InputStatusOrOutputStatus2(10) & _
                                                .strExt4InputStatusOrOutputStatus2(11) & _
                                                .strExt4InputStatusOrOutputStatus2(12) & _
                                                .strExt4InputStatusOrOutputStatus2(13) & _
                                                .strExt4InputStatusOrOutputStatus2(14) & _
                                                .strExt4InputStatusOrOutputStatus2(15)

                                ' Board 2's four input strings are joined into slot 23.
                                ArrValue(23) = .strExt2InputStatus2(0) & _
                                                .strExt2InputStatus2(1) & _
                                                .strExt2InputStatus2(2) & _
                                                .strExt2InputStatus2(3)

                                'EXT3
                                ArrValue(24) = .strExtType3(0)
                                ' Board 3 fills slots 24 to 27 with the same pattern as boards 1
                                ' and 2, starting with its type and index.
                                ArrValue(25) = .strExtIndex3(0)
                                ' Board 3's sixteen status strings are joined into slot 26.
                                ArrValue(26) = .strExt4InputStatusOrOutputStatus3(0) & _
                                                .strExt4InputStatusOrOutputStatus3(1) & _
                                                .strExt4InputStatusOrOutputStatus3(2) & _
                                                .strExt4InputStatusOrOutputStatus3(3) & _
                                                .strExt4InputStatusOrOutputStatus3(4) & _
                                                .strExt4InputStatusOrOutputStatus3(5) & _
                                                .strExt4InputStatusOrOutputStatus3(6) & _
                                                .strExt4InputStatusOrOutputStatus3(7) & _
                                                .strExt4InputStatusOrOutputStatus3(8) & _
                                                .strExt4InputStatusOrOutputStatus3(9) & _
                                                .strExt4InputStatusOrOutputStatus3(10) & _
                                                .strExt4InputStatusOrOutputStatus3(11) & _
                                                .strExt4InputStatusOrOutputStatus3(12) & _
                                                .strExt4InputStatusOrOutputStatus3(13) & _
                                                .strExt4InputStatusOrOutputStatus3(14) & _
                                                .strExt4InputStatusOrOutputStatus3(15)

                                ' Board 3's four input strings are joined into slot 27.
                                ArrValue(27) = .strExt2InputStatus3(0) & _
                                                .strExt2InputStatus3(1) & _
                                                .strExt2InputStatus3(2) & _
                                                .strExt2InputStatus3(3)

                                'EXT4
                                ArrValue(28) = .strExtType4(0)
                                ' Board 4 fills slots 28 to 31. Its type and index default to "1"
                                ' and "1" when there is no extension data.
                                ArrValue(29) = .strExtIndex4(0)
                                ' Board 4's sixteen status strings are joined into slot 30.
                                ArrValue(30) = .strExt4InputStatusOrOutputStatus4(0) & _
                                                .strExt4InputStatusOrOutputStatus4(1) & _
                                                .strExt4InputStatusOrOutputStatus4(2) & _
                                                .strExt4InputStatusOrOutputStatus4(3) & _
                                                .strExt4InputStatusOrOutputStatus4(4) & _
                                                .strExt4InputStatusOrOutputStatus4(5) & _
                                                .strExt4InputStatusOrOutputStatus4(6) & _
                                                .strExt4InputStatusOrOutputStatus4(7) & _
                                                .strExt4InputStatusOrOutputStatus4(8) & _
                                                .strExt4InputStatusOrOutputStatus4(9) & _
                                                .strExt4InputStatusOrOutputStatus4(10) & _
                                                .strExt4InputStatusOrOutputStatus4(11) & _
                                                .strExt4InputStatusOrOutputStatus4(12) & _
                                                .strExt4InputStatusOrOutputStatus4(13) & _
                                                .strExt4InputStatusOrOutputStatus4(14) & _
                                                .strExt4InputStatusOrOutputStatus4(15)


                                ' Index 31 is the array's upper bound, so after this line all 32
                                ' slots hold a string.
                                ArrValue(31) = .strExt2InputStatus4(0) & _
                                                    .strExt2InputStatus4(1) & _
                                                    .strExt2InputStatus4(2) & _
                                                    .strExt2InputStatus4(3)

                                ' The record is handed over only after every slot is filled; an
                                ' exception before this point stores nothing for the packet.
                                CyteTecModuleForm.InsertTrancationData(ArrValue)

                            End With
                        ' Input event: bytes 41 to 43 give mode, number and type, and byte 44
                        ' gives the board index for some modes. The time offsets are the same as
                        ' for a card event.
                        Case "1"
                            'INPUT EVENT
                            Dim mPacket As New PacketInputEventReceive
                            ' A fresh input-packet object is filled on each call, and every
                            ' leading dot below refers to it.
                            With mPacket
                                ' The data type and alive flag are read in every event branch but
                                ' never copied into the record.
                                .strDataType = Chr(byteData(29)) & Chr(byteData(28))
                                .strAliveFlag = CInt(byteData(30)).ToString
                                ' This is always "1" here, the value that selected this case, and
                                ' it becomes slot 0.
                                .strEventType = CInt(byteData(31)).ToString
                                .strEventStatus = CInt(byteData(32)).ToString
                                .strEventDay = CInt(byteData(33)).ToString
                                .strEventMonths = CInt(byteData(34)).ToString
                                ' This is the same signed 16-bit year from bytes 35 and 36 that
                                ' the card branch reads.
                                .ushortEventYear = BitConverter.ToInt16(byteData, 35)
                                ' The reserved byte is read and kept on the object but not placed
                                ' in the record.
                                .strEventTimeReserved = CInt(byteData(37)).ToString
                                .strEventTimeSecond = CInt(byteData(38)).ToString
                                .strEventTimeMinutes = CInt(byteData(39)).ToString
                                .strEventTimeHour = CInt(byteData(40)).ToString
                                ' Byte 41 means the input mode here. In a card event it is the
                                ' first card-number byte, and in a system event it is the system
                                ' type, so the meaning of byte 41 onward depends on byte 31.
                                .strInputMode = CInt(byteData(41)).ToString
                                ' Bytes 42 and 43 follow as input number and input type, each kept
                                ' as a decimal string.
                                .strInputNumber = CInt(byteData(42)).ToString
                                .strInputType = CInt(byteData(43)).ToString

                                ' Modes 0 to 5 carry no board index and leave it empty. Any other
                                ' mode value, 6 to 255, takes the index from byte 44. The mode is
                                ' compared as the decimal string of byte 41, so "10" does not
                                ' match "1".
                                Select Case .strInputMode
                                    ' The mode string has no leading zeros, so these six literals
                                    ' match byte values 0 to 5 and nothing else.
                                    Case "0", "1", "2", "3", "4", "5"
                                        ' An empty string, not Nothing, so slot 8 still holds a
                                        ' string for these modes.
                                        .strInputBoardIndex = ""
                                    Case Else
                                        ' For mode 7 with byte 44 equal to 2, slot 8 becomes "2".
                                        .strInputBoardIndex = CInt(byteData(44)).ToString
                                End Select

                                ' The status offsets 62 to 85 match the card branch. Bytes 45 to
                                ' 61, which hold card data in a card event, are not read here.
                                .str4Status(0) = CInt(byteData(62)).ToString
                                ' This uses the same element-to-byte mapping as the card branch:
                                ' element n holds byte 62 plus n.
                                .str4Status(1) = CInt(byteData(63)).ToString
                                .str4Status(2) = CInt(byteData(64)).ToString
                                .str4Status(3) = CInt(byteData(65)).ToString
                                .str4Status(4) = CInt(byteData(66)).ToString
                                .str4Status(5) = CInt(byteData(67)).ToString
                                .str4Status(6) = CInt(byteData(68)).ToString
                                .str4Status(7) = CInt(byteData(69)).ToString

                                ' Bytes 70 to 73 feed slot 13 in this branch as well.
                                .str2Status(0) = CInt(byteData(70)).ToString
                                .str2Status(1) = CInt(byteData(71)).ToString
                                .str2Status(2) = CInt(byteData(72)).ToString
                                .str2Status(3) = CInt(byteData(73)).ToString

                                ' Bytes 74 to 81 feed slot 14 in index order.
                                .strRelayStatus(0) = CInt(byteData(74)).ToString
                                .strRelayStatus(1) = CInt(byteData(75)).ToString
                                .strRelayStatus(2) = CInt(byteData(76)).ToString
                                .strRelayStatus(3) = CInt(byteData(77)).ToString
                                .strRelayStatus(4) = CInt(byteData(78)).ToString
                                .strRelayStatus(5) = CInt(byteData(79)).ToString
                                .strRelayStatus(6) = CInt(byteData(80)).ToString
                                .strRelayStatus(7) = CInt(byteData(81)).ToString

                                ' Bytes 82 to 85 feed slot 15. Byte 85 is the last byte read when
                                ' no extension data is decoded.
                                .strArmStatus(0) = CInt(byteData(82)).ToString
                                .strArmStatus(1) = CInt(byteData(83)).ToString
                                .strArmStatus(2) = CInt(byteData(84)).ToString
                                .strArmStatus(3) = CInt(byteData(85)).ToString

                                ' Same 173-byte rule and board offsets as in the card branch.
                                If mPacketHeader.ushortTotalPacketSize = 173 Then

                                    'EXT1
                                    .strExtType1(0) = CInt(byteData(86)).ToString
                                    ' Board 1 spans bytes 86 to 107 here, exactly as in the card
                                    ' branch.
                                    .strExtIndex1(0) = CInt(byteData(87)).ToString

                                    .strExt4InputStatusOrOutputStatus1(0) = CInt(byteData(88)).ToString
                                    .strExt4InputStatusOrOutputStatus1(1) = CInt(byteData(89)).ToString
                                    .strExt4InputStatusOrOutputStatus1(2) = CInt(byteData(90)).ToString
                                    .strExt4InputStatusOrOutputStatus1(3) = CInt(byteData(91)).ToString
                                    .strExt4InputStatusOrOutputStatus1(4) = CInt(byteData(92)).ToString
                                    .strExt4InputStatusOrOutputStatus1(5) = CInt(byteData(93)).ToString
                                    .strExt4InputStatusOrOutputStatus1(6) = CInt(byteData(94)).ToString
                                    .strExt4InputStatusOrOutputStatus1(7) = CInt(byteData(95)).ToString
                                    .strExt4InputStatusOrOutputStatus1(8) = CInt(byteData(96)).ToString
                                    .strExt4InputStatusOrOutputStatus1(9) = CInt(byteData(97)).ToString
                                    .strExt4InputStatusOrOutputStatus1(10) = CInt(byteData(98)).ToString
                                    .strExt4InputStatusOrOutputStatus1(11) = CInt(byteData(99)).ToString
                                    .strExt4InputStatusOrOutputStatus1(12) = CInt(byteData(100)).ToString
                                    .strExt4InputStatusOrOutputStatus1(13) = CInt(byteData(101)).ToString
                                    .strExt4InputStatusOrOutputStatus1(14) = CInt(byteData(102)).ToString
                                    .strExt4InputStatusOrOutputStatus1(15) = CInt(byteData(103)).ToString

                                    .strExt2InputStatus1(0) = CInt(byteData(104)).ToString
                                    .strExt2InputStatus1(1) = CInt(byteData(105)).ToString
                                    .strExt2InputStatus1(2) = CInt(byteData(106)).ToString
                                    .strExt2InputStatus1(3) = CInt(byteData(107)).ToString


                                    'EXT2
                                    .strExtType2(0) = CInt(byteData(108)).ToString
                                    ' Board 2 spans bytes 108 to 129.
                                    .strExtIndex2(0) = CInt(byteData(109)).ToString

                                    .strExt4InputStatusOrOutputStatus2(0) = CInt(byteData(110)).ToString
                                    .strExt4InputStatusOrOutputStatus2(1) = CInt(byteData(111)).ToString
                                    .strExt4InputStatusOrOutputStatus2(2) = CInt(byteData(112)).ToString
                                    .strExt4InputStatusOrOutputStatus2(3) = CInt(byteData(113)).ToString
                                    .strExt4InputStatusOrOutputStatus2(4) = CInt(byteData(114)).ToString
                                    .strExt4InputStatusOrOutputStatus2(5) = CInt(byteData(115)).ToString
                                    .strExt4InputStatusOrOutputStatus2(6) = CInt(byteData(116)).ToString
                                    .strExt4InputStatusOrOutputStatus2(7) = CInt(byteData(117)).ToString
                                    .strExt4InputStatusOrOutputStatus2(8) = CInt(byteData(118)).ToString
                                    .strExt4InputStatusOrOutputStatus2(9) = CInt(byteData(119)).ToString
                                    .strExt4InputStatusOrOutputStatus2(10) = CInt(byteData(120)).ToString
                                    .strExt4InputStatusOrOutputStatus2(11) = CInt(byteData(121)).ToString
                                    .strExt4InputStatusOrOutputStatus2(12) = CInt(byteData(122)).ToString
                                    .strExt4InputStatusOrOutputStatus2(13) = CInt(byteData(123)).ToString
                                    .strExt4InputStatusOrOutputStatus2(14) = CInt(byteData(124)).ToString
                                    .strExt4InputStatusOrOutputStatus2(15) = CInt(byteData(125)).ToString

                                    .strExt2InputStatus2(0) = CInt(byteData(126)).ToString
                                    .strExt2InputStatus2(1) = CInt(byteData(127)).ToString
                                    .strExt2InputStatus2(2) = CInt(byteData(128)).ToString
                                    .strExt2InputStatus2(3) = CInt(byteData(129)).ToString


                                    'EXT3
                                    .strExtType3(0) = CInt(byteData(130)).ToString
                                    ' Board 3 spans bytes 130 to 151.
                                    .strExtIndex3(0) = CInt(byteData(131)).ToString

                                    .strExt4InputStatusOrOutputStatus3(0) = CInt(byteData(132)).ToString
                                    .strExt4InputStatusOrOutputStatus3(1) = CInt(byteData(133)).ToString
                                    .strExt4InputStatusOrOutputStatus3(2) = CInt(byteData(134)).ToString
                                    .strExt4InputStatusOrOutputStatus3(3) = CInt(byteData(135)).ToString
                                    .strExt4InputStatusOrOutputStatus3(4) = CInt(byteData(136)).ToString
                                    .strExt4InputStatusOrOutputStatus3(5) = CInt(byteData(137)).ToString
                                    .strExt4InputStatusOrOutputStatus3(6) = CInt(byteData(138)).ToString
                                    .strExt4InputStatusOrOutputStatus3(7) = CInt(byteData(139)).ToString
                                    .strExt4InputStatusOrOutputStatus3(8) = CInt(byteData(140)).ToString
                                    .strExt4InputStatusOrOutputStatus3(9) = CInt(byteData(141)).ToString
                                    .strExt4InputStatusOrOutputStatus3(10) = CInt(byteData(142)).ToString
                                    .strExt4InputStatusOrOutputStatus3(11) = CInt(byteData(143)).ToString
                                    .strExt4InputStatusOrOutputStatus3(12) = CInt(byteData(144)).ToString
                                    .strExt4InputStatusOrOutputStatus3(13) = CInt(byteData(145)).ToString
                                    .strExt4InputStatusOrOutputStatus3(14) = CInt(byteData(146)).ToString
                                    .strExt4InputStatusOrOutputStatus3(15) = CInt(byteData(147)).ToString

                                    .strExt2InputStatus3(0) = CInt(byteData(148)).ToString
                                    .strExt2InputStatus3(1) = CInt(byteData(149)).ToString
                                    .strExt2InputStatus3(2) = CInt(byteData(150)).ToString
                                    .strExt2InputStatus3(3) = CInt(byteData(151)).ToString


                                    'EXT4
                                    .strExtType4(0) = CInt(byteData(152)).ToString
                                    ' Board 4 spans bytes 152 to 173.
                                    .strExtIndex4(0) = CInt(byteData(153)).ToString

                                    .strExt4InputStatusOrOutputStatus4(0) = CInt(byteData(154)).ToString
                                    .strExt4InputStatusOrOutputStatus4(1) = CInt(byteData(155)).ToString
                                    .strExt4InputStatusOrOutputStatus4(2) = CInt(byteData(156)).ToString
                                    .strExt4InputStatusOrOutputStatus4(3) = CInt(byteData(157)).ToString
                                    .strExt4InputStatusOrOutputStatus4(4) = CInt(byteData(158)).ToString
                                    .strExt4InputStatusOrOutputStatus4(5) = CInt(byteData(159)).ToString
                                    .strExt4InputStatusOrOutputStatus4(6) = CInt(byteData(160)).ToString
                                    .strExt4InputStatusOrOutputStatus4(7) = CInt(byteData(161)).ToString
                                    .strExt4InputStatusOrOutputStatus4(8) = CInt(byteData(162)).ToString
                                    .strExt4InputStatusOrOutputStatus4(9) = CInt(byteData(163)).ToString
                                    .strExt4InputStatusOrOutputStatus4(10) = CInt(byteData(164)).ToString
                                    .strExt4InputStatusOrOutputStatus4(11) = CInt(byteData(165)).ToString
                                    .strExt4InputStatusOrOutputStatus4(12) = CInt(byteData(166)).ToString
                                    .strExt4InputStatusOrOutputStatus4(13) = CInt(byteData(167)).ToString
                                    .strExt4InputStatusOrOutputStatus4(14) = CInt(byteData(168)).ToString
                                    .strExt4InputStatusOrOutputStatus4(15) = CInt(byteData(169)).ToString

                                    .strExt2InputStatus4(0) = CInt(byteData(170)).ToString
                                    .strExt2InputStatus4(1) = CInt(byteData(171)).ToString
                                    .strExt2InputStatus4(2) = CInt(byteData(172)).ToString
                                    .strExt2InputStatus4(3) = CInt(byteData(173)).ToString

                                Else

                                    'EXT1
                                    .strExtType1(0) = "0"
                                    ' The fixed type/index pairs 0/0, 0/1, 1/0 and 1/1 follow for
                                    ' boards 1 to 4, as in the card branch.
                                    .strExtIndex1(0) = "0"

                                    ' Same fixed fill as in the card branch, so input records keep
                                    ' the same slot lengths.
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus1(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus1(i) = "0"
                                    Next

                                    'EXT2
                                    .strExtType2(0) = "0"
                                    ' Board 2's fixed index is "1", while its type stays "0".
                                    .strExtIndex2(0) = "1"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus2(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus2(i) = "0"
                                    Next

                                    'EXT3
                                    .strExtType3(0) = "1"
                                    ' Board 3 gets type "1" and index "0".
                                    .strExtIndex3(0) = "0"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus3(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus3(i) = "0"
                                    Next

                                    'EXT4
                                    .strExtType4(0) = "1"
                                    ' Board 4 gets type "1" and index "1".
                                    .strExtIndex4(0) = "1"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus4(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus4(i) = "0"
                                    Next

                                End If

                                ' Same 32-slot shape as the card record; only slots 3 to 11 are
                                ' used differently.
                                Dim ArrValue(31) As String

                                ' Slot 0 is always "1" in this branch.
                                ArrValue(0) = .strEventType
                                ' This is the status byte as text. No value of it stops the insert
                                ' at the end of this branch.
                                ArrValue(1) = .strEventStatus
                                ' The timestamp is built the same way as in the card record. A
                                ' year value of 5 starts the string with the single digit 5, so it
                                ' is 11 characters long, not 14.
                                ArrValue(2) = .ushortEventYear & IIf(.strEventMonths.Length = 1, "0" & .strEventMonths, .strEventMonths) & IIf(.strEventDay.Length = 1, "0" & .strEventDay, .strEventDay) & IIf(.strEventTimeHour.Length = 1, "0" & .strEventTimeHour, .strEventTimeHour) & IIf(.strEventTimeMinutes.Length = 1, "0" & .strEventTimeMinutes, .strEventTimeMinutes) & IIf(.strEventTimeSecond.Length = 1, "0" & .strEventTimeSecond, .strEventTimeSecond)

                                ' The card slots 3 to 7 stay empty for input events.
                                ArrValue(3) = ""
                                ' In a card record, slots 3 to 7 hold card number, password, ID
                                ' type, access mode and reader. Here they are all blank.
                                ArrValue(4) = ""
                                ArrValue(5) = ""
                                ArrValue(6) = ""
                                ArrValue(7) = ""
                                ' Slot 8 holds the input board index here but the count value for
                                ' card events. The meaning of a slot therefore depends on the
                                ' event type stored in slot 0. For input modes 0 to 5 this slot is
                                ' an empty string.
                                ArrValue(8) = .strInputBoardIndex
                                ' Slots 9 to 11 hold the input mode, number and type as decimal
                                ' strings.
                                ArrValue(9) = .strInputMode
                                ' Slot 10 is the input number from byte 42.
                                ArrValue(10) = .strInputNumber
                                ' Slot 11 is the input type from byte 43.
                                ArrValue(11) = .strInputType
                                ' Slot 12 joins the eight status strings, built exactly as in a
                                ' card event.
                                ArrValue(12) = .str4Status(0) & _
                                                .str4Status(1) & _
                                                .str4Status(2) & _
                                                .str4Status(3) & _
                                                .str4Status(4) & _
                                                .str4Status(5) & _
                                                .str4Status(6) & _
                                                .str4Status(7)

                                ' Slot 13 joins bytes 70 to 73 in order.
                                ArrValue(13) = .str2Status(0) & _
                                                 .str2Status(1) & _
                                                 .str2Status(2) & _
                                                 .str2Status(3)

                                ' Slot 14 joins the eight relay strings in order.
                                ArrValue(14) = .strRelayStatus(0) & _
                                                .strRelayStatus(1) & _
                                                .strRelayStatus(2) & _
                                                .strRelayStatus(3) & _
                                                .strRelayStatus(4) & _
                                                .strRelayStatus(5) & _
                                                .strRelayStatus(6) & _
                                                .strRelayStatus(7)

                                ' Slot 15 joins the four arming strings in order.
                                ArrValue(15) = .strArmStatus(0) & _
                                                .strArmStatus(1) & _
                                                .strArmStatus(2) & _
                                                .strArmStatus(3)
                                'EXT1
                                ArrValue(16) = .strExtType1(0)
                                ' Slot 17 is board 1's index, either from byte 87 or the fixed
                                ' "0".
                                ArrValue(17) = .strExtIndex1(0)
                                ' Slot 18 joins board 1's sixteen status strings, 16 to 48
                                ' characters in all.
                                ArrValue(18) = .strExt4InputStatusOrOutputStatus1(0) & _
                                                .strExt4InputStatusOrOutputStatus1(1) & _
                                                .strExt4InputStatusOrOutputStatus1(2) & _
                                                .strExt4InputStatusOrOutputStatus1(3) & _
                                                .strExt4InputStatusOrOutputStatus1(4) & _
                                                .strExt4InputStatusOrOutputStatus1(5) & _
                                                .strExt4InputStatusOrOutputStatus1(6) & _
                                                .strExt4InputStatusOrOutputStatus1(7) & _
                                                .strExt4InputStatusOrOutputStatus1(8) & _
                                                .strExt4InputStatusOrOutputStatus1(9) & _
                                                .strExt4InputStatusOrOutputStatus1(10) & _
                                                .strExt4InputStatusOrOutputStatus1(11) & _
                                                .strExt4InputStatusOrOutputStatus1(12) & _
                                                .strExt4InputStatusOrOutputStatus1(13) & _
                                                .strExt4InputStatusOrOutputStatus1(14) & _
                                                .strExt4InputStatusOrOutputStatus1(15)

                                ' Slot 19 joins board 1's four input strings.
                                ArrValue(19) = .strExt2InputStatus1(0) & _
                                                .strExt2InputStatus1(1) & _
                                                .strExt2InputStatus1(2) & _
                                                .strExt2InputStatus1(3)

                                'EXT2
                                ArrValue(20) = .strExtType2(0)
                                ' Slot 21 is board 2's index, either from byte 109 or the fixed
                                ' "1".
                                ArrValue(21) = .strExtIndex2(0)
                                ' Slot 22 joins board 2's sixteen status strings.
                                ArrValue(22) = .strExt4InputStatusOrOutputStatus2(0) & _
                                                .strExt4InputStatusOrOutputStatus2(1) & _
                                                .strExt4InputStatusOrOutputStatus2(2) & _
                                                .strExt4InputStatusOrOutputStatus2(3) & _
                                                .strExt4InputStatusOrOutputStatus2(4) & _
                                                .strExt4InputStatusOrOutputStatus2(5) & _
                                                .strExt4InputStatusOrOutputStatus2(6) & _
                                                .strExt4InputStatusOrOutputStatus2(7) & _
                                                .strExt4InputStatusOrOutputStatus2(8) & _
                                                .strExt4InputStatusOrOutputStatus2(9) & _
                                                .strExt4InputStatusOrOutputStatus2(10) & _
                                                .strExt4InputStatusOrOutputStatus2(11) & _
                                                .strExt4InputStatusOrOutputStatus2(12) & _
                                                .strExt4InputStatusOrOutputStatus2(13) & _
                                                .strExt4InputStatusOrOutputStatus2(14) & _
                                                .strExt4InputStatusOrOutputStatus2(15)

                                ' Slot 23 joins board 2's four input strings.
                                ArrValue(23) = .strExt2InputStatus2(0) & _
                                                .strExt2InputStatus2(1) & _
                                                .strExt2InputStatus2(2) & _
                                                .strExt2InputStatus2(3)

                                'EXT3
                                ArrValue(24) = .strExtType3(0)
                                ' Slot 25 is board 3's index, either from byte 131 or the fixed
                                ' "0".
                                ArrValue(25) = .strExtIndex3(0)
                                ' Slot 26 joins board 3's sixteen status strings.
                                ArrValue(26) = .strExt4InputStatusOrOutputStatus3(0) & _
                                                .strExt4InputStatusOrOutputStatus3(1) & _
                                                .strExt4InputStatusOrOutputStatus3(2) & _
                                                .strExt4InputStatusOrOutputStatus3(3) & _
                                                .strExt4InputStatusOrOutputStatus3(4) & _
                                                .strExt4InputStatusOrOutputStatus3(5) & _
                                                .strExt4InputStatusOrOutputStatus3(6) & _
                                                .strExt4InputStatusOrOutputStatus3(7) & _
                                                .strExt4InputStatusOrOutputStatus3(8) & _
                                                .strExt4InputStatusOrOutputStatus3(9) & _
                                                .strExt4InputStatusOrOutputStatus3(10) & _
                                                .strExt4InputStatusOrOutputStatus3(11) & _
                                                .strExt4InputStatusOrOutputStatus3(12) & _
                                                .strExt4InputStatusOrOutputStatus3(13) & _
                                                .strExt4InputStatusOrOutputStatus3(14) & _
                                                .strExt4InputStatusOrOutputStatus3(15)

                                ' Slot 27 joins board 3's four input strings.
                                ArrValue(27) = .strExt2InputStatus3(0) & _
                                                .strExt2InputStatus3(1) & _
                                                .strExt2InputStatus3(2) & _
                                                .strExt2InputStatus3(3)

                                'EXT4
                                ArrValue(28) = .strExtType4(0)
                                ' Slot 29 is board 4's index, either from byte 153 or the fixed
                                ' "1".
                                ArrValue(29) = .strExtIndex4(0)
                                ' Slot 30 joins board 4's sixteen status strings.
                                ArrValue(30) = .strExt4InputStatusOrOutputStatus4(0) & _
                                                .strExt4InputStatusOrOutputStatus4(1) & _
                                                .strExt4InputStatusOrOutputStatus4(2) & _
                                                .strExt4InputStatusOrOutputStatus4(3) & _
                                                .strExt4InputStatusOrOutputStatus4(4) & _
                                                .strExt4InputStatusOrOutputStatus4(5) & _
                                                .strExt4InputStatusOrOutputStatus4(6) & _
                                                .strExt4InputStatusOrOutputStatus4(7) & _
                                                .strExt4InputStatusOrOutputStatus4(8) & _
                                                .strExt4InputStatusOrOutputStatus4(9) & _
                                                .strExt4InputStatusOrOutputStatus4(10) & _
                                                .strExt4InputStatusOrOutputStatus4(11) & _
                                                .strExt4InputStatusOrOutputStatus4(12) & _
                                                .strExt4InputStatusOrOutputStatus4(13) & _
                                                .strExt4InputStatusOrOutputStatus4(14) & _
                                                .strExt4InputStatusOrOutputStatus4(15)

                                ' Slot 31 completes the input record with board 4's four input
                                ' strings.
                                ArrValue(31) = .strExt2InputStatus4(0) & _
                                                    .strExt2InputStatus4(1) & _
                                                    .strExt2InputStatus4(2) & _
                                                    .strExt2InputStatus4(3)

                                ' Every input event is stored whatever its status byte, unlike
                                ' system events.
                                CyteTecModuleForm.InsertTrancationData(ArrValue)

                            End With
                        Case "2"
                            'Output EVENT
                            Dim mPacket As New PacketOutputEventReceive
                            With mPacket

                            End With
                        ' System event: byte 41 is the system type and byte 42 the system number.
                        ' The timestamp and status offsets match the card event.
                        Case "3"
                            'SYSTEM EVENT
                            Dim mPacket As New PacketSystemEventReceive
                            ' A fresh system-event object is filled on each call, and every
                            ' leading dot below refers to it.
                            With mPacket
                                .strDataType = Chr(byteData(29)) & Chr(byteData(28))
                                .strAliveFlag = CInt(byteData(30)).ToString
                                ' This is always "3" here, and it becomes slot 0.
                                .strEventType = CInt(byteData(31)).ToString
                                .strEventStatus = CInt(byteData(32)).ToString
                                .strEventDay = CInt(byteData(33)).ToString
                                .strEventMonths = CInt(byteData(34)).ToString
                                ' This is the same signed year read from bytes 35 and 36 as in the
                                ' other event branches.
                                .ushortEventYear = BitConverter.ToInt16(byteData, 35)
                                .strEventTimeReserved = CInt(byteData(37)).ToString
                                .strEventTimeSecond = CInt(byteData(38)).ToString
                                .strEventTimeMinutes = CInt(byteData(39)).ToString
                                .strEventTimeHour = CInt(byteData(40)).ToString
                                ' The system type comes from byte 41, the same position the input
                                ' branch reads as mode.
                                .strSystemType = CInt(byteData(41)).ToString
                                ' The system number comes from byte 42 and goes to slot 10. Bytes
                                ' 43 to 61 are not read in this branch.
                                .strSystemNumber = CInt(byteData(42)).ToString

                                ' The status blocks still start at byte 62, whatever this branch
                                ' skipped before them.
                                .str4Status(0) = CInt(byteData(62)).ToString
                                .str4Status(1) = CInt(byteData(63)).ToString
                                .str4Status(2) = CInt(byteData(64)).ToString
                                .str4Status(3) = CInt(byteData(65)).ToString
                                .str4Status(4) = CInt(byteData(66)).ToString
                                .str4Status(5) = CInt(byteData(67)).ToString
                                .str4Status(6) = CInt(byteData(68)).ToString
                                .str4Status(7) = CInt(byteData(69)).ToString

                                ' Bytes 70 to 73 become slot 13.
                                .str2Status(0) = CInt(byteData(70)).ToString
                                .str2Status(1) = CInt(byteData(71)).ToString
                                .str2Status(2) = CInt(byteData(72)).ToString
                                .str2Status(3) = CInt(byteData(73)).ToString

                                ' Bytes 74 to 81 become slot 14.
                                .strRelayStatus(0) = CInt(byteData(74)).ToString
                                .strRelayStatus(1) = CInt(byteData(75)).ToString
                                .strRelayStatus(2) = CInt(byteData(76)).ToString
                                .strRelayStatus(3) = CInt(byteData(77)).ToString
                                .strRelayStatus(4) = CInt(byteData(78)).ToString
                                .strRelayStatus(5) = CInt(byteData(79)).ToString
                                .strRelayStatus(6) = CInt(byteData(80)).ToString
                                .strRelayStatus(7) = CInt(byteData(81)).ToString

                                ' Bytes 82 to 85 become slot 15.
                                .strArmStatus(0) = CInt(byteData(82)).ToString
                                .strArmStatus(1) = CInt(byteData(83)).ToString
                                .strArmStatus(2) = CInt(byteData(84)).ToString
                                .strArmStatus(3) = CInt(byteData(85)).ToString

                                ' Same 173-byte rule and board offsets as in the other event
                                ' branches.
                                If mPacketHeader.ushortTotalPacketSize = 173 Then

                                    'EXT1
                                    .strExtType1(0) = CInt(byteData(86)).ToString
                                    ' Board 1 again spans bytes 86 to 107.
                                    .strExtIndex1(0) = CInt(byteData(87)).ToString

                                    .strExt4InputStatusOrOutputStatus1(0) = CInt(byteData(88)).ToString
                                    .strExt4InputStatusOrOutputStatus1(1) = CInt(byteData(89)).ToString
                                    .strExt4InputStatusOrOutputStatus1(2) = CInt(byteData(90)).ToString
                                    .strExt4InputStatusOrOutputStatus1(3) = CInt(byteData(91)).ToString
                                    .strExt4InputStatusOrOutputStatus1(4) = CInt(byteData(92)).ToString
                                    .strExt4InputStatusOrOutputStatus1(5) = CInt(byteData(93)).ToString
                                    .strExt4InputStatusOrOutputStatus1(6) = CInt(byteData(94)).ToString
                                    .strExt4InputStatusOrOutputStatus1(7) = CInt(byteData(95)).ToString
                                    .strExt4InputStatusOrOutputStatus1(8) = CInt(byteData(96)).ToString
                                    .strExt4InputStatusOrOutputStatus1(9) = CInt(byteData(97)).ToString
                                    .strExt4InputStatusOrOutputStatus1(10) = CInt(byteData(98)).ToString
                                    .strExt4InputStatusOrOutputStatus1(11) = CInt(byteData(99)).ToString
                                    .strExt4InputStatusOrOutputStatus1(12) = CInt(byteData(100)).ToString
                                    .strExt4InputStatusOrOutputStatus1(13) = CInt(byteData(101)).ToString
                                    .strExt4InputStatusOrOutputStatus1(14) = CInt(byteData(102)).ToString
                                    .strExt4InputStatusOrOutputStatus1(15) = CInt(byteData(103)).ToString

                                    .strExt2InputStatus1(0) = CInt(byteData(104)).ToString
                                    .strExt2InputStatus1(1) = CInt(byteData(105)).ToString
                                    .strExt2InputStatus1(2) = CInt(byteData(106)).ToString
                                    .strExt2InputStatus1(3) = CInt(byteData(107)).ToString


                                    'EXT2
                                    .strExtType2(0) = CInt(byteData(108)).ToString
                                    ' Board 2 spans bytes 108 to 129.
                                    .strExtIndex2(0) = CInt(byteData(109)).ToString

                                    .strExt4InputStatusOrOutputStatus2(0) = CInt(byteData(110)).ToString
                                    .strExt4InputStatusOrOutputStatus2(1) = CInt(byteData(111)).ToString
                                    .strExt4InputStatusOrOutputStatus2(2) = CInt(byteData(112)).ToString
                                    .strExt4InputStatusOrOutputStatus2(3) = CInt(byteData(113)).ToString
                                    .strExt4InputStatusOrOutputStatus2(4) = CInt(byteData(114)).ToString
                                    .strExt4InputStatusOrOutputStatus2(5) = CInt(byteData(115)).ToString
                                    .strExt4InputStatusOrOutputStatus2(6) = CInt(byteData(116)).ToString
                                    .strExt4InputStatusOrOutputStatus2(7) = CInt(byteData(117)).ToString
                                    .strExt4InputStatusOrOutputStatus2(8) = CInt(byteData(118)).ToString
                                    .strExt4InputStatusOrOutputStatus2(9) = CInt(byteData(119)).ToString
                                    .strExt4InputStatusOrOutputStatus2(10) = CInt(byteData(120)).ToString
                                    .strExt4InputStatusOrOutputStatus2(11) = CInt(byteData(121)).ToString
                                    .strExt4InputStatusOrOutputStatus2(12) = CInt(byteData(122)).ToString
                                    .strExt4InputStatusOrOutputStatus2(13) = CInt(byteData(123)).ToString
                                    .strExt4InputStatusOrOutputStatus2(14) = CInt(byteData(124)).ToString
                                    .strExt4InputStatusOrOutputStatus2(15) = CInt(byteData(125)).ToString

                                    .strExt2InputStatus2(0) = CInt(byteData(126)).ToString
                                    .strExt2InputStatus2(1) = CInt(byteData(127)).ToString
                                    .strExt2InputStatus2(2) = CInt(byteData(128)).ToString
                                    .strExt2InputStatus2(3) = CInt(byteData(129)).ToString


                                    'EXT3
                                    .strExtType3(0) = CInt(byteData(130)).ToString
                                    ' Board 3 spans bytes 130 to 151.
                                    .strExtIndex3(0) = CInt(byteData(131)).ToString

                                    .strExt4InputStatusOrOutputStatus3(0) = CInt(byteData(132)).ToString
                                    .strExt4InputStatusOrOutputStatus3(1) = CInt(byteData(133)).ToString
                                    .strExt4InputStatusOrOutputStatus3(2) = CInt(byteData(134)).ToString
                                    .strExt4InputStatusOrOutputStatus3(3) = CInt(byteData(135)).ToString
                                    .strExt4InputStatusOrOutputStatus3(4) = CInt(byteData(136)).ToString
                                    .strExt4InputStatusOrOutputStatus3(5) = CInt(byteData(137)).ToString
                                    .strExt4InputStatusOrOutputStatus3(6) = CInt(byteData(138)).ToString
                                    .strExt4InputStatusOrOutputStatus3(7) = CInt(byteData(139)).ToString
                                    .strExt4InputStatusOrOutputStatus3(8) = CInt(byteData(140)).ToString
                                    .strExt4InputStatusOrOutputStatus3(9) = CInt(byteData(141)).ToString
                                    .strExt4InputStatusOrOutputStatus3(10) = CInt(byteData(142)).ToString
                                    .strExt4InputStatusOrOutputStatus3(11) = CInt(byteData(143)).ToString
                                    .strExt4InputStatusOrOutputStatus3(12) = CInt(byteData(144)).ToString
                                    .strExt4InputStatusOrOutputStatus3(13) = CInt(byteData(145)).ToString
                                    .strExt4InputStatusOrOutputStatus3(14) = CInt(byteData(146)).ToString
                                    .strExt4InputStatusOrOutputStatus3(15) = CInt(byteData(147)).ToString

                                    .strExt2InputStatus3(0) = CInt(byteData(148)).ToString
                                    .strExt2InputStatus3(1) = CInt(byteData(149)).ToString
                                    .strExt2InputStatus3(2) = CInt(byteData(150)).ToString
                                    .strExt2InputStatus3(3) = CInt(byteData(151)).ToString


                                    'EXT4
                                    .strExtType4(0) = CInt(byteData(152)).ToString
                                    ' Board 4 spans bytes 152 to 173.
                                    .strExtIndex4(0) = CInt(byteData(153)).ToString

                                    .strExt4InputStatusOrOutputStatus4(0) = CInt(byteData(154)).ToString
                                    .strExt4InputStatusOrOutputStatus4(1) = CInt(byteData(155)).ToString
                                    .strExt4InputStatusOrOutputStatus4(2) = CInt(byteData(156)).ToString
                                    .strExt4InputStatusOrOutputStatus4(3) = CInt(byteData(157)).ToString
                                    .strExt4InputStatusOrOutputStatus4(4) = CInt(byteData(158)).ToString
                                    .strExt4InputStatusOrOutputStatus4(5) = CInt(byteData(159)).ToString
                                    .strExt4InputStatusOrOutputStatus4(6) = CInt(byteData(160)).ToString
                                    .strExt4InputStatusOrOutputStatus4(7) = CInt(byteData(161)).ToString
                                    .strExt4InputStatusOrOutputStatus4(8) = CInt(byteData(162)).ToString
                                    .strExt4InputStatusOrOutputStatus4(9) = CInt(byteData(163)).ToString
                                    .strExt4InputStatusOrOutputStatus4(10) = CInt(byteData(164)).ToString
                                    .strExt4InputStatusOrOutputStatus4(11) = CInt(byteData(165)).ToString
                                    .strExt4InputStatusOrOutputStatus4(12) = CInt(byteData(166)).ToString
                                    .strExt4InputStatusOrOutputStatus4(13) = CInt(byteData(167)).ToString
                                    .strExt4InputStatusOrOutputStatus4(14) = CInt(byteData(168)).ToString
                                    .strExt4InputStatusOrOutputStatus4(15) = CInt(byteData(169)).ToString

                                    .strExt2InputStatus4(0) = CInt(byteData(170)).ToString
                                    .strExt2InputStatus4(1) = CInt(byteData(171)).ToString
                                    .strExt2InputStatus4(2) = CInt(byteData(172)).ToString
                                    .strExt2InputStatus4(3) = CInt(byteData(173)).ToString

                                Else

                                    'EXT1
                                    .strExtType1(0) = "0"
                                    ' The same fixed defaults apply, so system records keep the
                                    ' slot lengths of the other event types.
                                    .strExtIndex1(0) = "0"

                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus1(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus1(i) = "0"
                                    Next

                                    'EXT2
                                    .strExtType2(0) = "0"
                                    ' Board 2's fixed index is "1".
                                    .strExtIndex2(0) = "1"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus2(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus2(i) = "0"
                                    Next

                                    'EXT3
                                    .strExtType3(0) = "1"
                                    ' Board 3's fixed type is "1" with index "0".
                                    .strExtIndex3(0) = "0"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus3(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus3(i) = "0"
                                    Next

                                    'EXT4
                                    .strExtType4(0) = "1"
                                    ' Board 4's fixed type and index are both "1".
                                    .strExtIndex4(0) = "1"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus4(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus4(i) = "0"
                                    Next

                                End If

                                ' The record has the same 32-slot layout as the card and input
                                ' records.
                                Dim ArrValue(31) As String

                                ' Slot 0 is always "3" in this branch.
                                ArrValue(0) = .strEventType

                                ' The status string placed in slot 1 also decides, at the end of
                                ' this branch, whether the record is inserted.
                                ArrValue(1) = .strEventStatus
                                ' The timestamp is built with the same padding rules as for card
                                ' and input events.
                                ArrValue(2) = .ushortEventYear & IIf(.strEventMonths.Length = 1, "0" & .strEventMonths, .strEventMonths) & IIf(.strEventDay.Length = 1, "0" & .strEventDay, .strEventDay) & IIf(.strEventTimeHour.Length = 1, "0" & .strEventTimeHour, .strEventTimeHour) & IIf(.strEventTimeMinutes.Length = 1, "0" & .strEventTimeMinutes, .strEventTimeMinutes) & IIf(.strEventTimeSecond.Length = 1, "0" & .strEventTimeSecond, .strEventTimeSecond)

                                ' Slot 8 is blank here, while the card branch puts the count in it
                                ' and the input branch the board index.
                                ArrValue(3) = ""
                                ArrValue(4) = ""
                                ArrValue(5) = ""
                                ArrValue(6) = ""
                                ArrValue(7) = ""
                                ArrValue(8) = ""

                                ' Slots 3 to 8 and slot 11 stay empty. The system type and number
                                ' go into slots 9 and 10, the same slots an input event uses for
                                ' mode and number.
                                ArrValue(9) = .strSystemType
                                ArrValue(10) = .strSystemNumber
                                ' Input records put the input type in slot 11. System records have
                                ' no such field, so the slot stays blank.
                                ArrValue(11) = ""
                                ' Slot 12 joins the eight controller status strings.
                                ArrValue(12) = .str4Status(0) & _
                                                .str4Status(1) & _
                                                .str4Status(2) & _
                                                .str4Status(3) & _
                                                .str4Status(4) & _
                                                .str4Status(5) & _
                                                .str4Status(6) & _
                                                .str4Status(7)

                                ' Slot 13 joins bytes 70 to 73.
                                ArrValue(13) = .str2Status(0) & _
                                                 .str2Status(1) & _
                                                 .str2Status(2) & _
                                                 .str2Status(3)

                                ' Slot 14 joins the eight relay strings.
                                ArrValue(14) = .strRelayStatus(0) & _
                                                .strRelayStatus(1) & _
                                                .strRelayStatus(2) & _
                                                .strRelayStatus(3) & _
                                                .strRelayStatus(4) & _
                                                .strRelayStatus(5) & _
                                                .strRelayStatus(6) & _
                                                .strRelayStatus(7)

                                ' Slot 15 joins the four arming strings.
                                ArrValue(15) = .strArmStatus(0) & _
                                                .strArmStatus(1) & _
                                                .strArmStatus(2) & _
                                                .strArmStatus(3)
                                'EXT1
                                ArrValue(16) = .strExtType1(0)
                                ' Slot 17 is board 1's index.
                                ArrValue(17) = .strExtIndex1(0)
                                ' Slot 18 joins board 1's sixteen status strings.
                                ArrValue(18) = .strExt4InputStatusOrOutputStatus1(0) & _
                                                .strExt4InputStatusOrOutputStatus1(1) & _
                                                .strExt4InputStatusOrOutputStatus1(2) & _
                                                .strExt4InputStatusOrOutputStatus1(3) & _
                                                .strExt4InputStatusOrOutputStatus1(4) & _
                                                .strExt4InputStatusOrOutputStatus1(5) & _
                                                .strExt4InputStatusOrOutputStatus1(6) & _
                                                .strExt4InputStatusOrOutputStatus1(7) & _
                                                .strExt4InputStatusOrOutputStatus1(8) & _
                                                .strExt4InputStatusOrOutputStatus1(9) & _
                                                .strExt4InputStatusOrOutputStatus1(10) & _
                                                .strExt4InputStatusOrOutputStatus1(11) & _
                                                .strExt4InputStatusOrOutputStatus1(12) & _
                                                .strExt4InputStatusOrOutputStatus1(13) & _
                                                .strExt4InputStatusOrOutputStatus1(14) & _
                                                .strExt4InputStatusOrOutputStatus1(15)

                                ' Slot 19 joins board 1's four input strings.
                                ArrValue(19) = .strExt2InputStatus1(0) & _
                                                .strExt2InputStatus1(1) & _
                                                .strExt2InputStatus1(2) & _
                                                .strExt2InputStatus1(3)

                                'EXT2
                                ArrValue(20) = .strExtType2(0)
                                ' Slot 21 is board 2's index.
                                ArrValue(21) = .strExtIndex2(0)
                                ' Slot 22 joins board 2's sixteen status strings.
                                ArrValue(22) = .strExt4InputStatusOrOutputStatus2(0) & _
                                                .strExt4InputStatusOrOutputStatus2(1) & _
                                                .strExt4InputStatusOrOutputStatus2(2) & _
                                                .strExt4InputStatusOrOutputStatus2(3) & _
                                                .strExt4InputStatusOrOutputStatus2(4) & _
                                                .strExt4InputStatusOrOutputStatus2(5) & _
                                                .strExt4InputStatusOrOutputStatus2(6) & _
                                                .strExt4InputStatusOrOutputStatus2(7) & _
                                                .strExt4InputStatusOrOutputStatus2(8) & _
                                                .strExt4InputStatusOrOutputStatus2(9) & _
                                                .strExt4InputStatusOrOutputStatus2(10) & _
                                                .strExt4InputStatusOrOutputStatus2(11) & _
                                                .strExt4InputStatusOrOutputStatus2(12) & _
                                                .strExt4InputStatusOrOutputStatus2(13) & _
                                                .strExt4InputStatusOrOutputStatus2(14) & _
                                                .strExt4InputStatusOrOutputStatus2(15)

                                ' Slot 23 joins board 2's four input strings.
                                ArrValue(23) = .strExt2InputStatus2(0) & _
                                                .strExt2InputStatus2(1) & _
                                                .strExt2InputStatus2(2) & _
                                                .strExt2InputStatus2(3)

                                'EXT3
                                ArrValue(24) = .strExtType3(0)
                                ' Slot 25 is board 3's index.
                                ArrValue(25) = .strExtIndex3(0)
                                ' Slot 26 joins board 3's sixteen status strings.
                                ArrValue(26) = .strExt4InputStatusOrOutputStatus3(0) & _
                                                .strExt4InputStatusOrOutputStatus3(1) & _
                                                .strExt4InputStatusOrOutputStatus3(2) & _
                                                .strExt4InputStatusOrOutputStatus3(3) & _
                                                .strExt4InputStatusOrOutputStatus3(4) & _
                                                .strExt4InputStatusOrOutputStatus3(5) & _
                                                .strExt4InputStatusOrOutputStatus3(6) & _
                                                .strExt4InputStatusOrOutputStatus3(7) & _
                                                .strExt4InputStatusOrOutputStatus3(8) & _
                                                .strExt4InputStatusOrOutputStatus3(9) & _
                                                .strExt4InputStatusOrOutputStatus3(10) & _
                                                .strExt4InputStatusOrOutputStatus3(11) & _
                                                .strExt4InputStatusOrOutputStatus3(12) & _
                                                .strExt4InputStatusOrOutputStatus3(13) & _
                                                .strExt4InputStatusOrOutputStatus3(14) & _
                                                .strExt4InputStatusOrOutputStatus3(15)

                                ' Slot 27 joins board 3's four input strings.
                                ArrValue(27) = .strExt2InputStatus3(0) & _
                                                .strExt2InputStatus3(1) & _
                                                .strExt2InputStatus3(2) & _
                                                .strExt2InputStatus3(3)

                                'EXT4
                                ArrValue(28) = .strExtType4(0)
                                ' Slot 29 is board 4's index.
                                ArrValue(29) = .strExtIndex4(0)
                                ' Slot 30 joins board 4's sixteen status strings.
                                ArrValue(30) = .strExt4InputStatusOrOutputStatus4(0) & _
                                                .strExt4InputStatusOrOutputStatus4(1) & _
                                                .strExt4InputStatusOrOutputStatus4(2) & _
                                                .strExt4InputStatusOrOutputStatus4(3) & _
                                                .strExt4InputStatusOrOutputStatus4(4) & _
                                                .strExt4InputStatusOrOutputStatus4(5) & _
                                                .strExt4InputStatusOrOutputStatus4(6) & _
                                                .strExt4InputStatusOrOutputStatus4(7) & _
                                                .strExt4InputStatusOrOutputStatus4(8) & _
                                                .strExt4InputStatusOrOutputStatus4(9) & _
                                                .strExt4InputStatusOrOutputStatus4(10) & _
                                                .strExt4InputStatusOrOutputStatus4(11) & _
                                                .strExt4InputStatusOrOutputStatus4(12) & _
                                                .strExt4InputStatusOrOutputStatus4(13) & _
                                                .strExt4InputStatusOrOutputStatus4(14) & _
                                                .strExt4InputStatusOrOutputStatus4(15)

                                ' Slot 31 completes the system record.
                                ArrValue(31) = .strExt2InputStatus4(0) & _
                                                    .strExt2InputStatus4(1) & _
                                                    .strExt2InputStatus4(2) & _
                                                    .strExt2InputStatus4(3)

                                ' System events whose status byte is 1 are decoded but never
                                ' stored. Every other status value, including values above 1, is
                                ' passed to the main window.
                                If .strEventStatus <> "1" Then
                                    ' A status of "0" or "2", for instance, reaches this call. The
                                    ' test compares the decimal string, so only the byte value 1
                                    ' is held back.
                                    CyteTecModuleForm.InsertTrancationData(ArrValue)
                                End If


                            End With
                        ' System status report: only the data type, alive flag and event type come
                        ' before the status blocks. No date or time is read, so the record carries
                        ' no controller timestamp.
                        Case "4"
                            'SYSTEM STATUS
                            Dim mPacket As New PacketSystemStatusReceive
                            ' A fresh status-report object is filled on each call, and every
                            ' leading dot below refers to it.
                            With mPacket
                                .strDataType = Chr(byteData(29)) & Chr(byteData(28))
                                .strAliveFlag = CInt(byteData(30)).ToString
                                ' This is always "4" here, and it is the only header-area value
                                ' that reaches the record.
                                .strEventType = CInt(byteData(31)).ToString

                                ' Bytes 32 to 61 are skipped entirely for this type, but the
                                ' status blocks still start at byte 62.
                                .str4Status(0) = CInt(byteData(62)).ToString
                                .str4Status(1) = CInt(byteData(63)).ToString
                                .str4Status(2) = CInt(byteData(64)).ToString
                                .str4Status(3) = CInt(byteData(65)).ToString
                                .str4Status(4) = CInt(byteData(66)).ToString
                                .str4Status(5) = CInt(byteData(67)).ToString
                                .str4Status(6) = CInt(byteData(68)).ToString
                                .str4Status(7) = CInt(byteData(69)).ToString

                                ' Bytes 70 to 73 become slot 13.
                                .str2Status(0) = CInt(byteData(70)).ToString
                                .str2Status(1) = CInt(byteData(71)).ToString
                                .str2Status(2) = CInt(byteData(72)).ToString
                                .str2Status(3) = CInt(byteData(73)).ToString

                                ' Bytes 74 to 81 become slot 14.
                                .strRelayStatus(0) = CInt(byteData(74)).ToString
                                .strRelayStatus(1) = CInt(byteData(75)).ToString
                                .strRelayStatus(2) = CInt(byteData(76)).ToString
                                .strRelayStatus(3) = CInt(byteData(77)).ToString
                                .strRelayStatus(4) = CInt(byteData(78)).ToString
                                .strRelayStatus(5) = CInt(byteData(79)).ToString
                                .strRelayStatus(6) = CInt(byteData(80)).ToString
                                .strRelayStatus(7) = CInt(byteData(81)).ToString

                                ' Bytes 82 to 85 become slot 15.
                                .strArmStatus(0) = CInt(byteData(82)).ToString
                                .strArmStatus(1) = CInt(byteData(83)).ToString
                                .strArmStatus(2) = CInt(byteData(84)).ToString
                                .strArmStatus(3) = CInt(byteData(85)).ToString

                                ' Same 173-byte rule and board offsets as in the event branches.
                                If mPacketHeader.ushortTotalPacketSize = 173 Then

                                    'EXT1
                                    .strExtType1(0) = CInt(byteData(86)).ToString
                                    ' Board 1 spans bytes 86 to 107, as in the event branches.
                                    .strExtIndex1(0) = CInt(byteData(87)).ToString

                                    .strExt4InputStatusOrOutputStatus1(0) = CInt(byteData(88)).ToString
                                    .strExt4InputStatusOrOutputStatus1(1) = CInt(byteData(89)).ToString
                                    .strExt4InputStatusOrOutputStatus1(2) = CInt(byteData(90)).ToString
                                    .strExt4InputStatusOrOutputStatus1(3) = CInt(byteData(91)).ToString
                                    .strExt4InputStatusOrOutputStatus1(4) = CInt(byteData(92)).ToString
                                    .strExt4InputStatusOrOutputStatus1(5) = CInt(byteData(93)).ToString
                                    .strExt4InputStatusOrOutputStatus1(6) = CInt(byteData(94)).ToString
                                    .strExt4InputStatusOrOutputStatus1(7) = CInt(byteData(95)).ToString
                                    .strExt4InputStatusOrOutputStatus1(8) = CInt(byteData(96)).ToString
                                    .strExt4InputStatusOrOutputStatus1(9) = CInt(byteData(97)).ToString
                                    .strExt4InputStatusOrOutputStatus1(10) = CInt(byteData(98)).ToString
                                    .strExt4InputStatusOrOutputStatus1(11) = CInt(byteData(99)).ToString
                                    .strExt4InputStatusOrOutputStatus1(12) = CInt(byteData(100)).ToString
                                    .strExt4InputStatusOrOutputStatus1(13) = CInt(byteData(101)).ToString
                                    .strExt4InputStatusOrOutputStatus1(14) = CInt(byteData(102)).ToString
                                    .strExt4InputStatusOrOutputStatus1(15) = CInt(byteData(103)).ToString

                                    .strExt2InputStatus1(0) = CInt(byteData(104)).ToString
                                    .strExt2InputStatus1(1) = CInt(byteData(105)).ToString
                                    .strExt2InputStatus1(2) = CInt(byteData(106)).ToString
                                    .strExt2InputStatus1(3) = CInt(byteData(107)).ToString


                                    'EXT2
                                    .strExtType2(0) = CInt(byteData(108)).ToString
                                    ' Board 2 spans bytes 108 to 129.
                                    .strExtIndex2(0) = CInt(byteData(109)).ToString

                                    .strExt4InputStatusOrOutputStatus2(0) = CInt(byteData(110)).ToString
                                    .strExt4InputStatusOrOutputStatus2(1) = CInt(byteData(111)).ToString
                                    .strExt4InputStatusOrOutputStatus2(2) = CInt(byteData(112)).ToString
                                    .strExt4InputStatusOrOutputStatus2(3) = CInt(byteData(113)).ToString
                                    .strExt4InputStatusOrOutputStatus2(4) = CInt(byteData(114)).ToString
                                    .strExt4InputStatusOrOutputStatus2(5) = CInt(byteData(115)).ToString
                                    .strExt4InputStatusOrOutputStatus2(6) = CInt(byteData(116)).ToString
                                    .strExt4InputStatusOrOutputStatus2(7) = CInt(byteData(117)).ToString
                                    .strExt4InputStatusOrOutputStatus2(8) = CInt(byteData(118)).ToString
                                    .strExt4InputStatusOrOutputStatus2(9) = CInt(byteData(119)).ToString
                                    .strExt4InputStatusOrOutputStatus2(10) = CInt(byteData(120)).ToString
                                    .strExt4InputStatusOrOutputStatus2(11) = CInt(byteData(121)).ToString
                                    .strExt4InputStatusOrOutputStatus2(12) = CInt(byteData(122)).ToString
                                    .strExt4InputStatusOrOutputStatus2(13) = CInt(byteData(123)).ToString
                                    .strExt4InputStatusOrOutputStatus2(14) = CInt(byteData(124)).ToString
                                    .strExt4InputStatusOrOutputStatus2(15) = CInt(byteData(125)).ToString

                                    .strExt2InputStatus2(0) = CInt(byteData(126)).ToString
                                    .strExt2InputStatus2(1) = CInt(byteData(127)).ToString
                                    .strExt2InputStatus2(2) = CInt(byteData(128)).ToString
                                    .strExt2InputStatus2(3) = CInt(byteData(129)).ToString


                                    'EXT3
                                    .strExtType3(0) = CInt(byteData(130)).ToString
                                    ' Board 3 spans bytes 130 to 151.
                                    .strExtIndex3(0) = CInt(byteData(131)).ToString

                                    .strExt4InputStatusOrOutputStatus3(0) = CInt(byteData(132)).ToString
                                    .strExt4InputStatusOrOutputStatus3(1) = CInt(byteData(133)).ToString
                                    .strExt4InputStatusOrOutputStatus3(2) = CInt(byteData(134)).ToString
                                    .strExt4InputStatusOrOutputStatus3(3) = CInt(byteData(135)).ToString
                                    .strExt4InputStatusOrOutputStatus3(4) = CInt(byteData(136)).ToString
                                    .strExt4InputStatusOrOutputStatus3(5) = CInt(byteData(137)).ToString
                                    .strExt4InputStatusOrOutputStatus3(6) = CInt(byteData(138)).ToString
                                    .strExt4InputStatusOrOutputStatus3(7) = CInt(byteData(139)).ToString
                                    .strExt4InputStatusOrOutputStatus3(8) = CInt(byteData(140)).ToString
                                    .strExt4InputStatusOrOutputStatus3(9) = CInt(byteData(141)).ToString
                                    .strExt4InputStatusOrOutputStatus3(10) = CInt(byteData(142)).ToString
                                    .strExt4InputStatusOrOutputStatus3(11) = CInt(byteData(143)).ToString
                                    .strExt4InputStatusOrOutputStatus3(12) = CInt(byteData(144)).ToString
                                    .strExt4InputStatusOrOutputStatus3(13) = CInt(byteData(145)).ToString
                                    .strExt4InputStatusOrOutputStatus3(14) = CInt(byteData(146)).ToString
                                    .strExt4InputStatusOrOutputStatus3(15) = CInt(byteData(147)).ToString

                                    .strExt2InputStatus3(0) = CInt(byteData(148)).ToString
                                    .strExt2InputStatus3(1) = CInt(byteData(149)).ToString
                                    .strExt2InputStatus3(2) = CInt(byteData(150)).ToString
                                    .strExt2InputStatus3(3) = CInt(byteData(151)).ToString


                                    'EXT4
                                    .strExtType4(0) = CInt(byteData(152)).ToString
                                    ' Board 4 spans bytes 152 to 173.
                                    .strExtIndex4(0) = CInt(byteData(153)).ToString

                                    .strExt4InputStatusOrOutputStatus4(0) = CInt(byteData(154)).ToString
                                    .strExt4InputStatusOrOutputStatus4(1) = CInt(byteData(155)).ToString
                                    .strExt4InputStatusOrOutputStatus4(2) = CInt(byteData(156)).ToString
                                    .strExt4InputStatusOrOutputStatus4(3) = CInt(byteData(157)).ToString
                                    .strExt4InputStatusOrOutputStatus4(4) = CInt(byteData(158)).ToString
                                    .strExt4InputStatusOrOutputStatus4(5) = CInt(byteData(159)).ToString
                                    .strExt4InputStatusOrOutputStatus4(6) = CInt(byteData(160)).ToString
                                    .strExt4InputStatusOrOutputStatus4(7) = CInt(byteData(161)).ToString
                                    .strExt4InputStatusOrOutputStatus4(8) = CInt(byteData(162)).ToString
                                    .strExt4InputStatusOrOutputStatus4(9) = CInt(byteData(163)).ToString
                                    .strExt4InputStatusOrOutputStatus4(10) = CInt(byteData(164)).ToString
                                    .strExt4InputStatusOrOutputStatus4(11) = CInt(byteData(165)).ToString
                                    .strExt4InputStatusOrOutputStatus4(12) = CInt(byteData(166)).ToString
                                    .strExt4InputStatusOrOutputStatus4(13) = CInt(byteData(167)).ToString
                                    .strExt4InputStatusOrOutputStatus4(14) = CInt(byteData(168)).ToString
                                    .strExt4InputStatusOrOutputStatus4(15) = CInt(byteData(169)).ToString

                                    .strExt2InputStatus4(0) = CInt(byteData(170)).ToString
                                    .strExt2InputStatus4(1) = CInt(byteData(171)).ToString
                                    .strExt2InputStatus4(2) = CInt(byteData(172)).ToString
                                    .strExt2InputStatus4(3) = CInt(byteData(173)).ToString

                                Else

                                    'EXT1
                                    .strExtType1(0) = "0"
                                    ' The same fixed defaults as the event branches follow for
                                    ' boards 1 to 4.
                                    .strExtIndex1(0) = "0"

                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus1(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus1(i) = "0"
                                    Next

                                    'EXT2
                                    .strExtType2(0) = "0"
                                    ' Board 2's fixed index is "1".
                                    .strExtIndex2(0) = "1"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus2(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus2(i) = "0"
                                    Next

                                    'EXT3
                                    .strExtType3(0) = "1"
                                    ' Board 3's fixed type is "1" with index "0".
                                    .strExtIndex3(0) = "0"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus3(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus3(i) = "0"
                                    Next

                                    'EXT4
                                    .strExtType4(0) = "1"
                                    ' Board 4's fixed type and index are both "1".
                                    .strExtIndex4(0) = "1"
                                    For i As Integer = 0 To 15
                                        .strExt4InputStatusOrOutputStatus4(i) = "0"
                                    Next

                                    For i As Integer = 0 To 3
                                        .strExt2InputStatus4(i) = "0"
                                    Next

                                End If

                                ' The record has the same 32 slots as the event records, so the
                                ' receiver gets one array shape for every type.
                                Dim ArrValue(31) As String

                                ' Slot 0 is always "4" here, which tells a status report apart
                                ' from the three event records.
                                ArrValue(0) = .strEventType

                                ' Slots 1 to 11, including the timestamp slot, are all empty; only
                                ' the event type and slots 12 to 31 carry data.
                                ArrValue(1) = ""
                                ' Event records hold the timestamp in slot 2. Here it is an empty
                                ' string, since no date or time bytes were read.
                                ArrValue(2) = ""
                                ArrValue(3) = ""
                                ArrValue(4) = ""
                                ArrValue(5) = ""
                                ArrValue(6) = ""
                                ArrValue(7) = ""
                                ArrValue(8) = ""
                                ArrValue(9) = ""

                                ArrValue(10) = ""
                                ArrValue(11) = ""
                                ' Slot 12 joins the eight controller status strings.
                                ArrValue(12) = .str4Status(0) & _
                                                .str4Status(1) & _
                                                .str4Status(2) & _
                                                .str4Status(3) & _
                                                .str4Status(4) & _
                                                .str4Status(5) & _
                                                .str4Status(6) & _
                                                .str4Status(7)

                                ' Slot 13 joins bytes 70 to 73.
                                ArrValue(13) = .str2Status(0) & _
                                                 .str2Status(1) & _
                                                 .str2Status(2) & _
                                                 .str2Status(3)

                                ' Slot 14 joins the eight relay strings.
                                ArrValue(14) = .strRelayStatus(0) & _
                                                .strRelayStatus(1) & _
                                                .strRelayStatus(2) & _
                                                .strRelayStatus(3) & _
                                                .strRelayStatus(4) & _
                                                .strRelayStatus(5) & _
                                                .strRelayStatus(6) & _
                                                .strRelayStatus(7)

                                ' Slot 15 joins the four arming strings.
                                ArrValue(15) = .strArmStatus(0) & _
                                                .strArmStatus(1) & _
                                                .strArmStatus(2) & _
                                                .strArmStatus(3)
                                'EXT1
                                ArrValue(16) = .strExtType1(0)
                                ' Slot 17 is board 1's index.
                                ArrValue(17) = .strExtIndex1(0)
                                ' Slot 18 joins board 1's sixteen status strings.
                                ArrValue(18) = .strExt4InputStatusOrOutputStatus1(0) & _
                                                .strExt4InputStatusOrOutputStatus1(1) & _
                                                .strExt4InputStatusOrOutputStatus1(2) & _
                                                .strExt4InputStatusOrOutputStatus1(3) & _
                                                .strExt4InputStatusOrOutputStatus1(4) & _
                                                .strExt4InputStatusOrOutputStatus1(5) & _
                                                .strExt4InputStatusOrOutputStatus1(6) & _
                                                .strExt4InputStatusOrOutputStatus1(7) & _
                                                .strExt4InputStatusOrOutputStatus1(8) & _
                                                .strExt4InputStatusOrOutputStatus1(9) & _
                                                .strExt4InputStatusOrOutputStatus1(10) & _
                                                .strExt4InputStatusOrOutputStatus1(11) & _
                                                .strExt4InputStatusOrOutputStatus1(12) & _
                                                .strExt4InputStatusOrOutputStatus1(13) & _
                                                .strExt4InputStatusOrOutputStatus1(14) & _
                                                .strExt4InputStatusOrOutputStatus1(15)

                                ' Slot 19 joins board 1's four input strings.
                                ArrValue(19) = .strExt2InputStatus1(0) & _
                                                .strExt2InputStatus1(1) & _
                                                .strExt2InputStatus1(2) & _
                                                .strExt2InputStatus1(3)

                                'EXT2
                                ArrValue(20) = .strExtType2(0)
                                ' Slot 21 is board 2's index.
                                ArrValue(21) = .strExtIndex2(0)
                                ' Slot 22 joins board 2's sixteen status strings.
                                ArrValue(22) = .strExt4InputStatusOrOutputStatus2(0) & _
                                                .strExt4InputStatusOrOutputStatus2(1) & _
                                                .strExt4InputStatusOrOutputStatus2(2) & _
                                                .strExt4InputStatusOrOutputStatus2(3) & _
                                                .strExt4InputStatusOrOutputStatus2(4) & _
                                                .strExt4InputStatusOrOutputStatus2(5) & _
                                                .strExt4InputStatusOrOutputStatus2(6) & _
                                                .strExt4InputStatusOrOutputStatus2(7) & _
                                                .strExt4InputStatusOrOutputStatus2(8) & _
                                                .strExt4InputStatusOrOutputStatus2(9) & _
                                                .strExt4InputStatusOrOutputStatus2(10) & _
                                                .strExt4InputStatusOrOutputStatus2(11) & _
                                                .strExt4InputStatusOrOutputStatus2(12) & _
                                                .strExt4InputStatusOrOutputStatus2(13) & _
                                                .strExt4InputStatusOrOutputStatus2(14) & _
                                                .strExt4InputStatusOrOutputStatus2(15)

                                ' Slot 23 joins board 2's four input strings.
                                ArrValue(23) = .strExt2InputStatus2(0) & _
                                                .strExt2InputStatus2(1) & _
                                                .strExt2InputStatus2(2) & _
                                                .strExt2InputStatus2(3)

                                'EXT3
                                ArrValue(24) = .strExtType3(0)
                                ' Slot 25 is board 3's index.
                                ArrValue(25) = .strExtIndex3(0)
                                ' Slot 26 joins board 3's sixteen status strings.
                                ArrValue(26) = .strExt4InputStatusOrOutputStatus3(0) & _
                                                .strExt4InputStatusOrOutputStatus3(1) & _
                                                .strExt4InputStatusOrOutputStatus3(2) & _
                                                .strExt4InputStatusOrOutputStatus3(3) & _
                                                .strExt4InputStatusOrOutputStatus3(4) & _
                                                .strExt4InputStatusOrOutputStatus3(5) & _
                                                .strExt4InputStatusOrOutputStatus3(6) & _
                                                .strExt4InputStatusOrOutputStatus3(7) & _
                                                .strExt4InputStatusOrOutputStatus3(8) & _
                                                .strExt4InputStatusOrOutputStatus3(9) & _
                                                .strExt4InputStatusOrOutputStatus3(10) & _
                                                .strExt4InputStatusOrOutputStatus3(11) & _
                                                .strExt4InputStatusOrOutputStatus3(12) & _
                                                .strExt4InputStatusOrOutputStatus3(13) & _
                                                .strExt4InputStatusOrOutputStatus3(14) & _
                                                .strExt4InputStatusOrOutputStatus3(15)

                                ' Slot 27 joins board 3's four input strings.
                                ArrValue(27) = .strExt2InputStatus3(0) & _
                                                .strExt2InputStatus3(1) & _
                                                .strExt2InputStatus3(2) & _
                                                .strExt2InputStatus3(3)

                                'EXT4
                                ArrValue(28) = .strExtType4(0)
                                ' Slot 29 is board 4's index.
                                ArrValue(29) = .strExtIndex4(0)
                                ' Slot 30 joins board 4's sixteen status strings.
                                ArrValue(30) = .strExt4InputStatusOrOutputStatus4(0) & _
                                                .strExt4InputStatusOrOutputStatus4(1) & _
                                                .strExt4InputStatusOrOutputStatus4(2) & _
                                                .strExt4InputStatusOrOutputStatus4(3) & _
                                                .strExt4InputStatusOrOutputStatus4(4) & _
                                                .strExt4InputStatusOrOutputStatus4(5) & _
                                                .strExt4InputStatusOrOutputStatus4(6) & _
                                                .strExt4InputStatusOrOutputStatus4(7) & _
                                                .strExt4InputStatusOrOutputStatus4(8) & _
                                                .strExt4InputStatusOrOutputStatus4(9) & _
                                                .strExt4InputStatusOrOutputStatus4(10) & _
                                                .strExt4InputStatusOrOutputStatus4(11) & _
                                                .strExt4InputStatusOrOutputStatus4(12) & _
                                                .strExt4InputStatusOrOutputStatus4(13) & _
                                                .strExt4InputStatusOrOutputStatus4(14) & _
                                                .strExt4InputStatusOrOutputStatus4(15)

                                ' Slot 31 completes the status record.
                                ArrValue(31) = .strExt2InputStatus4(0) & _
                                                    .strExt2InputStatus4(1) & _
                                                    .strExt2InputStatus4(2) & _
                                                    .strExt2InputStatus4(3)

                                ' Status reports are stored every time one arrives, with no filter
                                ' on any byte.
                                CyteTecModuleForm.InsertTrancationData(ArrValue)

                            End With

                    End Select
                ' EVC1 is the reply to a command. Only a packet whose header size is exactly 31 is
                ' examined; any other size is ignored without logging.
                Case "EVC1"
                    ' This 31-byte test is separate from the 173-byte test used for EVC0. An EVC1
                    ' packet of any other size, 173 included, is dropped.
                    If mPacketHeader.ushortTotalPacketSize = 31 Then
                        ' A fresh reply object is made per packet, and the two name bytes go into
                        ' indices 0 and 1 of its array.
                        Dim mPacketError As New PacketErrorReceive
                        ' The two error-name characters are reversed on the wire like the other
                        ' text fields: byte 31 becomes the first character and byte 30 the second.
                        ' Reading byte 31 needs an array of at least 32 bytes; a shorter one
                        ' throws and is logged by the Catch.
                        mPacketError.byteErrorName(0) = byteData(31)
                        ' Byte 30 becomes the second character of the error name.
                        mPacketError.byteErrorName(1) = byteData(30)
                        ' The error code is the 16-bit value at bytes 28 and 29, low byte first,
                        ' read as signed.
                        mPacketError.ushortErrorCode = BitConverter.ToInt16(byteData, 28)
                        ' Each byte becomes one character, so the error name is always exactly two
                        ' characters long.
                        Dim strErrorName As String = Chr(mPacketError.byteErrorName(0)) & Chr(mPacketError.byteErrorName(1))
                        ' The code is converted to its decimal string here, without padding.
                        Dim strErrorCode As String = mPacketError.ushortErrorCode
                        ' Pads the code to four digits: 7 becomes "0007", 42 becomes "0042" and
                        ' 123 becomes "0123". A code of 10000 or more has five digits and is left
                        ' as it is. A four-digit code passes through unchanged.
                        If strErrorCode.Length = 4 Then
                            strErrorCode = strErrorCode
                        ElseIf strErrorCode.Length = 3 Then
                            ' A three-digit code gets one leading zero.
                            strErrorCode = "0" & strErrorCode
                        ElseIf strErrorCode.Length = 2 Then
                            ' A two-digit code gets two leading zeros.
                            strErrorCode = "00" & strErrorCode
                        ElseIf strErrorCode.Length = 1 Then
                            ' A one-digit code gets three leading zeros, so a code of 0 becomes
                            ' "0000".
                            strErrorCode = "000" & strErrorCode
                        End If
                        ' An error name of "OK" is not logged. Any other pair of characters is
                        ' logged together with the padded code; for example, name "ER" with code
                        ' 12 gives "ER0012".
                        If strErrorName <> "OK" Then
                            ' The log key is made of the work ID, device ID, IP and port held by
                            ' modAsyncClientSocket at the moment of parsing.
                            SaveCommLog(modAsyncClientSocket.gSystemWorkID & "-" & modAsyncClientSocket.gDeviceID & " " & modAsyncClientSocket.gIP & ":" & modAsyncClientSocket.gPort, "EVC1 command error : " & strErrorName & strErrorCode)
                        End If
                    End If

                ' Commands other than EVC0 and EVC1 are ignored and not logged.
                Case Else

            End Select


        Catch ex As Exception
            ' Any exception from the body reads, the conversions or the insert call is logged with
            ' its full text and then swallowed, so the caller never sees a failure. Each branch
            ' builds the whole record before inserting it, so a read that fails part-way stores
            ' nothing for that packet.
            SaveCommLog(modAsyncClientSocket.gSystemWorkID & "-" & modAsyncClientSocket.gDeviceID & " " & modAsyncClientSocket.gIP & ":" & modAsyncClientSocket.gPort, ex.ToString)
        End Try


    End Sub


End Module
