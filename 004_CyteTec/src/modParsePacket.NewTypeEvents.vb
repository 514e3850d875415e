' Decodes one controller packet, held as a byte array, by reading fixed offsets. Header fields are
' read first, and the four-character command, which is stored reversed on the wire, selects either
' an EVC0 event or an EVC1 reply. For EVC0, byte 31 picks a modPacketClass packet type (card,
' input, system event or system status). Its fields are filled mostly with each byte's decimal
' text, flattened into a 32-slot string row with one shared slot layout, and passed to
' CyteTecModuleForm.InsertTrancationData. For EVC1 with a size field of 31, a two-character result
' and a four-digit code are logged through modCommLog.SaveCommLog unless the result is OK.
Option Strict Off
Option Explicit On

Imports CyteTecon.modCommFunction

Partial Module modParsePacket


    ''' <summary>
    ''' EVC0 Command Parsing packet for EventType,InputType,OutputType
    ''' </summary>
    Public Sub ParsingPacketForNewType(ByVal byteData As Byte())
        ' The header is decoded before the Try block starts. If the array is shorter than 28
        ' bytes, or is Nothing, one of these reads throws straight to the caller instead of
        ' reaching the logging handler at the end of the method. The highest header offset read is
        ' 27, the second byte of the total data count.
        Dim EvC0PacketHeader As New modPacketClass.PacketHeader

        ' Bytes 1 and 2 form the total packet size in the host's byte order, so on a little-endian
        ' machine 0x1F, 0x00 reads as 31. Byte 0 is never read anywhere in this method. The EVC1
        ' branch below compares this value with 31 before it decodes anything.
        EvC0PacketHeader.ushortTotalPacketSize = BitConverter.ToUInt16(byteData, 1)
        ' Bytes 3 and 4 give the data size, read the same way. It is stored on the header object
        ' next to the packet size, and none of the branches below tests it.
        EvC0PacketHeader.ushortTotalDataSize = BitConverter.ToUInt16(byteData, 3)
        ' Byte 5 is kept as a raw byte, not turned into text like most later fields.
        EvC0PacketHeader.byteControllerID = byteData(5)

        ' The four device-type characters are stored in reverse wire order: byte 9 goes into
        ' element 0 and byte 6 into element 3. A device sending the codes for D, C, B, A in bytes
        ' 6 to 9 therefore produces "ABCD" here. Each Chr call treats the byte as a character
        ' code, with no text decoding.
        EvC0PacketHeader.chrSetDeviceType = New Char(3) {}
        EvC0PacketHeader.chrSetDeviceType(0) = Chr(byteData(9))
        EvC0PacketHeader.chrSetDeviceType(1) = Chr(byteData(8))
        EvC0PacketHeader.chrSetDeviceType(2) = Chr(byteData(7))
        EvC0PacketHeader.chrSetDeviceType(3) = Chr(byteData(6))
        '버전파싱 "2.6.0" 이런형태
        EvC0PacketHeader.ushortDeviceVersion = BitConverter.ToUInt16(byteData, 10)
        ' Unlike the character fields around them, the six MAC bytes 12 to 17 are copied in wire
        ' order, with element 0 taken from byte 12. The array is indexed without being created
        ' here, so PacketHeader must already provide it with at least six elements.
        EvC0PacketHeader.byteMACAdd(0) = byteData(12)
        EvC0PacketHeader.byteMACAdd(1) = byteData(13)
        EvC0PacketHeader.byteMACAdd(2) = byteData(14)
        EvC0PacketHeader.byteMACAdd(3) = byteData(15)
        EvC0PacketHeader.byteMACAdd(4) = byteData(16)
        EvC0PacketHeader.byteMACAdd(5) = byteData(17)


        ' The send/receive type is two characters taken in reverse, byte 19 first and then byte
        ' 18. This follows the same reversal rule as the device type and the command.
        EvC0PacketHeader.chrSendReceiveType = New Char(1) {}
        EvC0PacketHeader.chrSendReceiveType(0) = Chr(byteData(19))
        EvC0PacketHeader.chrSendReceiveType(1) = Chr(byteData(18))

        ' The command is read backwards from byte 23 down to byte 20. A device that sends '0',
        ' 'C', 'V', 'E' in bytes 20 to 23 yields "EVC0" here. The dispatch below only matches if
        ' this reversal is kept.
        EvC0PacketHeader.chrCommand = New Char(3) {}
        EvC0PacketHeader.chrCommand(0) = Chr(byteData(23))
        EvC0PacketHeader.chrCommand(1) = Chr(byteData(22))
        EvC0PacketHeader.chrCommand(2) = Chr(byteData(21))
        EvC0PacketHeader.chrCommand(3) = Chr(byteData(20))


        ' Bytes 24 to 25 and 26 to 27 are read as signed 16-bit values and assigned into unsigned
        ' header fields. Option Strict Off is what lets this narrowing assignment compile without
        ' an explicit conversion.
        EvC0PacketHeader.ushortSingleDataSize = System.BitConverter.ToInt16(byteData, 24)
        EvC0PacketHeader.ushortTotalDataCount = System.BitConverter.ToInt16(byteData, 26)


        ' Holds the decimal text of byte 31, which selects the EVC0 sub-branch further down.
        Dim terminalCommand As String

        ' Joins the four characters into one string. Under Option Strict Off, + on Char operands
        ' concatenates, so the result is exactly four characters long, whatever byte values they
        ' came from.
        Dim EVC0CommandStr As String = EvC0PacketHeader.chrCommand(0) + EvC0PacketHeader.chrCommand(1) _
        + EvC0PacketHeader.chrCommand(2) + EvC0PacketHeader.chrCommand(3)


        ' Everything from the command dispatch down is covered by the Catch at the end, including
        ' the call that stores a row. A packet that is too short for its branch, or a failing
        ' insert, is logged there and the method then returns normally to its caller.
        Try
            ' Only the command names "EVC0" and "EVC1" lead to any work. Any other name reaches
            ' the empty Case Else, and the packet is dropped without a log entry.
            Select Case EVC0CommandStr
                Case "EVC0"

                    ' Byte 31 is wrapped in a Decimal and converted implicitly to text, so 0
                    ' becomes "0" and 12 becomes "12". The sub-branch is then chosen by comparing
                    ' strings, and a byte value outside 0 to 4 matches no case, so nothing is
                    ' stored for that packet.
                    terminalCommand = New Decimal(byteData(31))
                    ' Branches "0", "1", "3" and "4" each build their own packet object and fill
                    ' it from fixed offsets. Each then flattens it into a 32-element row and
                    ' passes the row to InsertTrancationData; in branch "3" that call depends on a
                    ' status test. All four read bytes 28 to 31 and the shared block from byte 62
                    ' to byte 185.
                    Select Case terminalCommand
                        Case "0"

                            '카드인증이벤트 파싱부분 (모델별로 다를수있으니 모델체크후 처리)

                            Dim EvC0Packet As New modPacketClass.PacketCardEventReceive

                            ' Card events use the widest layout of the branches. It holds the
                            ' header area and timestamp, then bytes 41 to 61 for card number,
                            ' password, access details and a count, and then the shared status and
                            ' extension blocks, which end at byte 185.
                            With EvC0Packet
                                ' The data type is two characters read in reverse, byte 29 first
                                ' and then byte 28, matching the header's reversal rule for
                                ' character fields.
                                .strDataType = Chr(byteData(29)) + Chr(byteData(28))
                                ' From here on, each single-byte field is stored as the byte's
                                ' decimal text. For example, 7 gives "7" and 200 gives "200", not
                                ' a fixed-width or hex string. Later padding and concatenation
                                ' work on these texts.
                                .strAliveFlag = New Decimal(byteData(30))
                                ' Byte 31 already chose this branch, so the event type text stored
                                ' here is always "0". Slot 0 of the row built below therefore
                                ' carries "0" for every card event.
                                .strEventType = New Decimal(byteData(31))
                                ' Byte 32 holds the event status. For card events it is copied
                                ' into slot 1 without any test, unlike the system event branch,
                                ' which filters on this same byte.
                                .strEventStatus = New Decimal(byteData(32))

                                '20121108 EVC0 이벤트 변경
                                .strEventDay = New Decimal(byteData(33))
                                ' The date arrives as day (byte 33), then month (byte 34), then a
                                ' two-byte year at 35 and 36. The row built later reorders these
                                ' into year, month, day.
                                .strEventMonths = New Decimal(byteData(34))
                                ' The year is read as a signed 16-bit value in host byte order, so
                                ' on a little-endian machine the bytes 0xDD, 0x07 give 2013. It is
                                ' kept in an unsigned field and later written out with no padding.
                                .ushortEventYear = BitConverter.ToInt16(byteData, 35)
                                ' After one reserved byte at 37, the time bytes come in reverse:
                                ' seconds at 38, minutes at 39, hours at 40. The timestamp in slot
                                ' 2 puts them back as hours, minutes, seconds.
                                .strEventTimeReserved = New Decimal(byteData(37))
                                .strEventTimeSecond = New Decimal(byteData(38))
                                .strEventTimeMinutes = New Decimal(byteData(39))
                                .strEventTimeHour = New Decimal(byteData(40))
                                '20121108 END

                                .strCardNo = (IIf(Hex(byteData(41)).Length = 1, "0" + Hex(byteData(41)), Hex(byteData(41))) _
                                                        + IIf(Hex(byteData(42)).Length = 1, "0" + Hex(byteData(42)), Hex(byteData(42))) _
                                                        + IIf(Hex(byteData(43)).Length = 1, "0" + Hex(byteData(43)), Hex(byteData(43))) _
                                                        + IIf(Hex(byteData(44)).Length = 1, "0" + Hex(byteData(44)), Hex(byteData(44))) _
                                                        + IIf(Hex(byteData(45)).Length = 1, "0" + Hex(byteData(45)), Hex(byteData(45))) _
                                                        + IIf(Hex(byteData(46)).Length = 1, "0" + Hex(byteData(46)), Hex(byteData(46))) _
                                                        + IIf(Hex(byteData(47)).Length = 1, "0" + Hex(byteData(47)), Hex(byteData(47))) _
                                                        + IIf(Hex(byteData(48)).Length = 1, "0" + Hex(byteData(48)), Hex(byteData(48))) _
                                                        + IIf(Hex(byteData(49)).Length = 1, "0" + Hex(byteData(49)), Hex(byteData(49))) _
                                                        + IIf(Hex(byteData(50)).Length = 1, "0" + Hex(byteData(50)), Hex(byteData(50))))

                                ' Just above, the ten bytes 41 to 50 became twenty uppercase hex
                                ' digits. Each byte is padded to two digits because Hex drops a
                                ' leading zero: 0x0A gives "A", which becomes "0A". This call then
                                ' removes every "F" wherever it sits. Bytes 12 34 5F FF … give
                                ' "12345FFF…" and end as "12345". Removal is not limited to
                                ' trailing fill, so a byte 0xF1 also ends as "1".
                                .strCardNo = Replace(.strCardNo, "F", "")


                                ' Bytes 51 to 54 are rendered the same way, as eight hex digits
                                ' with two digits per byte, to form the password text.
                                .strPassword = (IIf(Hex(byteData(51)).Length = 1, "0" + Hex(byteData(51)), Hex(byteData(51))) _
                                                         + IIf(Hex(byteData(52)).Length = 1, "0" + Hex(byteData(52)), Hex(byteData(52))) _
                                                         + IIf(Hex(byteData(53)).Length = 1, "0" + Hex(byteData(53)), Hex(byteData(53))) _
                                                         + IIf(Hex(byteData(54)).Length = 1, "0" + Hex(byteData(54)), Hex(byteData(54))))

                                ' As with the card number, every "F" is removed. So 0x12, 0x34,
                                ' 0xFF, 0xFF gives "1234FFFF" and then "1234", and a password made
                                ' only of 0xFF bytes ends as an empty string.
                                .strPassword = Replace(.strPassword, "F", "")

                                ' Bytes 55, 56 and 57 hold the ID type, access mode and reader
                                ' number. Each is stored as decimal text and copied unchanged into
                                ' slots 5, 6 and 7.
                                .strIDType = New Decimal(byteData(55))
                                .strAccessMode = New Decimal(byteData(56))
                                .strAccessReader = New Decimal(byteData(57))
                                ' Bytes 58 to 61 form a 32-bit unsigned count in host byte order,
                                ' so 0x01, 0x00, 0x00, 0x00 reads as 1 on a little-endian host.
                                ' This is the last card-specific field; the shared blocks begin at
                                ' byte 62.
                                .uintCountValue = BitConverter.ToUInt32(byteData, 58)

                                ' From byte 62 on, the layout is the same in every EVC0 branch
                                ' that reads it. There are 16 bytes here (62 to 77), then 4 (78 to
                                ' 81), 8 relay bytes (82 to 89) and 8 arm bytes (90 to 97). These
                                ' arrays are indexed without being created here, so the packet
                                ' class must supply them with at least these sizes.
                                .str4StatusD8X(0) = New Decimal(byteData(62))
                                .str4StatusD8X(1) = New Decimal(byteData(63))
                                .str4StatusD8X(2) = New Decimal(byteData(64))
                                .str4StatusD8X(3) = New Decimal(byteData(65))
                                .str4StatusD8X(4) = New Decimal(byteData(66))
                                .str4StatusD8X(5) = New Decimal(byteData(67))
                                .str4StatusD8X(6) = New Decimal(byteData(68))
                                .str4StatusD8X(7) = New Decimal(byteData(69))
                                .str4StatusD8X(8) = New Decimal(byteData(70))
                                .str4StatusD8X(9) = New Decimal(byteData(71))
                                .str4StatusD8X(10) = New Decimal(byteData(72))
                                .str4StatusD8X(11) = New Decimal(byteData(73))
                                .str4StatusD8X(12) = New Decimal(byteData(74))
                                .str4StatusD8X(13) = New Decimal(byteData(75))
                                .str4StatusD8X(14) = New Decimal(byteData(76))
                                .str4StatusD8X(15) = New Decimal(byteData(77))

                                ' The next four bytes, 78 to 81, follow directly after the sixteen
                                ' above. The row joins them, in index order, into slot 13.
                                .str2StatusD8X(0) = New Decimal(byteData(78))
                                .str2StatusD8X(1) = New Decimal(byteData(79))
                                .str2StatusD8X(2) = New Decimal(byteData(80))
                                .str2StatusD8X(3) = New Decimal(byteData(81))


                                ' Relay status occupies bytes 82 to 89, one array element per
                                ' byte. Slot 14 later joins them in index order, starting from
                                ' byte 82.
                                .strRelayStatusD8X(0) = New Decimal(byteData(82))
                                .strRelayStatusD8X(1) = New Decimal(byteData(83))
                                .strRelayStatusD8X(2) = New Decimal(byteData(84))
                                .strRelayStatusD8X(3) = New Decimal(byteData(85))
                                .strRelayStatusD8X(4) = New Decimal(byteData(86))
                                .strRelayStatusD8X(5) = New Decimal(byteData(87))
                                .strRelayStatusD8X(6) = New Decimal(byteData(88))
                                .strRelayStatusD8X(7) = New Decimal(byteData(89))


                                ' Arm status occupies bytes 90 to 97 and is the last block before
                                ' the extension blocks. Slot 15 later joins its eight texts.
                                .strArmStatusD8X(0) = New Decimal(byteData(90))
                                .strArmStatusD8X(1) = New Decimal(byteData(91))
                                .strArmStatusD8X(2) = New Decimal(byteData(92))
                                .strArmStatusD8X(3) = New Decimal(byteData(93))
                                .strArmStatusD8X(4) = New Decimal(byteData(94))
                                .strArmStatusD8X(5) = New Decimal(byteData(95))
                                .strArmStatusD8X(6) = New Decimal(byteData(96))
                                .strArmStatusD8X(7) = New Decimal(byteData(97))

                                '1번째 Ext타입 
                                .strExtType1(0) = New Decimal(byteData(98))
                                ' Each extension block is 22 bytes long: type, index, sixteen
                                ' status bytes and four input bytes. Block n starts at byte 98 +
                                ' 22 × (n − 1), so the first block spans bytes 98 to 119. Only
                                ' element 0 of each type and index array is filled.
                                .strExtIndex1(0) = New Decimal(byteData(99))
                                'EXTTYPE1에 슬롯번호

                                '1번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus1(0) = New Decimal(byteData(100))
                                ' The sixteen status bytes of the first extension block are 100 to
                                ' 115, stored in order at indices 0 to 15. Slot 18 later joins
                                ' them with no separator.
                                .strExt4InputStatusOrOutputStatus1(1) = New Decimal(byteData(101))
                                .strExt4InputStatusOrOutputStatus1(2) = New Decimal(byteData(102))
                                .strExt4InputStatusOrOutputStatus1(3) = New Decimal(byteData(103))
                                .strExt4InputStatusOrOutputStatus1(4) = New Decimal(byteData(104))
                                .strExt4InputStatusOrOutputStatus1(5) = New Decimal(byteData(105))
                                .strExt4InputStatusOrOutputStatus1(6) = New Decimal(byteData(106))
                                .strExt4InputStatusOrOutputStatus1(7) = New Decimal(byteData(107))

                                .strExt4InputStatusOrOutputStatus1(8) = New Decimal(byteData(108))
                                .strExt4InputStatusOrOutputStatus1(9) = New Decimal(byteData(109))
                                .strExt4InputStatusOrOutputStatus1(10) = New Decimal(byteData(110))
                                .strExt4InputStatusOrOutputStatus1(11) = New Decimal(byteData(111))
                                .strExt4InputStatusOrOutputStatus1(12) = New Decimal(byteData(112))
                                .strExt4InputStatusOrOutputStatus1(13) = New Decimal(byteData(113))
                                .strExt4InputStatusOrOutputStatus1(14) = New Decimal(byteData(114))
                                .strExt4InputStatusOrOutputStatus1(15) = New Decimal(byteData(115))


                                '1번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus1(0) = New Decimal(byteData(116))
                                ' The four input bytes 116 to 119 close the first block, and the
                                ' next block begins right after them at byte 120.
                                .strExt2InputStatus1(1) = New Decimal(byteData(117))
                                .strExt2InputStatus1(2) = New Decimal(byteData(118))
                                .strExt2InputStatus1(3) = New Decimal(byteData(119))

                                '2번째 Ext타입 
                                .strExtType2(0) = New Decimal(byteData(120))
                                ' The second block starts at 98 + 22 = 120 with its type. Its
                                ' index is at 121, its status bytes are 122 to 137 and its inputs
                                ' are 138 to 141.
                                .strExtIndex2(0) = New Decimal(byteData(121))
                                'EXTTYPE2에 슬롯번호

                                '2번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus2(0) = New Decimal(byteData(122))
                                ' This is the same sixteen-byte pattern shifted by 22 from the
                                ' first block: status index k comes from byte 122 + k, so index 15
                                ' reads byte 137.
                                .strExt4InputStatusOrOutputStatus2(1) = New Decimal(byteData(123))
                                .strExt4InputStatusOrOutputStatus2(2) = New Decimal(byteData(124))
                                .strExt4InputStatusOrOutputStatus2(3) = New Decimal(byteData(125))
                                .strExt4InputStatusOrOutputStatus2(4) = New Decimal(byteData(126))
                                .strExt4InputStatusOrOutputStatus2(5) = New Decimal(byteData(127))
                                .strExt4InputStatusOrOutputStatus2(6) = New Decimal(byteData(128))
                                .strExt4InputStatusOrOutputStatus2(7) = New Decimal(byteData(129))

                                .strExt4InputStatusOrOutputStatus2(8) = New Decimal(byteData(130))
                                .strExt4InputStatusOrOutputStatus2(9) = New Decimal(byteData(131))
                                .strExt4InputStatusOrOutputStatus2(10) = New Decimal(byteData(132))
                                .strExt4InputStatusOrOutputStatus2(11) = New Decimal(byteData(133))
                                .strExt4InputStatusOrOutputStatus2(12) = New Decimal(byteData(134))
                                .strExt4InputStatusOrOutputStatus2(13) = New Decimal(byteData(135))
                                .strExt4InputStatusOrOutputStatus2(14) = New Decimal(byteData(136))
                                .strExt4InputStatusOrOutputStatus2(15) = New Decimal(byteData(137))


                                '2번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus2(0) = New Decimal(byteData(138))
                                ' The second block's inputs are bytes 138 to 141, which is the
                                ' first block's 116 to 119 plus 22.
                                .strExt2InputStatus2(1) = New Decimal(byteData(139))
                                .strExt2InputStatus2(2) = New Decimal(byteData(140))
                                .strExt2InputStatus2(3) = New Decimal(byteData(141))

                                '3번째 Ext타입 
                                .strExtType3(0) = New Decimal(byteData(142))
                                ' The third block starts at 98 + 44 = 142. Its index is at 143,
                                ' its status bytes are 144 to 159 and its inputs are 160 to 163.
                                .strExtIndex3(0) = New Decimal(byteData(143))
                                'EXTTYPE3에 슬롯번호

                                '3번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus3(0) = New Decimal(byteData(144))
                                ' Status index k of the third block comes from byte 144 + k; for
                                ' example, index 15 reads byte 159.
                                .strExt4InputStatusOrOutputStatus3(1) = New Decimal(byteData(145))
                                .strExt4InputStatusOrOutputStatus3(2) = New Decimal(byteData(146))
                                .strExt4InputStatusOrOutputStatus3(3) = New Decimal(byteData(147))
                                .strExt4InputStatusOrOutputStatus3(4) = New Decimal(byteData(148))
                                .strExt4InputStatusOrOutputStatus3(5) = New Decimal(byteData(149))
                                .strExt4InputStatusOrOutputStatus3(6) = New Decimal(byteData(150))
                                .strExt4InputStatusOrOutputStatus3(7) = New Decimal(byteData(151))

                                .strExt4InputStatusOrOutputStatus3(8) = New Decimal(byteData(152))
                                .strExt4InputStatusOrOutputStatus3(9) = New Decimal(byteData(153))
                                .strExt4InputStatusOrOutputStatus3(10) = New Decimal(byteData(154))
                                .strExt4InputStatusOrOutputStatus3(11) = New Decimal(byteData(155))
                                .strExt4InputStatusOrOutputStatus3(12) = New Decimal(byteData(156))
                                .strExt4InputStatusOrOutputStatus3(13) = New Decimal(byteData(157))
                                .strExt4InputStatusOrOutputStatus3(14) = New Decimal(byteData(158))
                                .strExt4InputStatusOrOutputStatus3(15) = New Decimal(byteData(159))


                                '3번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus3(0) = New Decimal(byteData(160))
                                ' Bytes 160 to 163 finish the third block; the fourth block
                                ' follows at byte 164.
                                .strExt2InputStatus3(1) = New Decimal(byteData(161))
                                .strExt2InputStatus3(2) = New Decimal(byteData(162))
                                .strExt2InputStatus3(3) = New Decimal(byteData(163))


                                '4번째 Ext타입 
                                .strExtType4(0) = New Decimal(byteData(164))
                                ' The fourth block starts at 98 + 66 = 164. Its inputs end at byte
                                ' 185, the highest offset this branch reads, so the array needs at
                                ' least 186 elements. A shorter array throws here, and the Catch
                                ' logs the exception.
                                .strExtIndex4(0) = New Decimal(byteData(165))
                                'EXTTYPE4에 슬롯번호

                                '4번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus4(0) = New Decimal(byteData(166))
                                ' Status index k of the fourth block comes from byte 166 + k, so
                                ' index 15 reads byte 181.
                                .strExt4InputStatusOrOutputStatus4(1) = New Decimal(byteData(167))
                                .strExt4InputStatusOrOutputStatus4(2) = New Decimal(byteData(168))
                                .strExt4InputStatusOrOutputStatus4(3) = New Decimal(byteData(169))
                                .strExt4InputStatusOrOutputStatus4(4) = New Decimal(byteData(170))
                                .strExt4InputStatusOrOutputStatus4(5) = New Decimal(byteData(171))
                                .strExt4InputStatusOrOutputStatus4(6) = New Decimal(byteData(172))
                                .strExt4InputStatusOrOutputStatus4(7) = New Decimal(byteData(173))

                                .strExt4InputStatusOrOutputStatus4(8) = New Decimal(byteData(174))
                                .strExt4InputStatusOrOutputStatus4(9) = New Decimal(byteData(175))
                                .strExt4InputStatusOrOutputStatus4(10) = New Decimal(byteData(176))
                                .strExt4InputStatusOrOutputStatus4(11) = New Decimal(byteData(177))
                                .strExt4InputStatusOrOutputStatus4(12) = New Decimal(byteData(178))
                                .strExt4InputStatusOrOutputStatus4(13) = New Decimal(byteData(179))
                                .strExt4InputStatusOrOutputStatus4(14) = New Decimal(byteData(180))
                                .strExt4InputStatusOrOutputStatus4(15) = New Decimal(byteData(181))


                                '4번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus4(0) = New Decimal(byteData(182))
                                ' Bytes 182 to 185 are the final reads. If the packet ends
                                ' earlier, the first missing index throws, and no row is inserted
                                ' because the insert call comes only after every read.
                                .strExt2InputStatus4(1) = New Decimal(byteData(183))
                                .strExt2InputStatus4(2) = New Decimal(byteData(184))
                                .strExt2InputStatus4(3) = New Decimal(byteData(185))

                                'D8X D5X DX
                            End With

                            ' Declared with upper bound 31, the row has 32 slots, and their
                            ' meaning is shared by the branches. Slot 0 is the event type, 1 the
                            ' status, 2 the timestamp, 3 to 8 the card details, and 9 to 11 the
                            ' I/O or system fields. Slots 12 to 15 hold joined status strings, and
                            ' 16 to 31 hold four extension blocks of four slots each.
                            Dim TranData(31) As String

                            ' Slot 0 copies the event type text unchanged, so every card row
                            ' carries "0" here.
                            TranData(0) = EvC0Packet.strEventType 'Event
                            ' Slot 1 gets the status text. The following statement builds slot 2
                            ' as the year followed by month, day, hour, minute and second, each
                            ' padded to two characters when it is one character long.
                            TranData(1) = EvC0Packet.strEventStatus 'Status

                            '사건발생시간
                            TranData(2) = (EvC0Packet.ushortEventYear & IIf(EvC0Packet.strEventMonths.Length = 1, "0" & EvC0Packet.strEventMonths, EvC0Packet.strEventMonths) _
                                            & IIf(EvC0Packet.strEventDay.Length = 1, "0" & EvC0Packet.strEventDay, EvC0Packet.strEventDay) _
                                            & IIf(EvC0Packet.strEventTimeHour.Length = 1, "0" & EvC0Packet.strEventTimeHour, EvC0Packet.strEventTimeHour) _
                                            & IIf(EvC0Packet.strEventTimeMinutes.Length = 1, "0" & EvC0Packet.strEventTimeMinutes, EvC0Packet.strEventTimeMinutes) _
                                            & IIf(EvC0Packet.strEventTimeSecond.Length = 1, "0" & EvC0Packet.strEventTimeSecond, EvC0Packet.strEventTimeSecond))


                            ' Slots 3 and 4 receive the card number and password after their F
                            ' characters were removed, so their lengths vary, up to 20 and 8
                            ' characters.
                            TranData(3) = EvC0Packet.strCardNo 'CardNo
                            TranData(4) = EvC0Packet.strPassword  'PW
                            TranData(5) = EvC0Packet.strIDType 'ID Type
                            TranData(6) = EvC0Packet.strAccessMode 'Mode
                            TranData(7) = EvC0Packet.strAccessReader 'Reader NO
                            ' The 32-bit count becomes decimal text through the implicit
                            ' conversion that Option Strict Off allows, so a count of 1 gives "1".
                            TranData(8) = EvC0Packet.uintCountValue 'Count Value
                            ' Slots 9 to 11 are set to empty strings here, because the input and
                            ' system branches put their own fields in those positions. This keeps
                            ' every slot of the row assigned before it is passed on.
                            TranData(9) = "" 'Acq NO
                            TranData(10) = ""
                            TranData(11) = ""
                            ' The sixteen status texts are joined with no separator. When each
                            ' byte is 0 or 1, the slot is sixteen characters, such as
                            ' "1000000000000000". A byte of 10 or more adds extra digits and
                            ' shifts the positions of every value after it.
                            TranData(12) = (EvC0Packet.str4StatusD8X(0) & EvC0Packet.str4StatusD8X(1) & EvC0Packet.str4StatusD8X(2) & EvC0Packet.str4StatusD8X(3) _
                                             & EvC0Packet.str4StatusD8X(4) & EvC0Packet.str4StatusD8X(5) & EvC0Packet.str4StatusD8X(6) & EvC0Packet.str4StatusD8X(7) _
                                             & EvC0Packet.str4StatusD8X(8) & EvC0Packet.str4StatusD8X(9) & EvC0Packet.str4StatusD8X(10) & EvC0Packet.str4StatusD8X(11) _
                                             & EvC0Packet.str4StatusD8X(12) & EvC0Packet.str4StatusD8X(13) & EvC0Packet.str4StatusD8X(14) & EvC0Packet.str4StatusD8X(15))  ' 4 STATUS D8X
                            ' Slot 13 joins the four texts from bytes 78 to 81 the same way, so
                            ' the values 0, 1, 0, 1 give "0101".
                            TranData(13) = EvC0Packet.str2StatusD8X(0) & EvC0Packet.str2StatusD8X(1) & EvC0Packet.str2StatusD8X(2) & EvC0Packet.str2StatusD8X(3) ' 2 STATUS D8X
                            ' Slot 14 joins the eight relay texts in index order, starting from
                            ' byte 82.
                            TranData(14) = (EvC0Packet.strRelayStatusD8X(0) & EvC0Packet.strRelayStatusD8X(1) & EvC0Packet.strRelayStatusD8X(2) & EvC0Packet.strRelayStatusD8X(3) _
                                            & EvC0Packet.strRelayStatusD8X(4) & EvC0Packet.strRelayStatusD8X(5) & EvC0Packet.strRelayStatusD8X(6) & EvC0Packet.strRelayStatusD8X(7))       'RELAY STATUS D8X
                            ' Slot 15 joins the eight arm texts, starting from byte 90. The slots
                            ' from 16 on repeat one pattern for each extension block.
                            TranData(15) = (EvC0Packet.strArmStatusD8X(0) & EvC0Packet.strArmStatusD8X(1) & EvC0Packet.strArmStatusD8X(2) & EvC0Packet.strArmStatusD8X(3) _
                                            & EvC0Packet.strArmStatusD8X(4) & EvC0Packet.strArmStatusD8X(5) & EvC0Packet.strArmStatusD8X(6) & EvC0Packet.strArmStatusD8X(7)) 'strArmStatusD8X 
                            'strSystemType 없음 D5X


                            TranData(16) = EvC0Packet.strExtType1(0)
                            ' Extension block n fills slots 16 + 4 × (n − 1) through 19 + 4 × (n −
                            ' 1): type, index, the joined sixteen status texts and the joined four
                            ' input texts. Block 1 therefore uses slots 16 to 19.
                            TranData(17) = EvC0Packet.strExtIndex1(0)

                            ' Slot 18 joins block 1's status texts from bytes 100 to 115. For
                            ' example, it reads "0000000000000001" when only byte 115 is 1 and the
                            ' rest are 0.
                            TranData(18) = (EvC0Packet.strExt4InputStatusOrOutputStatus1(0) & EvC0Packet.strExt4InputStatusOrOutputStatus1(1) & EvC0Packet.strExt4InputStatusOrOutputStatus1(2) & EvC0Packet.strExt4InputStatusOrOutputStatus1(3) & EvC0Packet.strExt4InputStatusOrOutputStatus1(4) & EvC0Packet.strExt4InputStatusOrOutputStatus1(5) & EvC0Packet.strExt4InputStatusOrOutputStatus1(6) & EvC0Packet.strExt4InputStatusOrOutputStatus1(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus1(8) & EvC0Packet.strExt4InputStatusOrOutputStatus1(9) & EvC0Packet.strExt4InputStatusOrOutputStatus1(10) & EvC0Packet.strExt4InputStatusOrOutputStatus1(11) & EvC0Packet.strExt4InputStatusOrOutputStatus1(12) & EvC0Packet.strExt4InputStatusOrOutputStatus1(13) & EvC0Packet.strExt4InputStatusOrOutputStatus1(14) & EvC0Packet.strExt4InputStatusOrOutputStatus1(15))
                            ' D2X 개조로 변경

                            TranData(19) = EvC0Packet.strExt2InputStatus1(0) & EvC0Packet.strExt2InputStatus1(1) & EvC0Packet.strExt2InputStatus1(2) & EvC0Packet.strExt2InputStatus1(3)




                            ' Block 2, taken from bytes 120 to 141, fills slots 20 to 23 following
                            ' the same pattern.
                            TranData(20) = EvC0Packet.strExtType2(0)
                            TranData(21) = EvC0Packet.strExtIndex2(0)

                            TranData(22) = (EvC0Packet.strExt4InputStatusOrOutputStatus2(0) & EvC0Packet.strExt4InputStatusOrOutputStatus2(1) & EvC0Packet.strExt4InputStatusOrOutputStatus2(2) & EvC0Packet.strExt4InputStatusOrOutputStatus2(3) & EvC0Packet.strExt4InputStatusOrOutputStatus2(4) & EvC0Packet.strExt4InputStatusOrOutputStatus2(5) & EvC0Packet.strExt4InputStatusOrOutputStatus2(6) & EvC0Packet.strExt4InputStatusOrOutputStatus2(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus2(8) & EvC0Packet.strExt4InputStatusOrOutputStatus2(9) & EvC0Packet.strExt4InputStatusOrOutputStatus2(10) & EvC0Packet.strExt4InputStatusOrOutputStatus2(11) & EvC0Packet.strExt4InputStatusOrOutputStatus2(12) & EvC0Packet.strExt4InputStatusOrOutputStatus2(13) & EvC0Packet.strExt4InputStatusOrOutputStatus2(14) & EvC0Packet.strExt4InputStatusOrOutputStatus2(15))

                            ' Slot 23 joins the second block's four input texts from bytes 138 to
                            ' 141.
                            TranData(23) = EvC0Packet.strExt2InputStatus2(0) & EvC0Packet.strExt2InputStatus2(1) & EvC0Packet.strExt2InputStatus2(2) & EvC0Packet.strExt2InputStatus2(3)




                            ' Block 3, taken from bytes 142 to 163, fills slots 24 to 27.
                            TranData(24) = EvC0Packet.strExtType3(0)
                            TranData(25) = EvC0Packet.strExtIndex3(0)

                            TranData(26) = (EvC0Packet.strExt4InputStatusOrOutputStatus3(0) & EvC0Packet.strExt4InputStatusOrOutputStatus3(1) & EvC0Packet.strExt4InputStatusOrOutputStatus3(2) & EvC0Packet.strExt4InputStatusOrOutputStatus3(3) & EvC0Packet.strExt4InputStatusOrOutputStatus3(4) & EvC0Packet.strExt4InputStatusOrOutputStatus3(5) & EvC0Packet.strExt4InputStatusOrOutputStatus3(6) & EvC0Packet.strExt4InputStatusOrOutputStatus3(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus3(8) & EvC0Packet.strExt4InputStatusOrOutputStatus3(9) & EvC0Packet.strExt4InputStatusOrOutputStatus3(10) & EvC0Packet.strExt4InputStatusOrOutputStatus3(11) & EvC0Packet.strExt4InputStatusOrOutputStatus3(12) & EvC0Packet.strExt4InputStatusOrOutputStatus3(13) & EvC0Packet.strExt4InputStatusOrOutputStatus3(14) & EvC0Packet.strExt4InputStatusOrOutputStatus3(15))

                            ' Slot 27 joins bytes 160 to 163, the third block's inputs.
                            TranData(27) = EvC0Packet.strExt2InputStatus3(0) & EvC0Packet.strExt2InputStatus3(1) & EvC0Packet.strExt2InputStatus3(2) & EvC0Packet.strExt2InputStatus3(3)




                            ' Block 4, taken from bytes 164 to 185, fills the last slots, 28 to
                            ' 31.
                            TranData(28) = EvC0Packet.strExtType4(0)
                            TranData(29) = EvC0Packet.strExtIndex4(0)

                            TranData(30) = (EvC0Packet.strExt4InputStatusOrOutputStatus4(0) & EvC0Packet.strExt4InputStatusOrOutputStatus4(1) & EvC0Packet.strExt4InputStatusOrOutputStatus4(2) & EvC0Packet.strExt4InputStatusOrOutputStatus4(3) & EvC0Packet.strExt4InputStatusOrOutputStatus4(4) & EvC0Packet.strExt4InputStatusOrOutputStatus4(5) & EvC0Packet.strExt4InputStatusOrOutputStatus4(6) & EvC0Packet.strExt4InputStatusOrOutputStatus4(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus4(8) & EvC0Packet.strExt4InputStatusOrOutputStatus4(9) & EvC0Packet.strExt4InputStatusOrOutputStatus4(10) & EvC0Packet.strExt4InputStatusOrOutputStatus4(11) & EvC0Packet.strExt4InputStatusOrOutputStatus4(12) & EvC0Packet.strExt4InputStatusOrOutputStatus4(13) & EvC0Packet.strExt4InputStatusOrOutputStatus4(14) & EvC0Packet.strExt4InputStatusOrOutputStatus4(15))

                            ' Slot 31 is the last element. Every slot from 0 to 31 has now been
                            ' assigned, so each element passed on is a string, possibly empty.
                            TranData(31) = EvC0Packet.strExt2InputStatus4(0) & EvC0Packet.strExt2InputStatus4(1) & EvC0Packet.strExt2InputStatus4(2) & EvC0Packet.strExt2InputStatus4(3)

                            ' The row is passed to the form only after every read above has
                            ' succeeded. A truncated packet therefore throws before this call, and
                            ' no partial row is stored. An exception raised by the insert itself
                            ' is caught and logged by the same handler.
                            CyteTecModuleForm.InsertTrancationData(TranData)

                            EvC0Packet = Nothing
                        ' A byte 31 of 1 marks an input event. It shares the card branch's bytes
                        ' 28 to 40 and 62 to 185, but bytes 41 to 44 carry the input fields
                        ' instead of a card number.
                        Case "1"

                            '입력이벤트부분 파싱

                            Dim EvC0Packet As New modPacketClass.PacketInputEventReceive

                            With EvC0Packet
                                ' Data type, alive flag, event type and status come from the same
                                ' bytes 28 to 32 as in the card branch, and the event type text
                                ' here is always "1".
                                .strDataType = Chr(byteData(29)) + Chr(byteData(28))
                                .strAliveFlag = New Decimal(byteData(30))
                                .strEventType = New Decimal(byteData(31))
                                .strEventStatus = New Decimal(byteData(32))

                                '20121108 EVC0 이벤트 변경

                                .strEventDay = New Decimal(byteData(33))
                                .strEventMonths = New Decimal(byteData(34))
                                ' The date and time use the card branch's offsets: day at 33,
                                ' month at 34, and the year at 35 and 36 read as signed 16-bit.
                                ' Then come the reserved byte 37, seconds at 38, minutes at 39 and
                                ' hours at 40.
                                .ushortEventYear = BitConverter.ToInt16(byteData, 35)
                                .strEventTimeReserved = New Decimal(byteData(37))
                                .strEventTimeSecond = New Decimal(byteData(38))
                                .strEventTimeMinutes = New Decimal(byteData(39))
                                .strEventTimeHour = New Decimal(byteData(40))
                                '20121108 END

                                .strInputMode = New Decimal(byteData(41))
                                ' Bytes 42 and 43 give the input number and type as decimal text.
                                ' They go into slots 10 and 11, next to the mode from byte 41 in
                                ' slot 9.
                                .strInputNumber = New Decimal(byteData(42))
                                .strInputType = New Decimal(byteData(43))

                                ' The board index depends on the mode text. Byte 41 values 0 to 5
                                ' leave it empty, and any other value, 6 to 255, reads byte 44.
                                ' The match is done on text, so it relies on the mode having been
                                ' stored as plain decimal digits.
                                Select Case .strInputMode

                                    ' For example, byte 41 = 3 gives "3", which lands here without
                                    ' reading byte 44.
                                    Case "0", "1", "2", "3", "4", "5"

                                        ' The field is set to an empty string, so it holds a
                                        ' defined value after this Select whichever case runs.
                                        .strInputBoardIndex = ""

                                    Case Else

                                        ' For example, byte 41 = 6 gives "6", which falls through
                                        ' to Case Else, and a byte 44 of 2 then gives a board
                                        ' index of "2".
                                        .strInputBoardIndex = New Decimal(byteData(44))


                                End Select
                                'Input Mode 실제 Mode.
                                'Case 0 : InputNo = Rb (Ren board address(Rb) + Input channel No.(31~8)(1~24))
                                'Case 1 : OutputNo. = Rb(Ren board address(Rb) + Output channel No.(16~1)
                                'Case 2 : AccessEnable (0x65)
                                'Case 3 : AccessDisable (0x65)
                                'Case 4 : Armmode()
                                'Case 5 : Disarm(0
                                'Case 6 : NOTHING

                                .str4StatusD8X(0) = New Decimal(byteData(62))
                                ' The status blocks at 62 to 97 are read exactly as in the card
                                ' branch. Bytes 45 to 61, between the input fields and this block,
                                ' are not read in this branch.
                                .str4StatusD8X(1) = New Decimal(byteData(63))
                                .str4StatusD8X(2) = New Decimal(byteData(64))
                                .str4StatusD8X(3) = New Decimal(byteData(65))
                                .str4StatusD8X(4) = New Decimal(byteData(66))
                                .str4StatusD8X(5) = New Decimal(byteData(67))
                                .str4StatusD8X(6) = New Decimal(byteData(68))
                                .str4StatusD8X(7) = New Decimal(byteData(69))
                                .str4StatusD8X(8) = New Decimal(byteData(70))
                                .str4StatusD8X(9) = New Decimal(byteData(71))
                                .str4StatusD8X(10) = New Decimal(byteData(72))
                                .str4StatusD8X(11) = New Decimal(byteData(73))
                                .str4StatusD8X(12) = New Decimal(byteData(74))
                                .str4StatusD8X(13) = New Decimal(byteData(75))
                                .str4StatusD8X(14) = New Decimal(byteData(76))
                                .str4StatusD8X(15) = New Decimal(byteData(77))

                                ' Bytes 78 to 81 again fill four elements, in order.
                                .str2StatusD8X(0) = New Decimal(byteData(78))
                                .str2StatusD8X(1) = New Decimal(byteData(79))
                                .str2StatusD8X(2) = New Decimal(byteData(80))
                                .str2StatusD8X(3) = New Decimal(byteData(81))


                                ' The relay bytes 82 to 89 fill eight elements.
                                .strRelayStatusD8X(0) = New Decimal(byteData(82))
                                .strRelayStatusD8X(1) = New Decimal(byteData(83))
                                .strRelayStatusD8X(2) = New Decimal(byteData(84))
                                .strRelayStatusD8X(3) = New Decimal(byteData(85))
                                .strRelayStatusD8X(4) = New Decimal(byteData(86))
                                .strRelayStatusD8X(5) = New Decimal(byteData(87))
                                .strRelayStatusD8X(6) = New Decimal(byteData(88))
                                .strRelayStatusD8X(7) = New Decimal(byteData(89))


                                ' The arm bytes 90 to 97 fill eight elements.
                                ' PacketInputEventReceive needs arrays as large as the card
                                ' packet's for these indices to exist.
                                .strArmStatusD8X(0) = New Decimal(byteData(90))
                                .strArmStatusD8X(1) = New Decimal(byteData(91))
                                .strArmStatusD8X(2) = New Decimal(byteData(92))
                                .strArmStatusD8X(3) = New Decimal(byteData(93))
                                .strArmStatusD8X(4) = New Decimal(byteData(94))
                                .strArmStatusD8X(5) = New Decimal(byteData(95))
                                .strArmStatusD8X(6) = New Decimal(byteData(96))
                                .strArmStatusD8X(7) = New Decimal(byteData(97))


                                '1번째 Ext타입 
                                .strExtType1(0) = New Decimal(byteData(98))
                                ' The first extension block spans bytes 98 to 119 and uses the
                                ' same 22-byte layout as in the card branch.
                                .strExtIndex1(0) = New Decimal(byteData(99))
                                'EXTTYPE1에 슬롯번호

                                '1번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus1(0) = New Decimal(byteData(100))
                                ' The status bytes 100 to 115 fill indices 0 to 15.
                                .strExt4InputStatusOrOutputStatus1(1) = New Decimal(byteData(101))
                                .strExt4InputStatusOrOutputStatus1(2) = New Decimal(byteData(102))
                                .strExt4InputStatusOrOutputStatus1(3) = New Decimal(byteData(103))
                                .strExt4InputStatusOrOutputStatus1(4) = New Decimal(byteData(104))
                                .strExt4InputStatusOrOutputStatus1(5) = New Decimal(byteData(105))
                                .strExt4InputStatusOrOutputStatus1(6) = New Decimal(byteData(106))
                                .strExt4InputStatusOrOutputStatus1(7) = New Decimal(byteData(107))

                                .strExt4InputStatusOrOutputStatus1(8) = New Decimal(byteData(108))
                                .strExt4InputStatusOrOutputStatus1(9) = New Decimal(byteData(109))
                                .strExt4InputStatusOrOutputStatus1(10) = New Decimal(byteData(110))
                                .strExt4InputStatusOrOutputStatus1(11) = New Decimal(byteData(111))
                                .strExt4InputStatusOrOutputStatus1(12) = New Decimal(byteData(112))
                                .strExt4InputStatusOrOutputStatus1(13) = New Decimal(byteData(113))
                                .strExt4InputStatusOrOutputStatus1(14) = New Decimal(byteData(114))
                                .strExt4InputStatusOrOutputStatus1(15) = New Decimal(byteData(115))

                                '1번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus1(0) = New Decimal(byteData(116))
                                ' The input bytes 116 to 119 close the first block.
                                .strExt2InputStatus1(1) = New Decimal(byteData(117))
                                .strExt2InputStatus1(2) = New Decimal(byteData(118))
                                .strExt2InputStatus1(3) = New Decimal(byteData(119))

                                '2번째 Ext타입 
                                .strExtType2(0) = New Decimal(byteData(120))
                                ' The second block starts at 120, with its index at 121.
                                .strExtIndex2(0) = New Decimal(byteData(121))
                                'EXTTYPE2에 슬롯번호

                                '2번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus2(0) = New Decimal(byteData(122))
                                ' The status bytes 122 to 137 fill indices 0 to 15 of the second
                                ' block.
                                .strExt4InputStatusOrOutputStatus2(1) = New Decimal(byteData(123))
                                .strExt4InputStatusOrOutputStatus2(2) = New Decimal(byteData(124))
                                .strExt4InputStatusOrOutputStatus2(3) = New Decimal(byteData(125))
                                .strExt4InputStatusOrOutputStatus2(4) = New Decimal(byteData(126))
                                .strExt4InputStatusOrOutputStatus2(5) = New Decimal(byteData(127))
                                .strExt4InputStatusOrOutputStatus2(6) = New Decimal(byteData(128))
                                .strExt4InputStatusOrOutputStatus2(7) = New Decimal(byteData(129))

                                .strExt4InputStatusOrOutputStatus2(8) = New Decimal(byteData(130))
                                .strExt4InputStatusOrOutputStatus2(9) = New Decimal(byteData(131))
                                .strExt4InputStatusOrOutputStatus2(10) = New Decimal(byteData(132))
                                .strExt4InputStatusOrOutputStatus2(11) = New Decimal(byteData(133))
                                .strExt4InputStatusOrOutputStatus2(12) = New Decimal(byteData(134))
                                .strExt4InputStatusOrOutputStatus2(13) = New Decimal(byteData(135))
                                .strExt4InputStatusOrOutputStatus2(14) = New Decimal(byteData(136))
                                .strExt4InputStatusOrOutputStatus2(15) = New Decimal(byteData(137))


                                '2번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus2(0) = New Decimal(byteData(138))
                                ' The input bytes 138 to 141 close the second block.
                                .strExt2InputStatus2(1) = New Decimal(byteData(139))
                                .strExt2InputStatus2(2) = New Decimal(byteData(140))
                                .strExt2InputStatus2(3) = New Decimal(byteData(141))


                                '3번째 Ext타입 
                                .strExtType3(0) = New Decimal(byteData(142))
                                ' The third block starts at 142, with its index at 143.
                                .strExtIndex3(0) = New Decimal(byteData(143))
                                'EXTTYPE3에 슬롯번호

                                '3번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus3(0) = New Decimal(byteData(144))
                                ' The status bytes 144 to 159 fill the third block's sixteen
                                ' elements.
                                .strExt4InputStatusOrOutputStatus3(1) = New Decimal(byteData(145))
                                .strExt4InputStatusOrOutputStatus3(2) = New Decimal(byteData(146))
                                .strExt4InputStatusOrOutputStatus3(3) = New Decimal(byteData(147))
                                .strExt4InputStatusOrOutputStatus3(4) = New Decimal(byteData(148))
                                .strExt4InputStatusOrOutputStatus3(5) = New Decimal(byteData(149))
                                .strExt4InputStatusOrOutputStatus3(6) = New Decimal(byteData(150))
                                .strExt4InputStatusOrOutputStatus3(7) = New Decimal(byteData(151))

                                .strExt4InputStatusOrOutputStatus3(8) = New Decimal(byteData(152))
                                .strExt4InputStatusOrOutputStatus3(9) = New Decimal(byteData(153))
                                .strExt4InputStatusOrOutputStatus3(10) = New Decimal(byteData(154))
                                .strExt4InputStatusOrOutputStatus3(11) = New Decimal(byteData(155))
                                .strExt4InputStatusOrOutputStatus3(12) = New Decimal(byteData(156))
                                .strExt4InputStatusOrOutputStatus3(13) = New Decimal(byteData(157))
                                .strExt4InputStatusOrOutputStatus3(14) = New Decimal(byteData(158))
                                .strExt4InputStatusOrOutputStatus3(15) = New Decimal(byteData(159))


                                '3번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus3(0) = New Decimal(byteData(160))
                                ' The input bytes 160 to 163 close the third block.
                                .strExt2InputStatus3(1) = New Decimal(byteData(161))
                                .strExt2InputStatus3(2) = New Decimal(byteData(162))
                                .strExt2InputStatus3(3) = New Decimal(byteData(163))


                                '4번째 Ext타입 
                                .strExtType4(0) = New Decimal(byteData(164))
                                ' The fourth block starts at 164, with its index at 165.
                                .strExtIndex4(0) = New Decimal(byteData(165))
                                'EXTTYPE4에 슬롯번호

                                '4번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus4(0) = New Decimal(byteData(166))
                                ' The status bytes 166 to 181 fill the fourth block's sixteen
                                ' elements.
                                .strExt4InputStatusOrOutputStatus4(1) = New Decimal(byteData(167))
                                .strExt4InputStatusOrOutputStatus4(2) = New Decimal(byteData(168))
                                .strExt4InputStatusOrOutputStatus4(3) = New Decimal(byteData(169))
                                .strExt4InputStatusOrOutputStatus4(4) = New Decimal(byteData(170))
                                .strExt4InputStatusOrOutputStatus4(5) = New Decimal(byteData(171))
                                .strExt4InputStatusOrOutputStatus4(6) = New Decimal(byteData(172))
                                .strExt4InputStatusOrOutputStatus4(7) = New Decimal(byteData(173))

                                .strExt4InputStatusOrOutputStatus4(8) = New Decimal(byteData(174))
                                .strExt4InputStatusOrOutputStatus4(9) = New Decimal(byteData(175))
                                .strExt4InputStatusOrOutputStatus4(10) = New Decimal(byteData(176))
                                .strExt4InputStatusOrOutputStatus4(11) = New Decimal(byteData(177))
                                .strExt4InputStatusOrOutputStatus4(12) = New Decimal(byteData(178))
                                .strExt4InputStatusOrOutputStatus4(13) = New Decimal(byteData(179))
                                .strExt4InputStatusOrOutputStatus4(14) = New Decimal(byteData(180))
                                .strExt4InputStatusOrOutputStatus4(15) = New Decimal(byteData(181))


                                '4번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus4(0) = New Decimal(byteData(182))
                                ' Bytes 182 to 185 are again the highest offsets read, so this
                                ' branch also needs at least 186 bytes before the insert can run.
                                .strExt2InputStatus4(1) = New Decimal(byteData(183))
                                .strExt2InputStatus4(2) = New Decimal(byteData(184))
                                .strExt2InputStatus4(3) = New Decimal(byteData(185))

                                'D8X D5X DX
                            End With

                            ' The row uses the same 32-slot layout as card events. Slots 3 to 8
                            ' are empty, and slots 9 to 11 hold the input fields.
                            Dim TranData(31) As String

                            ' Slot 0 is "1" for every row built here, because byte 31 chose this
                            ' branch.
                            TranData(0) = EvC0Packet.strEventType 'Event
                            TranData(1) = EvC0Packet.strEventStatus 'Status

                            ' The year text comes first, then month, day, hour, minute and second,
                            ' each left-padded to two characters when it is one character long.
                            ' For example, year 2013, month 5, day 9, hour 14, minute 3 and second
                            ' 7 give "20130509140307". The result is 14 characters only when the
                            ' year has four digits and every other part has at most two.
                            TranData(2) = (EvC0Packet.ushortEventYear & IIf(EvC0Packet.strEventMonths.Length = 1, "0" & EvC0Packet.strEventMonths, EvC0Packet.strEventMonths) _
                                                        & IIf(EvC0Packet.strEventDay.Length = 1, "0" & EvC0Packet.strEventDay, EvC0Packet.strEventDay) _
                                                        & IIf(EvC0Packet.strEventTimeHour.Length = 1, "0" & EvC0Packet.strEventTimeHour, EvC0Packet.strEventTimeHour) _
                                                        & IIf(EvC0Packet.strEventTimeMinutes.Length = 1, "0" & EvC0Packet.strEventTimeMinutes, EvC0Packet.strEventTimeMinutes) _
                                                        & IIf(EvC0Packet.strEventTimeSecond.Length = 1, "0" & EvC0Packet.strEventTimeSecond, EvC0Packet.strEventTimeSecond))






                            ' The card-specific slots 3 to 8 are filled with empty strings, so the
                            ' row keeps the same width and slot positions as a card event row.
                            TranData(3) = "" 'CardNo
                            TranData(4) = "" 'PW
                            TranData(5) = "" 'ID Type
                            TranData(6) = "" 'Mode
                            TranData(7) = "" 'Reader NO
                            TranData(8) = "" 'Count Value
                            ' Slot 9 gets the mode from byte 41, slot 10 the number from byte 42
                            ' and slot 11 the type from byte 43, all as decimal text.
                            TranData(9) = EvC0Packet.strInputMode 'IO mode
                            TranData(10) = EvC0Packet.strInputNumber 'IO number
                            TranData(11) = EvC0Packet.strInputType 'IO type
                            ' Slot 12 joins the sixteen status texts from bytes 62 to 77 with no
                            ' separator, as in the card branch.
                            TranData(12) = (EvC0Packet.str4StatusD8X(0) & EvC0Packet.str4StatusD8X(1) & EvC0Packet.str4StatusD8X(2) & EvC0Packet.str4StatusD8X(3) _
                                             & EvC0Packet.str4StatusD8X(4) & EvC0Packet.str4StatusD8X(5) & EvC0Packet.str4StatusD8X(6) & EvC0Packet.str4StatusD8X(7) _
                                             & EvC0Packet.str4StatusD8X(8) & EvC0Packet.str4StatusD8X(9) & EvC0Packet.str4StatusD8X(10) & EvC0Packet.str4StatusD8X(11) _
                                             & EvC0Packet.str4StatusD8X(12) & EvC0Packet.str4StatusD8X(13) & EvC0Packet.str4StatusD8X(14) & EvC0Packet.str4StatusD8X(15))  ' 4 STATUS D8X
                            TranData(13) = EvC0Packet.str2StatusD8X(0) & EvC0Packet.str2StatusD8X(1) & EvC0Packet.str2StatusD8X(2) & EvC0Packet.str2StatusD8X(3) ' 2 STATUS D8X
                            ' Slots 14 and 15 join the relay bytes 82 to 89 and the arm bytes 90
                            ' to 97 in index order.
                            TranData(14) = (EvC0Packet.strRelayStatusD8X(0) & EvC0Packet.strRelayStatusD8X(1) & EvC0Packet.strRelayStatusD8X(2) & EvC0Packet.strRelayStatusD8X(3) _
                                            & EvC0Packet.strRelayStatusD8X(4) & EvC0Packet.strRelayStatusD8X(5) & EvC0Packet.strRelayStatusD8X(6) & EvC0Packet.strRelayStatusD8X(7))       'RELAY STATUS D8X
                            TranData(15) = (EvC0Packet.strArmStatusD8X(0) & EvC0Packet.strArmStatusD8X(1) & EvC0Packet.strArmStatusD8X(2) & EvC0Packet.strArmStatusD8X(3) _
                                            & EvC0Packet.strArmStatusD8X(4) & EvC0Packet.strArmStatusD8X(5) & EvC0Packet.strArmStatusD8X(6) & EvC0Packet.strArmStatusD8X(7)) 'strArmStatusD8X 
                            'strSystemType 없음 D5X

                            TranData(16) = EvC0Packet.strExtType1(0)
                            ' Slots 16 to 31 follow the extension block pattern, where block n
                            ' starts at slot 16 + 4 × (n − 1).
                            TranData(17) = EvC0Packet.strExtIndex1(0)

                            ' Slot 18 holds block 1's sixteen status texts joined in order from
                            ' byte 100 to byte 115.
                            TranData(18) = (EvC0Packet.strExt4InputStatusOrOutputStatus1(0) & EvC0Packet.strExt4InputStatusOrOutputStatus1(1) & EvC0Packet.strExt4InputStatusOrOutputStatus1(2) & EvC0Packet.strExt4InputStatusOrOutputStatus1(3) & EvC0Packet.strExt4InputStatusOrOutputStatus1(4) & EvC0Packet.strExt4InputStatusOrOutputStatus1(5) & EvC0Packet.strExt4InputStatusOrOutputStatus1(6) & EvC0Packet.strExt4InputStatusOrOutputStatus1(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus1(8) & EvC0Packet.strExt4InputStatusOrOutputStatus1(9) & EvC0Packet.strExt4InputStatusOrOutputStatus1(10) & EvC0Packet.strExt4InputStatusOrOutputStatus1(11) & EvC0Packet.strExt4InputStatusOrOutputStatus1(12) & EvC0Packet.strExt4InputStatusOrOutputStatus1(13) & EvC0Packet.strExt4InputStatusOrOutputStatus1(14) & EvC0Packet.strExt4InputStatusOrOutputStatus1(15))

                            TranData(19) = EvC0Packet.strExt2InputStatus1(0) & EvC0Packet.strExt2InputStatus1(1) & EvC0Packet.strExt2InputStatus1(2) & EvC0Packet.strExt2InputStatus1(3)

                            ' Block 2's type and index go into slots 20 and 21, from bytes 120 and
                            ' 121.
                            TranData(20) = EvC0Packet.strExtType2(0)
                            TranData(21) = EvC0Packet.strExtIndex2(0)

                            TranData(22) = (EvC0Packet.strExt4InputStatusOrOutputStatus2(0) & EvC0Packet.strExt4InputStatusOrOutputStatus2(1) & EvC0Packet.strExt4InputStatusOrOutputStatus2(2) & EvC0Packet.strExt4InputStatusOrOutputStatus2(3) & EvC0Packet.strExt4InputStatusOrOutputStatus2(4) & EvC0Packet.strExt4InputStatusOrOutputStatus2(5) & EvC0Packet.strExt4InputStatusOrOutputStatus2(6) & EvC0Packet.strExt4InputStatusOrOutputStatus2(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus2(8) & EvC0Packet.strExt4InputStatusOrOutputStatus2(9) & EvC0Packet.strExt4InputStatusOrOutputStatus2(10) & EvC0Packet.strExt4InputStatusOrOutputStatus2(11) & EvC0Packet.strExt4InputStatusOrOutputStatus2(12) & EvC0Packet.strExt4InputStatusOrOutputStatus2(13) & EvC0Packet.strExt4InputStatusOrOutputStatus2(14) & EvC0Packet.strExt4InputStatusOrOutputStatus2(15))


                            ' Slot 23 joins the second block's inputs from bytes 138 to 141.
                            TranData(23) = EvC0Packet.strExt2InputStatus2(0) & EvC0Packet.strExt2InputStatus2(1) & EvC0Packet.strExt2InputStatus2(2) & EvC0Packet.strExt2InputStatus2(3)

                            TranData(24) = EvC0Packet.strExtType3(0)
                            TranData(25) = EvC0Packet.strExtIndex3(0)

                            TranData(26) = (EvC0Packet.strExt4InputStatusOrOutputStatus3(0) & EvC0Packet.strExt4InputStatusOrOutputStatus3(1) & EvC0Packet.strExt4InputStatusOrOutputStatus3(2) & EvC0Packet.strExt4InputStatusOrOutputStatus3(3) & EvC0Packet.strExt4InputStatusOrOutputStatus3(4) & EvC0Packet.strExt4InputStatusOrOutputStatus3(5) & EvC0Packet.strExt4InputStatusOrOutputStatus3(6) & EvC0Packet.strExt4InputStatusOrOutputStatus3(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus3(8) & EvC0Packet.strExt4InputStatusOrOutputStatus3(9) & EvC0Packet.strExt4InputStatusOrOutputStatus3(10) & EvC0Packet.strExt4InputStatusOrOutputStatus3(11) & EvC0Packet.strExt4InputStatusOrOutputStatus3(12) & EvC0Packet.strExt4InputStatusOrOutputStatus3(13) & EvC0Packet.strExt4InputStatusOrOutputStatus3(14) & EvC0Packet.strExt4InputStatusOrOutputStatus3(15))


                            TranData(27) = EvC0Packet.strExt2InputStatus3(0) & EvC0Packet.strExt2InputStatus3(1) & EvC0Packet.strExt2InputStatus3(2) & EvC0Packet.strExt2InputStatus3(3)
                            ' Block 4's type and index go into slots 28 and 29, from bytes 164 and
                            ' 165.
                            TranData(28) = EvC0Packet.strExtType4(0)
                            TranData(29) = EvC0Packet.strExtIndex4(0)

                            TranData(30) = (EvC0Packet.strExt4InputStatusOrOutputStatus4(0) & EvC0Packet.strExt4InputStatusOrOutputStatus4(1) & EvC0Packet.strExt4InputStatusOrOutputStatus4(2) & EvC0Packet.strExt4InputStatusOrOutputStatus4(3) & EvC0Packet.strExt4InputStatusOrOutputStatus4(4) & EvC0Packet.strExt4InputStatusOrOutputStatus4(5) & EvC0Packet.strExt4InputStatusOrOutputStatus4(6) & EvC0Packet.strExt4InputStatusOrOutputStatus4(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus4(8) & EvC0Packet.strExt4InputStatusOrOutputStatus4(9) & EvC0Packet.strExt4InputStatusOrOutputStatus4(10) & EvC0Packet.strExt4InputStatusOrOutputStatus4(11) & EvC0Packet.strExt4InputStatusOrOutputStatus4(12) & EvC0Packet.strExt4InputStatusOrOutputStatus4(13) & EvC0Packet.strExt4InputStatusOrOutputStatus4(14) & EvC0Packet.strExt4InputStatusOrOutputStatus4(15))


                            TranData(31) = EvC0Packet.strExt2InputStatus4(0) & EvC0Packet.strExt2InputStatus4(1) & EvC0Packet.strExt2InputStatus4(2) & EvC0Packet.strExt2InputStatus4(3)

                            ' Input rows are inserted without any condition once built, unlike
                            ' system event rows, which are filtered on their status.
                            CyteTecModuleForm.InsertTrancationData(TranData)

                            EvC0Packet = Nothing

                        Case "2"

                            '출력이벤트부분 파싱
                            'DXC 자체 출력이 없음
                            Dim EvC0Packet As New modPacketClass.PacketOutputEventReceive

                            With EvC0Packet

                            End With
                            EvC0Packet = Nothing

                        ' A byte 31 of 3 marks a system event. Its layout matches the input
                        ' branch, except that bytes 41 and 42 hold the system type and number and
                        ' no board index is read.
                        Case "3"

                            '시스템이벤트부분 파싱
                            Dim EvC0Packet As New modPacketClass.PacketSystemEventReceive

                            With EvC0Packet
                                ' The data type is again read in reverse from bytes 29 and 28.
                                .strDataType = Chr(byteData(29)) + Chr(byteData(28))

                                .strAliveFlag = New Decimal(byteData(30))
                                .strEventType = New Decimal(byteData(31))
                                .strEventStatus = New Decimal(byteData(32))
                                '20121108 EVC0 이벤트 변경
                                .strEventDay = New Decimal(byteData(33))
                                .strEventMonths = New Decimal(byteData(34))
                                ' The year comes from bytes 35 and 36 as signed 16-bit in host
                                ' order. The date and time bytes sit at the same offsets as in the
                                ' other event branches.
                                .ushortEventYear = BitConverter.ToInt16(byteData, 35)
                                .strEventTimeReserved = New Decimal(byteData(37))
                                .strEventTimeSecond = New Decimal(byteData(38))
                                .strEventTimeMinutes = New Decimal(byteData(39))
                                .strEventTimeHour = New Decimal(byteData(40))
                                '20121108 END

                                .strSystemType = New Decimal(byteData(41))
                                ' Bytes 41 and 42 become the system type and number texts, which
                                ' go into slots 9 and 10.
                                .strSystemNumber = New Decimal(byteData(42))


                                ' The shared status and extension layout, bytes 62 to 185, is read
                                ' exactly as in the card and input branches.
                                .str4StatusD8X(0) = New Decimal(byteData(62))
                                .str4StatusD8X(1) = New Decimal(byteData(63))
                                .str4StatusD8X(2) = New Decimal(byteData(64))
                                .str4StatusD8X(3) = New Decimal(byteData(65))
                                .str4StatusD8X(4) = New Decimal(byteData(66))
                                .str4StatusD8X(5) = New Decimal(byteData(67))
                                .str4StatusD8X(6) = New Decimal(byteData(68))
                                .str4StatusD8X(7) = New Decimal(byteData(69))
                                .str4StatusD8X(8) = New Decimal(byteData(70))
                                .str4StatusD8X(9) = New Decimal(byteData(71))
                                .str4StatusD8X(10) = New Decimal(byteData(72))
                                .str4StatusD8X(11) = New Decimal(byteData(73))
                                .str4StatusD8X(12) = New Decimal(byteData(74))
                                .str4StatusD8X(13) = New Decimal(byteData(75))
                                .str4StatusD8X(14) = New Decimal(byteData(76))
                                .str4StatusD8X(15) = New Decimal(byteData(77))

                                .str2StatusD8X(0) = New Decimal(byteData(78))
                                .str2StatusD8X(1) = New Decimal(byteData(79))
                                .str2StatusD8X(2) = New Decimal(byteData(80))
                                .str2StatusD8X(3) = New Decimal(byteData(81))


                                ' The relay bytes 82 to 89 fill eight elements in order.
                                .strRelayStatusD8X(0) = New Decimal(byteData(82))
                                .strRelayStatusD8X(1) = New Decimal(byteData(83))
                                .strRelayStatusD8X(2) = New Decimal(byteData(84))
                                .strRelayStatusD8X(3) = New Decimal(byteData(85))
                                .strRelayStatusD8X(4) = New Decimal(byteData(86))
                                .strRelayStatusD8X(5) = New Decimal(byteData(87))
                                .strRelayStatusD8X(6) = New Decimal(byteData(88))
                                .strRelayStatusD8X(7) = New Decimal(byteData(89))


                                .strArmStatusD8X(0) = New Decimal(byteData(90))
                                .strArmStatusD8X(1) = New Decimal(byteData(91))
                                .strArmStatusD8X(2) = New Decimal(byteData(92))
                                .strArmStatusD8X(3) = New Decimal(byteData(93))
                                .strArmStatusD8X(4) = New Decimal(byteData(94))
                                .strArmStatusD8X(5) = New Decimal(byteData(95))
                                .strArmStatusD8X(6) = New Decimal(byteData(96))
                                .strArmStatusD8X(7) = New Decimal(byteData(97))


                                '1번째 Ext타입 
                                .strExtType1(0) = New Decimal(byteData(98))
                                ' The first extension block spans bytes 98 to 119: type, index,
                                ' sixteen status bytes and four input bytes.
                                .strExtIndex1(0) = New Decimal(byteData(99))
                                'EXTTYPE1에 슬롯번호

                                '1번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus1(0) = New Decimal(byteData(100))
                                .strExt4InputStatusOrOutputStatus1(1) = New Decimal(byteData(101))
                                .strExt4InputStatusOrOutputStatus1(2) = New Decimal(byteData(102))
                                .strExt4InputStatusOrOutputStatus1(3) = New Decimal(byteData(103))
                                .strExt4InputStatusOrOutputStatus1(4) = New Decimal(byteData(104))
                                .strExt4InputStatusOrOutputStatus1(5) = New Decimal(byteData(105))
                                .strExt4InputStatusOrOutputStatus1(6) = New Decimal(byteData(106))
                                .strExt4InputStatusOrOutputStatus1(7) = New Decimal(byteData(107))

                                .strExt4InputStatusOrOutputStatus1(8) = New Decimal(byteData(108))
                                .strExt4InputStatusOrOutputStatus1(9) = New Decimal(byteData(109))
                                .strExt4InputStatusOrOutputStatus1(10) = New Decimal(byteData(110))
                                .strExt4InputStatusOrOutputStatus1(11) = New Decimal(byteData(111))
                                .strExt4InputStatusOrOutputStatus1(12) = New Decimal(byteData(112))
                                .strExt4InputStatusOrOutputStatus1(13) = New Decimal(byteData(113))
                                .strExt4InputStatusOrOutputStatus1(14) = New Decimal(byteData(114))
                                .strExt4InputStatusOrOutputStatus1(15) = New Decimal(byteData(115))


                                '1번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus1(0) = New Decimal(byteData(116))
                                .strExt2InputStatus1(1) = New Decimal(byteData(117))
                                .strExt2InputStatus1(2) = New Decimal(byteData(118))
                                .strExt2InputStatus1(3) = New Decimal(byteData(119))

                                '2번째 Ext타입 
                                .strExtType2(0) = New Decimal(byteData(120))
                                ' The second extension block spans bytes 120 to 141.
                                .strExtIndex2(0) = New Decimal(byteData(121))
                                'EXTTYPE2에 슬롯번호

                                '2번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus2(0) = New Decimal(byteData(122))
                                .strExt4InputStatusOrOutputStatus2(1) = New Decimal(byteData(123))
                                .strExt4InputStatusOrOutputStatus2(2) = New Decimal(byteData(124))
                                .strExt4InputStatusOrOutputStatus2(3) = New Decimal(byteData(125))
                                .strExt4InputStatusOrOutputStatus2(4) = New Decimal(byteData(126))
                                .strExt4InputStatusOrOutputStatus2(5) = New Decimal(byteData(127))
                                .strExt4InputStatusOrOutputStatus2(6) = New Decimal(byteData(128))
                                .strExt4InputStatusOrOutputStatus2(7) = New Decimal(byteData(129))

                                .strExt4InputStatusOrOutputStatus2(8) = New Decimal(byteData(130))
                                .strExt4InputStatusOrOutputStatus2(9) = New Decimal(byteData(131))
                                .strExt4InputStatusOrOutputStatus2(10) = New Decimal(byteData(132))
                                .strExt4InputStatusOrOutputStatus2(11) = New Decimal(byteData(133))
                                .strExt4InputStatusOrOutputStatus2(12) = New Decimal(byteData(134))
                                .strExt4InputStatusOrOutputStatus2(13) = New Decimal(byteData(135))
                                .strExt4InputStatusOrOutputStatus2(14) = New Decimal(byteData(136))
                                .strExt4InputStatusOrOutputStatus2(15) = New Decimal(byteData(137))


                                '2번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus2(0) = New Decimal(byteData(138))
                                .strExt2InputStatus2(1) = New Decimal(byteData(139))
                                .strExt2InputStatus2(2) = New Decimal(byteData(140))
                                .strExt2InputStatus2(3) = New Decimal(byteData(141))


                                '3번째 Ext타입 
                                .strExtType3(0) = New Decimal(byteData(142))
                                ' The third extension block spans bytes 142 to 163.
                                .strExtIndex3(0) = New Decimal(byteData(143))
                                'EXTTYPE3에 슬롯번호

                                '3번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus3(0) = New Decimal(byteData(144))
                                .strExt4InputStatusOrOutputStatus3(1) = New Decimal(byteData(145))
                                .strExt4InputStatusOrOutputStatus3(2) = New Decimal(byteData(146))
                                .strExt4InputStatusOrOutputStatus3(3) = New Decimal(byteData(147))
                                .strExt4InputStatusOrOutputStatus3(4) = New Decimal(byteData(148))
                                .strExt4InputStatusOrOutputStatus3(5) = New Decimal(byteData(149))
                                .strExt4InputStatusOrOutputStatus3(6) = New Decimal(byteData(150))
                                .strExt4InputStatusOrOutputStatus3(7) = New Decimal(byteData(151))

                                .strExt4InputStatusOrOutputStatus3(8) = New Decimal(byteData(152))
                                .strExt4InputStatusOrOutputStatus3(9) = New Decimal(byteData(153))
                                .strExt4InputStatusOrOutputStatus3(10) = New Decimal(byteData(154))
                                .strExt4InputStatusOrOutputStatus3(11) = New Decimal(byteData(155))
                                .strExt4InputStatusOrOutputStatus3(12) = New Decimal(byteData(156))
                                .strExt4InputStatusOrOutputStatus3(13) = New Decimal(byteData(157))
                                .strExt4InputStatusOrOutputStatus3(14) = New Decimal(byteData(158))
                                .strExt4InputStatusOrOutputStatus3(15) = New Decimal(byteData(159))


                                '3번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus3(0) = New Decimal(byteData(160))
                                .strExt2InputStatus3(1) = New Decimal(byteData(161))
                                .strExt2InputStatus3(2) = New Decimal(byteData(162))
                                .strExt2InputStatus3(3) = New Decimal(byteData(163))


                                '4번째 Ext타입 
                                .strExtType4(0) = New Decimal(byteData(164))
                                ' The fourth extension block spans bytes 164 to 185.
                                .strExtIndex4(0) = New Decimal(byteData(165))
                                'EXTTYPE4에 슬롯번호

                                '4번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus4(0) = New Decimal(byteData(166))
                                .strExt4InputStatusOrOutputStatus4(1) = New Decimal(byteData(167))
                                .strExt4InputStatusOrOutputStatus4(2) = New Decimal(byteData(168))
                                .strExt4InputStatusOrOutputStatus4(3) = New Decimal(byteData(169))
                                .strExt4InputStatusOrOutputStatus4(4) = New Decimal(byteData(170))
                                .strExt4InputStatusOrOutputStatus4(5) = New Decimal(byteData(171))
                                .strExt4InputStatusOrOutputStatus4(6) = New Decimal(byteData(172))
                                .strExt4InputStatusOrOutputStatus4(7) = New Decimal(byteData(173))

                                .strExt4InputStatusOrOutputStatus4(8) = New Decimal(byteData(174))
                                .strExt4InputStatusOrOutputStatus4(9) = New Decimal(byteData(175))
                                .strExt4InputStatusOrOutputStatus4(10) = New Decimal(byteData(176))
                                .strExt4InputStatusOrOutputStatus4(11) = New Decimal(byteData(177))
                                .strExt4InputStatusOrOutputStatus4(12) = New Decimal(byteData(178))
                                .strExt4InputStatusOrOutputStatus4(13) = New Decimal(byteData(179))
                                .strExt4InputStatusOrOutputStatus4(14) = New Decimal(byteData(180))
                                .strExt4InputStatusOrOutputStatus4(15) = New Decimal(byteData(181))


                                '4번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus4(0) = New Decimal(byteData(182))
                                .strExt2InputStatus4(1) = New Decimal(byteData(183))
                                .strExt2InputStatus4(2) = New Decimal(byteData(184))
                                ' Byte 185 is the last one read, so a system event packet also
                                ' needs at least 186 bytes.
                                .strExt2InputStatus4(3) = New Decimal(byteData(185))


                                'D8X D5X DX


                            End With

                            ' The row is built in the shared 32-slot layout. Slots 3 to 8 and slot
                            ' 11 are empty, and slots 9 and 10 hold the system fields.
                            Dim TranData(31) As String

                            TranData(0) = EvC0Packet.strEventType 'Event
                            TranData(1) = EvC0Packet.strEventStatus 'Status

                            ' The timestamp is built the same way as in the other event branches,
                            ' so year 2013, month 5, day 9 at 14:03:07 gives "20130509140307".
                            TranData(2) = (EvC0Packet.ushortEventYear & IIf(EvC0Packet.strEventMonths.Length = 1, "0" & EvC0Packet.strEventMonths, EvC0Packet.strEventMonths) _
                          & IIf(EvC0Packet.strEventDay.Length = 1, "0" & EvC0Packet.strEventDay, EvC0Packet.strEventDay) _
                          & IIf(EvC0Packet.strEventTimeHour.Length = 1, "0" & EvC0Packet.strEventTimeHour, EvC0Packet.strEventTimeHour) _
                          & IIf(EvC0Packet.strEventTimeMinutes.Length = 1, "0" & EvC0Packet.strEventTimeMinutes, EvC0Packet.strEventTimeMinutes) _
                          & IIf(EvC0Packet.strEventTimeSecond.Length = 1, "0" & EvC0Packet.strEventTimeSecond, EvC0Packet.strEventTimeSecond))


                            TranData(3) = "" 'CardNo
                            TranData(4) = "" 'PW
                            TranData(5) = "" 'ID Type
                            TranData(6) = "" 'Mode
                            TranData(7) = "" 'Reader NO
                            TranData(8) = "" 'Count Value
                            ' Slot 9 gets the system type from byte 41 and slot 10 the system
                            ' number from byte 42. Slot 11 stays empty because this event has no
                            ' third field.
                            TranData(9) = EvC0Packet.strSystemType 'System Type
                            TranData(10) = EvC0Packet.strSystemNumber 'System Number
                            TranData(11) = ""
                            ' Slots 12 to 15 join the status, four-byte, relay and arm texts in
                            ' the same order as in the other branches.
                            TranData(12) = (EvC0Packet.str4StatusD8X(0) & EvC0Packet.str4StatusD8X(1) & EvC0Packet.str4StatusD8X(2) & EvC0Packet.str4StatusD8X(3) _
                                              & EvC0Packet.str4StatusD8X(4) & EvC0Packet.str4StatusD8X(5) & EvC0Packet.str4StatusD8X(6) & EvC0Packet.str4StatusD8X(7) _
                                              & EvC0Packet.str4StatusD8X(8) & EvC0Packet.str4StatusD8X(9) & EvC0Packet.str4StatusD8X(10) & EvC0Packet.str4StatusD8X(11) _
                                              & EvC0Packet.str4StatusD8X(12) & EvC0Packet.str4StatusD8X(13) & EvC0Packet.str4StatusD8X(14) & EvC0Packet.str4StatusD8X(15))  ' 4 STATUS D8X
                            TranData(13) = EvC0Packet.str2StatusD8X(0) & EvC0Packet.str2StatusD8X(1) & EvC0Packet.str2StatusD8X(2) & EvC0Packet.str2StatusD8X(3) ' 2 STATUS D8X
                            TranData(14) = (EvC0Packet.strRelayStatusD8X(0) & EvC0Packet.strRelayStatusD8X(1) & EvC0Packet.strRelayStatusD8X(2) & EvC0Packet.strRelayStatusD8X(3) _
                                            & EvC0Packet.strRelayStatusD8X(4) & EvC0Packet.strRelayStatusD8X(5) & EvC0Packet.strRelayStatusD8X(6) & EvC0Packet.strRelayStatusD8X(7))       'RELAY STATUS D8X
                            TranData(15) = (EvC0Packet.strArmStatusD8X(0) & EvC0Packet.strArmStatusD8X(1) & EvC0Packet.strArmStatusD8X(2) & EvC0Packet.strArmStatusD8X(3) _
                                            & EvC0Packet.strArmStatusD8X(4) & EvC0Packet.strArmStatusD8X(5) & EvC0Packet.strArmStatusD8X(6) & EvC0Packet.strArmStatusD8X(7)) 'strArmStatusD8X 


                            ' Slots 16 to 31 hold the four extension blocks, four slots per block,
                            ' as in the other branches.
                            TranData(16) = EvC0Packet.strExtType1(0)
                            TranData(17) = EvC0Packet.strExtIndex1(0)

                            TranData(18) = (EvC0Packet.strExt4InputStatusOrOutputStatus1(0) & EvC0Packet.strExt4InputStatusOrOutputStatus1(1) & EvC0Packet.strExt4InputStatusOrOutputStatus1(2) & EvC0Packet.strExt4InputStatusOrOutputStatus1(3) & EvC0Packet.strExt4InputStatusOrOutputStatus1(4) & EvC0Packet.strExt4InputStatusOrOutputStatus1(5) & EvC0Packet.strExt4InputStatusOrOutputStatus1(6) & EvC0Packet.strExt4InputStatusOrOutputStatus1(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus1(8) & EvC0Packet.strExt4InputStatusOrOutputStatus1(9) & EvC0Packet.strExt4InputStatusOrOutputStatus1(10) & EvC0Packet.strExt4InputStatusOrOutputStatus1(11) & EvC0Packet.strExt4InputStatusOrOutputStatus1(12) & EvC0Packet.strExt4InputStatusOrOutputStatus1(13) & EvC0Packet.strExt4InputStatusOrOutputStatus1(14) & EvC0Packet.strExt4InputStatusOrOutputStatus1(15))

                            TranData(19) = EvC0Packet.strExt2InputStatus1(0) & EvC0Packet.strExt2InputStatus1(1) & EvC0Packet.strExt2InputStatus1(2) & EvC0Packet.strExt2InputStatus1(3)

                            TranData(20) = EvC0Packet.strExtType2(0)
                            TranData(21) = EvC0Packet.strExtIndex2(0)

                            TranData(22) = (EvC0Packet.strExt4InputStatusOrOutputStatus2(0) & EvC0Packet.strExt4InputStatusOrOutputStatus2(1) & EvC0Packet.strExt4InputStatusOrOutputStatus2(2) & EvC0Packet.strExt4InputStatusOrOutputStatus2(3) & EvC0Packet.strExt4InputStatusOrOutputStatus2(4) & EvC0Packet.strExt4InputStatusOrOutputStatus2(5) & EvC0Packet.strExt4InputStatusOrOutputStatus2(6) & EvC0Packet.strExt4InputStatusOrOutputStatus2(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus2(8) & EvC0Packet.strExt4InputStatusOrOutputStatus2(9) & EvC0Packet.strExt4InputStatusOrOutputStatus2(10) & EvC0Packet.strExt4InputStatusOrOutputStatus2(11) & EvC0Packet.strExt4InputStatusOrOutputStatus2(12) & EvC0Packet.strExt4InputStatusOrOutputStatus2(13) & EvC0Packet.strExt4InputStatusOrOutputStatus2(14) & EvC0Packet.strExt4InputStatusOrOutputStatus2(15))


                            TranData(23) = EvC0Packet.strExt2InputStatus2(0) & EvC0Packet.strExt2InputStatus2(1) & EvC0Packet.strExt2InputStatus2(2) & EvC0Packet.strExt2InputStatus2(3)

                            TranData(24) = EvC0Packet.strExtType3(0)
                            TranData(25) = EvC0Packet.strExtIndex3(0)

                            TranData(26) = (EvC0Packet.strExt4InputStatusOrOutputStatus3(0) & EvC0Packet.strExt4InputStatusOrOutputStatus3(1) & EvC0Packet.strExt4InputStatusOrOutputStatus3(2) & EvC0Packet.strExt4InputStatusOrOutputStatus3(3) & EvC0Packet.strExt4InputStatusOrOutputStatus3(4) & EvC0Packet.strExt4InputStatusOrOutputStatus3(5) & EvC0Packet.strExt4InputStatusOrOutputStatus3(6) & EvC0Packet.strExt4InputStatusOrOutputStatus3(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus3(8) & EvC0Packet.strExt4InputStatusOrOutputStatus3(9) & EvC0Packet.strExt4InputStatusOrOutputStatus3(10) & EvC0Packet.strExt4InputStatusOrOutputStatus3(11) & EvC0Packet.strExt4InputStatusOrOutputStatus3(12) & EvC0Packet.strExt4InputStatusOrOutputStatus3(13) & EvC0Packet.strExt4InputStatusOrOutputStatus3(14) & EvC0Packet.strExt4InputStatusOrOutputStatus3(15))


                            TranData(27) = EvC0Packet.strExt2InputStatus3(0) & EvC0Packet.strExt2InputStatus3(1) & EvC0Packet.strExt2InputStatus3(2) & EvC0Packet.strExt2InputStatus3(3)
                            TranData(28) = EvC0Packet.strExtType4(0)
                            TranData(29) = EvC0Packet.strExtIndex4(0)

                            TranData(30) = (EvC0Packet.strExt4InputStatusOrOutputStatus4(0) & EvC0Packet.strExt4InputStatusOrOutputStatus4(1) & EvC0Packet.strExt4InputStatusOrOutputStatus4(2) & EvC0Packet.strExt4InputStatusOrOutputStatus4(3) & EvC0Packet.strExt4InputStatusOrOutputStatus4(4) & EvC0Packet.strExt4InputStatusOrOutputStatus4(5) & EvC0Packet.strExt4InputStatusOrOutputStatus4(6) & EvC0Packet.strExt4InputStatusOrOutputStatus4(7) _
                             & EvC0Packet.strExt4InputStatusOrOutputStatus4(8) & EvC0Packet.strExt4InputStatusOrOutputStatus4(9) & EvC0Packet.strExt4InputStatusOrOutputStatus4(10) & EvC0Packet.strExt4InputStatusOrOutputStatus4(11) & EvC0Packet.strExt4InputStatusOrOutputStatus4(12) & EvC0Packet.strExt4InputStatusOrOutputStatus4(13) & EvC0Packet.strExt4InputStatusOrOutputStatus4(14) & EvC0Packet.strExt4InputStatusOrOutputStatus4(15))


                            TranData(31) = EvC0Packet.strExt2InputStatus4(0) & EvC0Packet.strExt2InputStatus4(1) & EvC0Packet.strExt2InputStatus4(2) & EvC0Packet.strExt2InputStatus4(3)


                            '투명도어일경우 이벤트 화면에 표시 X
                            If EvC0Packet.strEventStatus <> "1" Then
                                ' This line is reached for every status text other than "1". A
                                ' byte 32 of 1 skips the insert, while values such as 0, 2 or 11
                                ' are inserted. The row is still fully built first, so a truncated
                                ' packet is logged whether or not its status would have passed
                                ' this test.
                                CyteTecModuleForm.InsertTrancationData(TranData)
                            End If

                            EvC0Packet = Nothing

                        ' A byte 31 of 4 marks a system status report. No date or status byte is
                        ' read, so slots 1 and 2 of its row are left empty.
                        Case "4"


                            '시스템상태값 부분 파싱


                            Dim EvC0Packet As New modPacketClass.PacketSystemStatusReceive

                            With EvC0Packet
                                ' Bytes 28 to 31 are the only ones read before byte 62 in this
                                ' branch; bytes 32 to 61 are skipped.
                                .strDataType = Chr(byteData(29)) + Chr(byteData(28))
                                .strAliveFlag = New Decimal(byteData(30))
                                .strEventType = New Decimal(byteData(31))

                                ' The shared status block, 62 to 77, is read as in the event
                                ' branches, followed by 78 to 97.
                                .str4StatusD8X(0) = New Decimal(byteData(62))
                                .str4StatusD8X(1) = New Decimal(byteData(63))
                                .str4StatusD8X(2) = New Decimal(byteData(64))
                                .str4StatusD8X(3) = New Decimal(byteData(65))
                                .str4StatusD8X(4) = New Decimal(byteData(66))
                                .str4StatusD8X(5) = New Decimal(byteData(67))
                                .str4StatusD8X(6) = New Decimal(byteData(68))
                                .str4StatusD8X(7) = New Decimal(byteData(69))
                                .str4StatusD8X(8) = New Decimal(byteData(70))
                                .str4StatusD8X(9) = New Decimal(byteData(71))
                                .str4StatusD8X(10) = New Decimal(byteData(72))
                                .str4StatusD8X(11) = New Decimal(byteData(73))
                                .str4StatusD8X(12) = New Decimal(byteData(74))
                                .str4StatusD8X(13) = New Decimal(byteData(75))
                                .str4StatusD8X(14) = New Decimal(byteData(76))
                                .str4StatusD8X(15) = New Decimal(byteData(77))

                                .str2StatusD8X(0) = New Decimal(byteData(78))
                                .str2StatusD8X(1) = New Decimal(byteData(79))
                                .str2StatusD8X(2) = New Decimal(byteData(80))
                                .str2StatusD8X(3) = New Decimal(byteData(81))


                                .strRelayStatusD8X(0) = New Decimal(byteData(82))
                                .strRelayStatusD8X(1) = New Decimal(byteData(83))
                                .strRelayStatusD8X(2) = New Decimal(byteData(84))
                                .strRelayStatusD8X(3) = New Decimal(byteData(85))
                                .strRelayStatusD8X(4) = New Decimal(byteData(86))
                                .strRelayStatusD8X(5) = New Decimal(byteData(87))
                                .strRelayStatusD8X(6) = New Decimal(byteData(88))
                                .strRelayStatusD8X(7) = New Decimal(byteData(89))


                                .strArmStatusD8X(0) = New Decimal(byteData(90))
                                .strArmStatusD8X(1) = New Decimal(byteData(91))
                                .strArmStatusD8X(2) = New Decimal(byteData(92))
                                .strArmStatusD8X(3) = New Decimal(byteData(93))
                                .strArmStatusD8X(4) = New Decimal(byteData(94))
                                .strArmStatusD8X(5) = New Decimal(byteData(95))
                                .strArmStatusD8X(6) = New Decimal(byteData(96))
                                .strArmStatusD8X(7) = New Decimal(byteData(97))


                                '1번째 Ext타입 
                                .strExtType1(0) = New Decimal(byteData(98))
                                ' The first extension block, bytes 98 to 119, uses the same
                                ' 22-byte layout.
                                .strExtIndex1(0) = New Decimal(byteData(99))
                                'EXTTYPE1에 슬롯번호

                                '1번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus1(0) = New Decimal(byteData(100))
                                .strExt4InputStatusOrOutputStatus1(1) = New Decimal(byteData(101))
                                .strExt4InputStatusOrOutputStatus1(2) = New Decimal(byteData(102))
                                .strExt4InputStatusOrOutputStatus1(3) = New Decimal(byteData(103))
                                .strExt4InputStatusOrOutputStatus1(4) = New Decimal(byteData(104))
                                .strExt4InputStatusOrOutputStatus1(5) = New Decimal(byteData(105))
                                .strExt4InputStatusOrOutputStatus1(6) = New Decimal(byteData(106))
                                .strExt4InputStatusOrOutputStatus1(7) = New Decimal(byteData(107))

                                .strExt4InputStatusOrOutputStatus1(8) = New Decimal(byteData(108))
                                .strExt4InputStatusOrOutputStatus1(9) = New Decimal(byteData(109))
                                .strExt4InputStatusOrOutputStatus1(10) = New Decimal(byteData(110))
                                .strExt4InputStatusOrOutputStatus1(11) = New Decimal(byteData(111))
                                .strExt4InputStatusOrOutputStatus1(12) = New Decimal(byteData(112))
                                .strExt4InputStatusOrOutputStatus1(13) = New Decimal(byteData(113))
                                .strExt4InputStatusOrOutputStatus1(14) = New Decimal(byteData(114))
                                .strExt4InputStatusOrOutputStatus1(15) = New Decimal(byteData(115))


                                '1번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus1(0) = New Decimal(byteData(116))
                                .strExt2InputStatus1(1) = New Decimal(byteData(117))
                                .strExt2InputStatus1(2) = New Decimal(byteData(118))
                                .strExt2InputStatus1(3) = New Decimal(byteData(119))

                                '2번째 Ext타입 
                                .strExtType2(0) = New Decimal(byteData(120))
                                ' The second extension block spans bytes 120 to 141.
                                .strExtIndex2(0) = New Decimal(byteData(121))
                                'EXTTYPE2에 슬롯번호

                                '2번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus2(0) = New Decimal(byteData(122))
                                .strExt4InputStatusOrOutputStatus2(1) = New Decimal(byteData(123))
                                .strExt4InputStatusOrOutputStatus2(2) = New Decimal(byteData(124))
                                .strExt4InputStatusOrOutputStatus2(3) = New Decimal(byteData(125))
                                .strExt4InputStatusOrOutputStatus2(4) = New Decimal(byteData(126))
                                .strExt4InputStatusOrOutputStatus2(5) = New Decimal(byteData(127))
                                .strExt4InputStatusOrOutputStatus2(6) = New Decimal(byteData(128))
                                .strExt4InputStatusOrOutputStatus2(7) = New Decimal(byteData(129))

                                .strExt4InputStatusOrOutputStatus2(8) = New Decimal(byteData(130))
                                .strExt4InputStatusOrOutputStatus2(9) = New Decimal(byteData(131))
                                .strExt4InputStatusOrOutputStatus2(10) = New Decimal(byteData(132))
                                .strExt4InputStatusOrOutputStatus2(11) = New Decimal(byteData(133))
                                .strExt4InputStatusOrOutputStatus2(12) = New Decimal(byteData(134))
                                .strExt4InputStatusOrOutputStatus2(13) = New Decimal(byteData(135))
                                .strExt4InputStatusOrOutputStatus2(14) = New Decimal(byteData(136))
                                .strExt4InputStatusOrOutputStatus2(15) = New Decimal(byteData(137))


                                '2번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus2(0) = New Decimal(byteData(138))
                                .strExt2InputStatus2(1) = New Decimal(byteData(139))
                                .strExt2InputStatus2(2) = New Decimal(byteData(140))
                                .strExt2InputStatus2(3) = New Decimal(byteData(141))


                                '3번째 Ext타입 
                                .strExtType3(0) = New Decimal(byteData(142))
                                ' The third extension block spans bytes 142 to 163.
                                .strExtIndex3(0) = New Decimal(byteData(143))
                                'EXTTYPE3에 슬롯번호

                                '3번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus3(0) = New Decimal(byteData(144))
                                .strExt4InputStatusOrOutputStatus3(1) = New Decimal(byteData(145))
                                .strExt4InputStatusOrOutputStatus3(2) = New Decimal(byteData(146))
                                .strExt4InputStatusOrOutputStatus3(3) = New Decimal(byteData(147))
                                .strExt4InputStatusOrOutputStatus3(4) = New Decimal(byteData(148))
                                .strExt4InputStatusOrOutputStatus3(5) = New Decimal(byteData(149))
                                .strExt4InputStatusOrOutputStatus3(6) = New Decimal(byteData(150))
                                .strExt4InputStatusOrOutputStatus3(7) = New Decimal(byteData(151))

                                .strExt4InputStatusOrOutputStatus3(8) = New Decimal(byteData(152))
                                .strExt4InputStatusOrOutputStatus3(9) = New Decimal(byteData(153))
                                .strExt4InputStatusOrOutputStatus3(10) = New Decimal(byteData(154))
                                .strExt4InputStatusOrOutputStatus3(11) = New Decimal(byteData(155))
                                .strExt4InputStatusOrOutputStatus3(12) = New Decimal(byteData(156))
                                .strExt4InputStatusOrOutputStatus3(13) = New Decimal(byteData(157))
                                .strExt4InputStatusOrOutputStatus3(14) = New Decimal(byteData(158))
                                .strExt4InputStatusOrOutputStatus3(15) = New Decimal(byteData(159))


                                '3번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus3(0) = New Decimal(byteData(160))
                                .strExt2InputStatus3(1) = New Decimal(byteData(161))
                                .strExt2InputStatus3(2) = New Decimal(byteData(162))
                                .strExt2InputStatus3(3) = New Decimal(byteData(163))


                                '4번째 Ext타입 
                                .strExtType4(0) = New Decimal(byteData(164))
                                ' The fourth extension block spans bytes 164 to 185, so this
                                ' branch also needs at least 186 bytes.
                                .strExtIndex4(0) = New Decimal(byteData(165))
                                'EXTTYPE4에 슬롯번호

                                '4번째 Ext 신호종류 4종류 .
                                .strExt4InputStatusOrOutputStatus4(0) = New Decimal(byteData(166))
                                .strExt4InputStatusOrOutputStatus4(1) = New Decimal(byteData(167))
                                .strExt4InputStatusOrOutputStatus4(2) = New Decimal(byteData(168))
                                .strExt4InputStatusOrOutputStatus4(3) = New Decimal(byteData(169))
                                .strExt4InputStatusOrOutputStatus4(4) = New Decimal(byteData(170))
                                .strExt4InputStatusOrOutputStatus4(5) = New Decimal(byteData(171))
                                .strExt4InputStatusOrOutputStatus4(6) = New Decimal(byteData(172))
                                .strExt4InputStatusOrOutputStatus4(7) = New Decimal(byteData(173))

                                .strExt4InputStatusOrOutputStatus4(8) = New Decimal(byteData(174))
                                .strExt4InputStatusOrOutputStatus4(9) = New Decimal(byteData(175))
                                .strExt4InputStatusOrOutputStatus4(10) = New Decimal(byteData(176))
                                .strExt4InputStatusOrOutputStatus4(11) = New Decimal(byteData(177))
                                .strExt4InputStatusOrOutputStatus4(12) = New Decimal(byteData(178))
                                .strExt4InputStatusOrOutputStatus4(13) = New Decimal(byteData(179))
                                .strExt4InputStatusOrOutputStatus4(14) = New Decimal(byteData(180))
                                .strExt4InputStatusOrOutputStatus4(15) = New Decimal(byteData(181))


                                '4번째 Ext 입력 신호 4종류.

                                .strExt2InputStatus4(0) = New Decimal(byteData(182))
                                .strExt2InputStatus4(1) = New Decimal(byteData(183))
                                .strExt2InputStatus4(2) = New Decimal(byteData(184))
                                .strExt2InputStatus4(3) = New Decimal(byteData(185))

                                'D8X D5X DX
                            End With
                            ' The row fills slot 0 and slots 12 to 31; slots 1 to 11 are empty
                            ' strings.
                            Dim TranData(31) As String

                            ' Slot 0 is "4" for every row built here, because byte 31 chose this
                            ' branch.
                            TranData(0) = EvC0Packet.strEventType

                            ' Slot 1 stays empty because no status byte is read for this packet
                            ' type, and slot 2 stays empty because no timestamp is read.
                            TranData(1) = ""

                            TranData(2) = ""
                            TranData(3) = "" 'CardNo
                            TranData(4) = "" 'PW
                            TranData(5) = "" 'ID Type
                            TranData(6) = "" 'Mode
                            TranData(7) = "" 'Reader NO
                            TranData(8) = "" 'Count Value
                            TranData(9) = ""
                            TranData(10) = ""
                            TranData(11) = ""
                            ' Slots 12 to 15 join the status, four-byte, relay and arm texts in
                            ' the same order as the event rows, so consumers can read them at the
                            ' same positions.
                            TranData(12) = (EvC0Packet.str4StatusD8X(0) & EvC0Packet.str4StatusD8X(1) & EvC0Packet.str4StatusD8X(2) & EvC0Packet.str4StatusD8X(3) _
                                    & EvC0Packet.str4StatusD8X(4) & EvC0Packet.str4StatusD8X(5) & EvC0Packet.str4StatusD8X(6) & EvC0Packet.str4StatusD8X(7) _
                                    & EvC0Packet.str4StatusD8X(8) & EvC0Packet.str4StatusD8X(9) & EvC0Packet.str4StatusD8X(10) & EvC0Packet.str4StatusD8X(11) _
                                    & EvC0Packet.str4StatusD8X(12) & EvC0Packet.str4StatusD8X(13) & EvC0Packet.str4StatusD8X(14) & EvC0Packet.str4StatusD8X(15))  ' 4 STATUS D8X
                            TranData(13) = EvC0Packet.str2StatusD8X(0) & EvC0Packet.str2StatusD8X(1) & EvC0Packet.str2StatusD8X(2) & EvC0Packet.str2StatusD8X(3) ' 2 STATUS D8X
                            TranData(14) = (EvC0Packet.strRelayStatusD8X(0) & EvC0Packet.strRelayStatusD8X(1) & EvC0Packet.strRelayStatusD8X(2) & EvC0Packet.strRelayStatusD8X(3) _
                                            & EvC0Packet.strRelayStatusD8X(4) & EvC0Packet.strRelayStatusD8X(5) & EvC0Packet.strRelayStatusD8X(6) & EvC0Packet.strRelayStatusD8X(7))       'RELAY STATUS D8X
                            TranData(15) = (EvC0Packet.strArmStatusD8X(0) & EvC0Packet.strArmStatusD8X(1) & EvC0Packet.strArmStatusD8X(2) & EvC0Packet.strArmStatusD8X(3) _
                                            & EvC0Packet.strArmStatusD8X(4) & EvC0Packet.strArmStatusD8X(5) & EvC0Packet.strArmStatusD8X(6) & EvC0Packet.strArmStatusD8X(7)) 'strArmStatusD8X 

                            ' Slots 16 to 31 hold the four extension blocks in the same four-slot
                            ' pattern as the other branches.
                            TranData(16) = EvC0Packet.strExtType1(0)
                            TranData(17) = EvC0Packet.strExtIndex1(0)

                            TranData(18) = (EvC0Packet.strExt4InputStatusOrOutputStatus1(0) & EvC0Packet.strExt4InputStatusOrOutputStatus1(1) & EvC0Packet.strExt4InputStatusOrOutputStatus1(2) & EvC0Packet.strExt4InputStatusOrOutputStatus1(3) & EvC0Packet.strExt4InputStatusOrOutputStatus1(4) & EvC0Packet.strExt4InputStatusOrOutputStatus1(5) & EvC0Packet.strExt4InputStatusOrOutputStatus1(6) & EvC0Packet.strExt4InputStatusOrOutputStatus1(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus1(8) & EvC0Packet.strExt4InputStatusOrOutputStatus1(9) & EvC0Packet.strExt4InputStatusOrOutputStatus1(10) & EvC0Packet.strExt4InputStatusOrOutputStatus1(11) & EvC0Packet.strExt4InputStatusOrOutputStatus1(12) & EvC0Packet.strExt4InputStatusOrOutputStatus1(13) & EvC0Packet.strExt4InputStatusOrOutputStatus1(14) & EvC0Packet.strExt4InputStatusOrOutputStatus1(15))

                            TranData(19) = EvC0Packet.strExt2InputStatus1(0) & EvC0Packet.strExt2InputStatus1(1) & EvC0Packet.strExt2InputStatus1(2) & EvC0Packet.strExt2InputStatus1(3)

                            TranData(20) = EvC0Packet.strExtType2(0)
                            TranData(21) = EvC0Packet.strExtIndex2(0)

                            TranData(22) = (EvC0Packet.strExt4InputStatusOrOutputStatus2(0) & EvC0Packet.strExt4InputStatusOrOutputStatus2(1) & EvC0Packet.strExt4InputStatusOrOutputStatus2(2) & EvC0Packet.strExt4InputStatusOrOutputStatus2(3) & EvC0Packet.strExt4InputStatusOrOutputStatus2(4) & EvC0Packet.strExt4InputStatusOrOutputStatus2(5) & EvC0Packet.strExt4InputStatusOrOutputStatus2(6) & EvC0Packet.strExt4InputStatusOrOutputStatus2(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus2(8) & EvC0Packet.strExt4InputStatusOrOutputStatus2(9) & EvC0Packet.strExt4InputStatusOrOutputStatus2(10) & EvC0Packet.strExt4InputStatusOrOutputStatus2(11) & EvC0Packet.strExt4InputStatusOrOutputStatus2(12) & EvC0Packet.strExt4InputStatusOrOutputStatus2(13) & EvC0Packet.strExt4InputStatusOrOutputStatus2(14) & EvC0Packet.strExt4InputStatusOrOutputStatus2(15))

                            TranData(23) = EvC0Packet.strExt2InputStatus2(0) & EvC0Packet.strExt2InputStatus2(1) & EvC0Packet.strExt2InputStatus2(2) & EvC0Packet.strExt2InputStatus2(3)

                            TranData(24) = EvC0Packet.strExtType3(0)
                            TranData(25) = EvC0Packet.strExtIndex3(0)

                            TranData(26) = (EvC0Packet.strExt4InputStatusOrOutputStatus3(0) & EvC0Packet.strExt4InputStatusOrOutputStatus3(1) & EvC0Packet.strExt4InputStatusOrOutputStatus3(2) & EvC0Packet.strExt4InputStatusOrOutputStatus3(3) & EvC0Packet.strExt4InputStatusOrOutputStatus3(4) & EvC0Packet.strExt4InputStatusOrOutputStatus3(5) & EvC0Packet.strExt4InputStatusOrOutputStatus3(6) & EvC0Packet.strExt4InputStatusOrOutputStatus3(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus3(8) & EvC0Packet.strExt4InputStatusOrOutputStatus3(9) & EvC0Packet.strExt4InputStatusOrOutputStatus3(10) & EvC0Packet.strExt4InputStatusOrOutputStatus3(11) & EvC0Packet.strExt4InputStatusOrOutputStatus3(12) & EvC0Packet.strExt4InputStatusOrOutputStatus3(13) & EvC0Packet.strExt4InputStatusOrOutputStatus3(14) & EvC0Packet.strExt4InputStatusOrOutputStatus3(15))

                            TranData(27) = EvC0Packet.strExt2InputStatus3(0) & EvC0Packet.strExt2InputStatus3(1) & EvC0Packet.strExt2InputStatus3(2) & EvC0Packet.strExt2InputStatus3(3)
                            TranData(28) = EvC0Packet.strExtType4(0)
                            TranData(29) = EvC0Packet.strExtIndex4(0)

                            TranData(30) = (EvC0Packet.strExt4InputStatusOrOutputStatus4(0) & EvC0Packet.strExt4InputStatusOrOutputStatus4(1) & EvC0Packet.strExt4InputStatusOrOutputStatus4(2) & EvC0Packet.strExt4InputStatusOrOutputStatus4(3) & EvC0Packet.strExt4InputStatusOrOutputStatus4(4) & EvC0Packet.strExt4InputStatusOrOutputStatus4(5) & EvC0Packet.strExt4InputStatusOrOutputStatus4(6) & EvC0Packet.strExt4InputStatusOrOutputStatus4(7) _
               & EvC0Packet.strExt4InputStatusOrOutputStatus4(8) & EvC0Packet.strExt4InputStatusOrOutputStatus4(9) & EvC0Packet.strExt4InputStatusOrOutputStatus4(10) & EvC0Packet.strExt4InputStatusOrOutputStatus4(11) & EvC0Packet.strExt4InputStatusOrOutputStatus4(12) & EvC0Packet.strExt4InputStatusOrOutputStatus4(13) & EvC0Packet.strExt4InputStatusOrOutputStatus4(14) & EvC0Packet.strExt4InputStatusOrOutputStatus4(15))

                            TranData(31) = EvC0Packet.strExt2InputStatus4(0) & EvC0Packet.strExt2InputStatus4(1) & EvC0Packet.strExt2InputStatus4(2) & EvC0Packet.strExt2InputStatus4(3)


                            ' Status rows are inserted without any condition once every read has
                            ' succeeded.
                            CyteTecModuleForm.InsertTrancationData(TranData)

                            EvC0Packet = Nothing

                    End Select

                ' EVC1 replies are only decoded when the header's size field is 31. With any other
                ' size nothing happens and nothing is logged.
                Case "EVC1"

                    ' The size comes from bytes 1 and 2 of the header. The reads below go up to
                    ' byte 31, so the array needs at least 32 elements; a shorter one throws and
                    ' is logged by the Catch.
                    If EvC0PacketHeader.ushortTotalPacketSize = 31 Then
                        '에러메세지.

                        Dim ParsingErrorAck As New modPacketClass.PacketErrorReceive

                        ' The two result characters are taken in reverse, byte 31 first and then
                        ' byte 30, matching the reversal used for the other character fields.
                        ParsingErrorAck.byteErrorName(0) = byteData(31)
                        ParsingErrorAck.byteErrorName(1) = byteData(30)
                        ' Bytes 28 and 29 form a signed 16-bit code in host byte order, stored in
                        ' an unsigned field, so 0x2A, 0x00 gives 42 on a little-endian host.
                        ParsingErrorAck.ushortErrorCode = BitConverter.ToInt16(byteData, 28)


                        ' For example, bytes 30 and 31 holding 'K' and 'O' produce "OK" after the
                        ' reversal.
                        Dim strCommandType As String = Chr(ParsingErrorAck.byteErrorName(0)) + Chr(ParsingErrorAck.byteErrorName(1))
                        ' The code becomes decimal text through implicit conversion, so 42 gives
                        ' "42".
                        Dim strCommandNumber As String = ParsingErrorAck.ushortErrorCode

                        ' The code is left-padded with zeros to four digits, so "42" becomes
                        ' "0042" and "7" becomes "0007". A five-digit value such as 12345 matches
                        ' none of these branches and stays as it is.
                        If strCommandNumber.Length = 4 Then
                            strCommandNumber = strCommandNumber
                        ElseIf strCommandNumber.Length = 3 Then
                            strCommandNumber = "0" & strCommandNumber
                        ElseIf strCommandNumber.Length = 2 Then
                            strCommandNumber = "00" & strCommandNumber
                        ElseIf strCommandNumber.Length = 1 Then
                            strCommandNumber = "000" & strCommandNumber
                        End If

                        ' Only results other than "OK" are logged; an "OK" reply produces no
                        ' output at all.
                        If strCommandType <> "OK" Then
                            ' The log key combines the work ID, device ID, IP and port. For
                            ' example, a result "XY" with code 42 is logged as "EVC1 command error
                            ' : XY0042".
                            modCommLog.SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, "EVC1 command error : " & strCommandType & strCommandNumber)
                        End If
                    End If
                ' Any other command name falls here and is dropped with no action and no log
                ' entry.
                Case Else

            End Select

        Catch ex As Exception

            ' Any exception raised inside the dispatch ends up here, such as an index past the end
            ' of a short packet or a failure inside InsertTrancationData. Its full text, including
            ' the stack trace, is logged under the same connection key. The method then returns
            ' normally with no row inserted for that packet, and the caller is not told.
            modCommLog.SaveCommLog(gSystemWorkID & "-" & gDeviceID & " " & gIP & ":" & gPort, ex.ToString)
        End Try
    End Sub

End Module
