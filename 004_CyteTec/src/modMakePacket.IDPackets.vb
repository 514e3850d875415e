' Serializes card-ID records held in module-level variables into flat byte arrays: registration,
' deletion, a batch-receive request and access-group settings. None of the functions takes
' parameters, so callers must fill the matching shared record or list before calling, and each
' call returns a newly allocated array. The shared gDeviceType string picks between a 101-byte and
' a 129-byte registration layout. Multi-byte numbers are split with BitConverter, so they follow
' the host's byte order. The batch variants place fixed-size records back to back, with no header
' or count.
Option Strict On
Option Explicit On

Partial Module modMakePacket

#Region "Packet ID Define"

#Region "ID 정보 설정"


    ''' <summary>
    ''' Registration Packet Make
    ''' </summary>
    Public Function MakePacketIDRegistration1() As Byte()
        ' A new array is allocated on every call, so the caller owns the result and later calls do
        ' not alter it.
        Dim FinalPacket As Byte()
        ' Scratch buffer for BitConverter output, reassigned for each multi-byte field; only its
        ' first two or four bytes are copied out.
        Dim tempbyte As Byte()

        ' ReDim takes the upper bound, so 100 gives 101 bytes and 128 gives 129. The 28-byte
        ' difference is four extra 5-byte count slots (20) plus four extra 2-byte group pairs (8).
        If modAsyncClientSocket.gDeviceType = "CD4X" Or modAsyncClientSocket.gDeviceType = "CD2S" Then
            ReDim FinalPacket(100)
        Else
            ReDim FinalPacket(128)
        End If

        ' Bytes 0-9 hold the card number, copied byte for byte; byteCardNo must have at least ten
        ' elements or an IndexOutOfRangeException is raised.
        FinalPacket(0) = myPacketIDRegistration1.byteCardNo(0)
        FinalPacket(1) = myPacketIDRegistration1.byteCardNo(1)
        FinalPacket(2) = myPacketIDRegistration1.byteCardNo(2)
        FinalPacket(3) = myPacketIDRegistration1.byteCardNo(3)
        FinalPacket(4) = myPacketIDRegistration1.byteCardNo(4)
        FinalPacket(5) = myPacketIDRegistration1.byteCardNo(5)
        FinalPacket(6) = myPacketIDRegistration1.byteCardNo(6)
        FinalPacket(7) = myPacketIDRegistration1.byteCardNo(7)
        FinalPacket(8) = myPacketIDRegistration1.byteCardNo(8)
        FinalPacket(9) = myPacketIDRegistration1.byteCardNo(9)
        ' Bytes 10-13 hold the password; bytePassword needs at least four elements.
        FinalPacket(10) = myPacketIDRegistration1.bytePassword(0)
        FinalPacket(11) = myPacketIDRegistration1.bytePassword(1)
        FinalPacket(12) = myPacketIDRegistration1.bytePassword(2)
        FinalPacket(13) = myPacketIDRegistration1.bytePassword(3)
        FinalPacket(14) = myPacketIDRegistration1.byteIDType
        FinalPacket(15) = myPacketIDRegistration1.byteReserved
        ' Ten 2-byte access-group numbers fill bytes 16-35, in BitConverter.IsLittleEndian order.
        ' On a little-endian host, group 300 (0x012C) becomes 0x2C at byte 16 and 0x01 at byte 17.
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup1)
        FinalPacket(16) = tempbyte(0)
        FinalPacket(17) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup2)
        FinalPacket(18) = tempbyte(0)
        FinalPacket(19) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup3)
        FinalPacket(20) = tempbyte(0)
        FinalPacket(21) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup4)
        FinalPacket(22) = tempbyte(0)
        FinalPacket(23) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup5)
        FinalPacket(24) = tempbyte(0)
        FinalPacket(25) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup6)
        FinalPacket(26) = tempbyte(0)
        FinalPacket(27) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup7)
        FinalPacket(28) = tempbyte(0)
        FinalPacket(29) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup8)
        FinalPacket(30) = tempbyte(0)
        FinalPacket(31) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup9)
        FinalPacket(32) = tempbyte(0)
        FinalPacket(33) = tempbyte(1)
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAccessGroup10)
        FinalPacket(34) = tempbyte(0)
        FinalPacket(35) = tempbyte(1)
        ' Bytes 36-41 are six single-byte access settings, written in the same order as the
        ' record's fields.
        FinalPacket(36) = myPacketIDRegistration1.byteAccessMode
        FinalPacket(37) = myPacketIDRegistration1.byteAccessLevel
        FinalPacket(38) = myPacketIDRegistration1.byteAccessModeLevel
        FinalPacket(39) = myPacketIDRegistration1.byteAccessPinLevel
        FinalPacket(40) = myPacketIDRegistration1.byteVisitorLevel
        FinalPacket(41) = myPacketIDRegistration1.byteIDArmLevel
        ' The start date is stored as day, then month, then a 2-byte year at 44-45, which reverses
        ' the usual year-month-day order.
        FinalPacket(42) = myPacketIDRegistration1.byteStartDateDay
        FinalPacket(43) = myPacketIDRegistration1.byteStartDateMonth
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortStartDateYear)
        FinalPacket(44) = tempbyte(0)
        FinalPacket(45) = tempbyte(1)
        ' Each time block is a reserved byte followed by second, minute and hour, smallest unit
        ' first. The same 4-byte pattern recurs for the end time and the APB time.
        FinalPacket(46) = myPacketIDRegistration1.byteStartTimeReserved1
        FinalPacket(47) = myPacketIDRegistration1.byteStartTimeSecond
        FinalPacket(48) = myPacketIDRegistration1.byteStartTimeMinutes
        FinalPacket(49) = myPacketIDRegistration1.byteStartTImeHour
        ' The end date and time at 50-57 repeat the 8-byte shape of the start block at 42-49.
        FinalPacket(50) = myPacketIDRegistration1.byteEndDateDay
        FinalPacket(51) = myPacketIDRegistration1.byteEndDateMonth
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortEndDateYear)
        FinalPacket(52) = tempbyte(0)
        FinalPacket(53) = tempbyte(1)
        FinalPacket(54) = myPacketIDRegistration1.byteEndTimeReserved1
        FinalPacket(55) = myPacketIDRegistration1.byteEndTimeSecond
        FinalPacket(56) = myPacketIDRegistration1.byteEndTimeMinutes
        FinalPacket(57) = myPacketIDRegistration1.byteEndTImeHour
        ' The APB settings take 58-61 and the APB date and time take 62-69 in the same 8-byte
        ' shape. Board and reader IDs follow at 70-71.
        FinalPacket(58) = myPacketIDRegistration1.byteAPBSet
        FinalPacket(59) = myPacketIDRegistration1.byteAPBMode
        FinalPacket(60) = myPacketIDRegistration1.byteAPBLevel
        FinalPacket(61) = myPacketIDRegistration1.byteAPBModeLevel
        FinalPacket(62) = myPacketIDRegistration1.byteAPBDateDay
        FinalPacket(63) = myPacketIDRegistration1.byteAPBDateMonth
        tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.ushortAPBDateYear)
        FinalPacket(64) = tempbyte(0)
        FinalPacket(65) = tempbyte(1)
        FinalPacket(66) = myPacketIDRegistration1.byteAPBTimeReserved
        FinalPacket(67) = myPacketIDRegistration1.byteAPBTimeSecond
        FinalPacket(68) = myPacketIDRegistration1.byteAPBTimeMinutes
        FinalPacket(69) = myPacketIDRegistration1.byteAPBTImeHour
        FinalPacket(70) = myPacketIDRegistration1.byteAPBBoardID
        FinalPacket(71) = myPacketIDRegistration1.byteAPBReaderID
        ' Byte 72 is the last byte shared by both layouts; everything from 73 on depends on the
        ' device type.
        FinalPacket(72) = myPacketIDRegistration1.byteCountType
        ' This test must stay identical to the sizing test above. If they disagreed, the long
        ' branch would write past index 100 of the 101-byte array.
        If modAsyncClientSocket.gDeviceType = "CD4X" Or modAsyncClientSocket.gDeviceType = "CD2S" Then
            ' Four count slots of 5 bytes each: a use flag, then a 4-byte unsigned value in host
            ' byte order. Slot k starts at 73 + 5k, so slot 3 starts at 88. byteCountUse and
            ' uintCountValue each need at least four elements.
            FinalPacket(73) = myPacketIDRegistration1.byteCountUse(0)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(0))
            FinalPacket(74) = tempbyte(0)
            FinalPacket(75) = tempbyte(1)
            FinalPacket(76) = tempbyte(2)
            FinalPacket(77) = tempbyte(3)
            FinalPacket(78) = myPacketIDRegistration1.byteCountUse(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(1))
            FinalPacket(79) = tempbyte(0)
            FinalPacket(80) = tempbyte(1)
            FinalPacket(81) = tempbyte(2)
            FinalPacket(82) = tempbyte(3)
            FinalPacket(83) = myPacketIDRegistration1.byteCountUse(2)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(2))
            FinalPacket(84) = tempbyte(0)
            FinalPacket(85) = tempbyte(1)
            FinalPacket(86) = tempbyte(2)
            FinalPacket(87) = tempbyte(3)
            FinalPacket(88) = myPacketIDRegistration1.byteCountUse(3)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(3))
            FinalPacket(89) = tempbyte(0)
            FinalPacket(90) = tempbyte(1)
            FinalPacket(91) = tempbyte(2)
            FinalPacket(92) = tempbyte(3)
            ' Four use/output-number pairs sit at 93 + 2k. Pair 3 ends at 100, the last index of
            ' the 101-byte array.
            FinalPacket(93) = myPacketIDRegistration1.byteGroupUse(0)
            FinalPacket(94) = myPacketIDRegistration1.byteGroupOutputNum(0)
            FinalPacket(95) = myPacketIDRegistration1.byteGroupUse(1)
            FinalPacket(96) = myPacketIDRegistration1.byteGroupOutputNum(1)
            FinalPacket(97) = myPacketIDRegistration1.byteGroupUse(2)
            FinalPacket(98) = myPacketIDRegistration1.byteGroupOutputNum(2)
            FinalPacket(99) = myPacketIDRegistration1.byteGroupUse(3)
            FinalPacket(100) = myPacketIDRegistration1.byteGroupOutputNum(3)
        Else
            ' The long layout uses the same 5-byte slot shape for eight slots over 73-112. Slot 7
            ' starts at 73 + 35 = 108, and the count arrays need at least eight elements.
            FinalPacket(73) = myPacketIDRegistration1.byteCountUse(0)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(0))
            FinalPacket(74) = tempbyte(0)
            FinalPacket(75) = tempbyte(1)
            FinalPacket(76) = tempbyte(2)
            FinalPacket(77) = tempbyte(3)
            FinalPacket(78) = myPacketIDRegistration1.byteCountUse(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(1))
            FinalPacket(79) = tempbyte(0)
            FinalPacket(80) = tempbyte(1)
            FinalPacket(81) = tempbyte(2)
            FinalPacket(82) = tempbyte(3)
            FinalPacket(83) = myPacketIDRegistration1.byteCountUse(2)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(2))
            FinalPacket(84) = tempbyte(0)
            FinalPacket(85) = tempbyte(1)
            FinalPacket(86) = tempbyte(2)
            FinalPacket(87) = tempbyte(3)
            FinalPacket(88) = myPacketIDRegistration1.byteCountUse(3)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(3))
            FinalPacket(89) = tempbyte(0)
            FinalPacket(90) = tempbyte(1)
            FinalPacket(91) = tempbyte(2)
            FinalPacket(92) = tempbyte(3)
            FinalPacket(93) = myPacketIDRegistration1.byteCountUse(4)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(4))
            FinalPacket(94) = tempbyte(0)
            FinalPacket(95) = tempbyte(1)
            FinalPacket(96) = tempbyte(2)
            FinalPacket(97) = tempbyte(3)
            FinalPacket(98) = myPacketIDRegistration1.byteCountUse(5)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(5))
            FinalPacket(99) = tempbyte(0)
            FinalPacket(100) = tempbyte(1)
            FinalPacket(101) = tempbyte(2)
            FinalPacket(102) = tempbyte(3)
            FinalPacket(103) = myPacketIDRegistration1.byteCountUse(6)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(6))
            FinalPacket(104) = tempbyte(0)
            FinalPacket(105) = tempbyte(1)
            FinalPacket(106) = tempbyte(2)
            FinalPacket(107) = tempbyte(3)
            FinalPacket(108) = myPacketIDRegistration1.byteCountUse(7)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1.uintCountValue(7))
            FinalPacket(109) = tempbyte(0)
            FinalPacket(110) = tempbyte(1)
            FinalPacket(111) = tempbyte(2)
            FinalPacket(112) = tempbyte(3)
            ' Eight group pairs occupy 113-128, pair k at 113 + 2k. Pair 7 lands on 127-128 and
            ' fills the 129-byte array exactly; both group arrays need eight elements.
            FinalPacket(113) = myPacketIDRegistration1.byteGroupUse(0)
            FinalPacket(114) = myPacketIDRegistration1.byteGroupOutputNum(0)
            FinalPacket(115) = myPacketIDRegistration1.byteGroupUse(1)
            FinalPacket(116) = myPacketIDRegistration1.byteGroupOutputNum(1)
            FinalPacket(117) = myPacketIDRegistration1.byteGroupUse(2)
            FinalPacket(118) = myPacketIDRegistration1.byteGroupOutputNum(2)
            FinalPacket(119) = myPacketIDRegistration1.byteGroupUse(3)
            FinalPacket(120) = myPacketIDRegistration1.byteGroupOutputNum(3)
            FinalPacket(121) = myPacketIDRegistration1.byteGroupUse(4)
            FinalPacket(122) = myPacketIDRegistration1.byteGroupOutputNum(4)
            FinalPacket(123) = myPacketIDRegistration1.byteGroupUse(5)
            FinalPacket(124) = myPacketIDRegistration1.byteGroupOutputNum(5)
            FinalPacket(125) = myPacketIDRegistration1.byteGroupUse(6)
            FinalPacket(126) = myPacketIDRegistration1.byteGroupOutputNum(6)
            FinalPacket(127) = myPacketIDRegistration1.byteGroupUse(7)
            FinalPacket(128) = myPacketIDRegistration1.byteGroupOutputNum(7)
        End If

        ' The record bytes are returned as they are; no header, length or checksum is added here.
        Return FinalPacket
    End Function

    ''' <summary>
    ''' Registration Packet Make
    ''' </summary>
    Public Function MakePacketIDRegistration1_Batch() As Byte()
        Dim FinalPacket As Byte()
        Dim tempbyte As Byte()
        ' The count is read once and fixes both the buffer size and the loop bound. The list must
        ' exist, or reading Count fails with a NullReferenceException.
        Dim itemListCount As Integer = myPacketIDRegistration1List.Count
        Dim PacketSize As Integer

        ' Unlike the ReDim bounds in the single-record version, PacketSize here is a byte length:
        ' 101 or 129.
        If modAsyncClientSocket.gDeviceType = "CD4X" Or modAsyncClientSocket.gDeviceType = "CD2S" Then
            PacketSize = 101
        Else
            PacketSize = 129
        End If

        ' The total length is PacketSize times the record count; three records in the long layout
        ' give an upper bound of 386, or 387 bytes. An empty list gives ReDim(-1), which makes a
        ' zero-length array, so the loop is skipped and an empty array is returned.
        ReDim FinalPacket(PacketSize * itemListCount - 1)

        ' Record index starts at PacketSize * index; index 2 in the long layout covers 258-386.
        ' Offsets within each block match MakePacketIDRegistration1, so each block equals that
        ' function's output for the same record, and layout changes must be made in both.
        For index = 0 To itemListCount - 1 Step 1

            FinalPacket(PacketSize * index + 0) = myPacketIDRegistration1List(index).byteCardNo(0)
            FinalPacket(PacketSize * index + 1) = myPacketIDRegistration1List(index).byteCardNo(1)
            FinalPacket(PacketSize * index + 2) = myPacketIDRegistration1List(index).byteCardNo(2)
            FinalPacket(PacketSize * index + 3) = myPacketIDRegistration1List(index).byteCardNo(3)
            FinalPacket(PacketSize * index + 4) = myPacketIDRegistration1List(index).byteCardNo(4)
            FinalPacket(PacketSize * index + 5) = myPacketIDRegistration1List(index).byteCardNo(5)
            FinalPacket(PacketSize * index + 6) = myPacketIDRegistration1List(index).byteCardNo(6)
            FinalPacket(PacketSize * index + 7) = myPacketIDRegistration1List(index).byteCardNo(7)
            FinalPacket(PacketSize * index + 8) = myPacketIDRegistration1List(index).byteCardNo(8)
            FinalPacket(PacketSize * index + 9) = myPacketIDRegistration1List(index).byteCardNo(9)
            FinalPacket(PacketSize * index + 10) = myPacketIDRegistration1List(index).bytePassword(0)
            FinalPacket(PacketSize * index + 11) = myPacketIDRegistration1List(index).bytePassword(1)
            FinalPacket(PacketSize * index + 12) = myPacketIDRegistration1List(index).bytePassword(2)
            FinalPacket(PacketSize * index + 13) = myPacketIDRegistration1List(index).bytePassword(3)
            FinalPacket(PacketSize * index + 14) = myPacketIDRegistration1List(index).byteIDType
            FinalPacket(PacketSize * index + 15) = myPacketIDRegistration1List(index).byteReserved
            ' The access groups use the same 2-byte host-order encoding as the single-record
            ' version, at block offsets 16-35.
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup1)
            FinalPacket(PacketSize * index + 16) = tempbyte(0)
            FinalPacket(PacketSize * index + 17) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup2)
            FinalPacket(PacketSize * index + 18) = tempbyte(0)
            FinalPacket(PacketSize * index + 19) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup3)
            FinalPacket(PacketSize * index + 20) = tempbyte(0)
            FinalPacket(PacketSize * index + 21) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup4)
            FinalPacket(PacketSize * index + 22) = tempbyte(0)
            FinalPacket(PacketSize * index + 23) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup5)
            FinalPacket(PacketSize * index + 24) = tempbyte(0)
            FinalPacket(PacketSize * index + 25) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup6)
            FinalPacket(PacketSize * index + 26) = tempbyte(0)
            FinalPacket(PacketSize * index + 27) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup7)
            FinalPacket(PacketSize * index + 28) = tempbyte(0)
            FinalPacket(PacketSize * index + 29) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup8)
            FinalPacket(PacketSize * index + 30) = tempbyte(0)
            FinalPacket(PacketSize * index + 31) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup9)
            FinalPacket(PacketSize * index + 32) = tempbyte(0)
            FinalPacket(PacketSize * index + 33) = tempbyte(1)
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAccessGroup10)
            FinalPacket(PacketSize * index + 34) = tempbyte(0)
            FinalPacket(PacketSize * index + 35) = tempbyte(1)
            FinalPacket(PacketSize * index + 36) = myPacketIDRegistration1List(index).byteAccessMode
            FinalPacket(PacketSize * index + 37) = myPacketIDRegistration1List(index).byteAccessLevel
            FinalPacket(PacketSize * index + 38) = myPacketIDRegistration1List(index).byteAccessModeLevel
            FinalPacket(PacketSize * index + 39) = myPacketIDRegistration1List(index).byteAccessPinLevel
            FinalPacket(PacketSize * index + 40) = myPacketIDRegistration1List(index).byteVisitorLevel
            FinalPacket(PacketSize * index + 41) = myPacketIDRegistration1List(index).byteIDArmLevel
            FinalPacket(PacketSize * index + 42) = myPacketIDRegistration1List(index).byteStartDateDay
            FinalPacket(PacketSize * index + 43) = myPacketIDRegistration1List(index).byteStartDateMonth
            ' The start, end and APB date/time blocks keep the day, month, 2-byte year, reserved,
            ' second, minute, hour order used above.
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortStartDateYear)
            FinalPacket(PacketSize * index + 44) = tempbyte(0)
            FinalPacket(PacketSize * index + 45) = tempbyte(1)
            FinalPacket(PacketSize * index + 46) = myPacketIDRegistration1List(index).byteStartTimeReserved1
            FinalPacket(PacketSize * index + 47) = myPacketIDRegistration1List(index).byteStartTimeSecond
            FinalPacket(PacketSize * index + 48) = myPacketIDRegistration1List(index).byteStartTimeMinutes
            FinalPacket(PacketSize * index + 49) = myPacketIDRegistration1List(index).byteStartTImeHour
            FinalPacket(PacketSize * index + 50) = myPacketIDRegistration1List(index).byteEndDateDay
            FinalPacket(PacketSize * index + 51) = myPacketIDRegistration1List(index).byteEndDateMonth
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortEndDateYear)
            FinalPacket(PacketSize * index + 52) = tempbyte(0)
            FinalPacket(PacketSize * index + 53) = tempbyte(1)
            FinalPacket(PacketSize * index + 54) = myPacketIDRegistration1List(index).byteEndTimeReserved1
            FinalPacket(PacketSize * index + 55) = myPacketIDRegistration1List(index).byteEndTimeSecond
            FinalPacket(PacketSize * index + 56) = myPacketIDRegistration1List(index).byteEndTimeMinutes
            FinalPacket(PacketSize * index + 57) = myPacketIDRegistration1List(index).byteEndTImeHour
            FinalPacket(PacketSize * index + 58) = myPacketIDRegistration1List(index).byteAPBSet
            FinalPacket(PacketSize * index + 59) = myPacketIDRegistration1List(index).byteAPBMode
            FinalPacket(PacketSize * index + 60) = myPacketIDRegistration1List(index).byteAPBLevel
            FinalPacket(PacketSize * index + 61) = myPacketIDRegistration1List(index).byteAPBModeLevel
            FinalPacket(PacketSize * index + 62) = myPacketIDRegistration1List(index).byteAPBDateDay
            FinalPacket(PacketSize * index + 63) = myPacketIDRegistration1List(index).byteAPBDateMonth
            tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).ushortAPBDateYear)
            FinalPacket(PacketSize * index + 64) = tempbyte(0)
            FinalPacket(PacketSize * index + 65) = tempbyte(1)
            FinalPacket(PacketSize * index + 66) = myPacketIDRegistration1List(index).byteAPBTimeReserved
            FinalPacket(PacketSize * index + 67) = myPacketIDRegistration1List(index).byteAPBTimeSecond
            FinalPacket(PacketSize * index + 68) = myPacketIDRegistration1List(index).byteAPBTimeMinutes
            FinalPacket(PacketSize * index + 69) = myPacketIDRegistration1List(index).byteAPBTImeHour
            FinalPacket(PacketSize * index + 70) = myPacketIDRegistration1List(index).byteAPBBoardID
            FinalPacket(PacketSize * index + 71) = myPacketIDRegistration1List(index).byteAPBReaderID
            ' Block offset 72 is the last shared field; the tail below varies with the device
            ' type.
            FinalPacket(PacketSize * index + 72) = myPacketIDRegistration1List(index).byteCountType

            ' The device type is tested again for every record and must agree with the choice of
            ' PacketSize. Otherwise the long branch would write past the end of each short block
            ' and, on the last record, past the array.
            If modAsyncClientSocket.gDeviceType = "CD4X" Or modAsyncClientSocket.gDeviceType = "CD2S" Then
                ' Four 5-byte count slots at block offsets 73-92, followed by four group pairs at
                ' 93-100, fill a 101-byte block.
                FinalPacket(PacketSize * index + 73) = myPacketIDRegistration1List(index).byteCountUse(0)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(0))
                FinalPacket(PacketSize * index + 74) = tempbyte(0)
                FinalPacket(PacketSize * index + 75) = tempbyte(1)
                FinalPacket(PacketSize * index + 76) = tempbyte(2)
                FinalPacket(PacketSize * index + 77) = tempbyte(3)
                FinalPacket(PacketSize * index + 78) = myPacketIDRegistration1List(index).byteCountUse(1)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(1))
                FinalPacket(PacketSize * index + 79) = tempbyte(0)
                FinalPacket(PacketSize * index + 80) = tempbyte(1)
                FinalPacket(PacketSize * index + 81) = tempbyte(2)
                FinalPacket(PacketSize * index + 82) = tempbyte(3)
                FinalPacket(PacketSize * index + 83) = myPacketIDRegistration1List(index).byteCountUse(2)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(2))
                FinalPacket(PacketSize * index + 84) = tempbyte(0)
                FinalPacket(PacketSize * index + 85) = tempbyte(1)
                FinalPacket(PacketSize * index + 86) = tempbyte(2)
                FinalPacket(PacketSize * index + 87) = tempbyte(3)
                FinalPacket(PacketSize * index + 88) = myPacketIDRegistration1List(index).byteCountUse(3)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(3))
                FinalPacket(PacketSize * index + 89) = tempbyte(0)
                FinalPacket(PacketSize * index + 90) = tempbyte(1)
                FinalPacket(PacketSize * index + 91) = tempbyte(2)
                FinalPacket(PacketSize * index + 92) = tempbyte(3)
                FinalPacket(PacketSize * index + 93) = myPacketIDRegistration1List(index).byteGroupUse(0)
                FinalPacket(PacketSize * index + 94) = myPacketIDRegistration1List(index).byteGroupOutputNum(0)
                FinalPacket(PacketSize * index + 95) = myPacketIDRegistration1List(index).byteGroupUse(1)
                FinalPacket(PacketSize * index + 96) = myPacketIDRegistration1List(index).byteGroupOutputNum(1)
                FinalPacket(PacketSize * index + 97) = myPacketIDRegistration1List(index).byteGroupUse(2)
                FinalPacket(PacketSize * index + 98) = myPacketIDRegistration1List(index).byteGroupOutputNum(2)
                FinalPacket(PacketSize * index + 99) = myPacketIDRegistration1List(index).byteGroupUse(3)
                FinalPacket(PacketSize * index + 100) = myPacketIDRegistration1List(index).byteGroupOutputNum(3)
            Else
                ' Eight count slots at block offsets 73-112 and eight group pairs at 113-128 fill
                ' a 129-byte block. The extra four of each appear only in this branch.
                FinalPacket(PacketSize * index + 73) = myPacketIDRegistration1List(index).byteCountUse(0)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(0))
                FinalPacket(PacketSize * index + 74) = tempbyte(0)
                FinalPacket(PacketSize * index + 75) = tempbyte(1)
                FinalPacket(PacketSize * index + 76) = tempbyte(2)
                FinalPacket(PacketSize * index + 77) = tempbyte(3)
                FinalPacket(PacketSize * index + 78) = myPacketIDRegistration1List(index).byteCountUse(1)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(1))
                FinalPacket(PacketSize * index + 79) = tempbyte(0)
                FinalPacket(PacketSize * index + 80) = tempbyte(1)
                FinalPacket(PacketSize * index + 81) = tempbyte(2)
                FinalPacket(PacketSize * index + 82) = tempbyte(3)
                FinalPacket(PacketSize * index + 83) = myPacketIDRegistration1List(index).byteCountUse(2)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(2))
                FinalPacket(PacketSize * index + 84) = tempbyte(0)
                FinalPacket(PacketSize * index + 85) = tempbyte(1)
                FinalPacket(PacketSize * index + 86) = tempbyte(2)
                FinalPacket(PacketSize * index + 87) = tempbyte(3)
                FinalPacket(PacketSize * index + 88) = myPacketIDRegistration1List(index).byteCountUse(3)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(3))
                FinalPacket(PacketSize * index + 89) = tempbyte(0)
                FinalPacket(PacketSize * index + 90) = tempbyte(1)
                FinalPacket(PacketSize * index + 91) = tempbyte(2)
                FinalPacket(PacketSize * index + 92) = tempbyte(3)
                FinalPacket(PacketSize * index + 93) = myPacketIDRegistration1List(index).byteCountUse(4)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(4))
                FinalPacket(PacketSize * index + 94) = tempbyte(0)
                FinalPacket(PacketSize * index + 95) = tempbyte(1)
                FinalPacket(PacketSize * index + 96) = tempbyte(2)
                FinalPacket(PacketSize * index + 97) = tempbyte(3)
                FinalPacket(PacketSize * index + 98) = myPacketIDRegistration1List(index).byteCountUse(5)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(5))
                FinalPacket(PacketSize * index + 99) = tempbyte(0)
                FinalPacket(PacketSize * index + 100) = tempbyte(1)
                FinalPacket(PacketSize * index + 101) = tempbyte(2)
                FinalPacket(PacketSize * index + 102) = tempbyte(3)
                FinalPacket(PacketSize * index + 103) = myPacketIDRegistration1List(index).byteCountUse(6)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(6))
                FinalPacket(PacketSize * index + 104) = tempbyte(0)
                FinalPacket(PacketSize * index + 105) = tempbyte(1)
                FinalPacket(PacketSize * index + 106) = tempbyte(2)
                FinalPacket(PacketSize * index + 107) = tempbyte(3)
                FinalPacket(PacketSize * index + 108) = myPacketIDRegistration1List(index).byteCountUse(7)
                tempbyte = System.BitConverter.GetBytes(myPacketIDRegistration1List(index).uintCountValue(7))
                FinalPacket(PacketSize * index + 109) = tempbyte(0)
                FinalPacket(PacketSize * index + 110) = tempbyte(1)
                FinalPacket(PacketSize * index + 111) = tempbyte(2)
                FinalPacket(PacketSize * index + 112) = tempbyte(3)
                FinalPacket(PacketSize * index + 113) = myPacketIDRegistration1List(index).byteGroupUse(0)
                FinalPacket(PacketSize * index + 114) = myPacketIDRegistration1List(index).byteGroupOutputNum(0)
                FinalPacket(PacketSize * index + 115) = myPacketIDRegistration1List(index).byteGroupUse(1)
                FinalPacket(PacketSize * index + 116) = myPacketIDRegistration1List(index).byteGroupOutputNum(1)
                FinalPacket(PacketSize * index + 117) = myPacketIDRegistration1List(index).byteGroupUse(2)
                FinalPacket(PacketSize * index + 118) = myPacketIDRegistration1List(index).byteGroupOutputNum(2)
                FinalPacket(PacketSize * index + 119) = myPacketIDRegistration1List(index).byteGroupUse(3)
                FinalPacket(PacketSize * index + 120) = myPacketIDRegistration1List(index).byteGroupOutputNum(3)
                FinalPacket(PacketSize * index + 121) = myPacketIDRegistration1List(index).byteGroupUse(4)
                FinalPacket(PacketSize * index + 122) = myPacketIDRegistration1List(index).byteGroupOutputNum(4)
                FinalPacket(PacketSize * index + 123) = myPacketIDRegistration1List(index).byteGroupUse(5)
                FinalPacket(PacketSize * index + 124) = myPacketIDRegistration1List(index).byteGroupOutputNum(5)
                FinalPacket(PacketSize * index + 125) = myPacketIDRegistration1List(index).byteGroupUse(6)
                FinalPacket(PacketSize * index + 126) = myPacketIDRegistration1List(index).byteGroupOutputNum(6)
                FinalPacket(PacketSize * index + 127) = myPacketIDRegistration1List(index).byteGroupUse(7)
                FinalPacket(PacketSize * index + 128) = myPacketIDRegistration1List(index).byteGroupOutputNum(7)
            End If
        Next
        ' Records are concatenated with no separator or count prefix; the record count is
        ' recoverable only as the array length divided by PacketSize.
        Return FinalPacket
    End Function


    ''' <summary>
    ''' Builds a 10-byte array (upper bound 9) from the card number in myPacketIDDelete, laid out
    ''' exactly like bytes 0-9 of a registration record.
    ''' </summary>
    Public Function MakePacketIDDelete() As Byte()
        Dim FinalPacket(9) As Byte

        ' byteCardNo must hold at least ten elements; the shared record is only read here, not
        ' changed.
        With myPacketIDDelete
            FinalPacket(0) = .byteCardNo(0)
            FinalPacket(1) = .byteCardNo(1)
            FinalPacket(2) = .byteCardNo(2)
            FinalPacket(3) = .byteCardNo(3)
            FinalPacket(4) = .byteCardNo(4)
            FinalPacket(5) = .byteCardNo(5)
            FinalPacket(6) = .byteCardNo(6)
            FinalPacket(7) = .byteCardNo(7)
            FinalPacket(8) = .byteCardNo(8)
            FinalPacket(9) = .byteCardNo(9)
        End With

        Return FinalPacket
    End Function

    ''' <summary>
    ''' Concatenates the 10-byte card numbers of every entry in myPacketIDDeleteList, in list order.
    ''' </summary>
    Public Function MakePacketIDDelete_Batch() As Byte()
        Dim FinalPacket As Byte()
        Dim itemListCount As Integer = myPacketIDDeleteList.Count
        ' PacketSize holds 9, the upper index of a 10-byte record rather than its length, which is
        ' why the stride below is PacketSize + 1.
        Dim PacketSize As Integer = 9

        ' 9 * count + count equals 10 * count; four cards give an upper bound of 39, or 40 bytes.
        ' An empty list gives a zero-length array.
        ReDim FinalPacket(PacketSize * itemListCount + itemListCount - 1)

        For index = 0 To itemListCount - 1 Step 1
            ' Entry index starts at 10 * index, so index 3 fills bytes 30-39.
            FinalPacket((PacketSize + 1) * index + 0) = myPacketIDDeleteList(index).byteCardNo(0)
            FinalPacket((PacketSize + 1) * index + 1) = myPacketIDDeleteList(index).byteCardNo(1)
            FinalPacket((PacketSize + 1) * index + 2) = myPacketIDDeleteList(index).byteCardNo(2)
            FinalPacket((PacketSize + 1) * index + 3) = myPacketIDDeleteList(index).byteCardNo(3)
            FinalPacket((PacketSize + 1) * index + 4) = myPacketIDDeleteList(index).byteCardNo(4)
            FinalPacket((PacketSize + 1) * index + 5) = myPacketIDDeleteList(index).byteCardNo(5)
            FinalPacket((PacketSize + 1) * index + 6) = myPacketIDDeleteList(index).byteCardNo(6)
            FinalPacket((PacketSize + 1) * index + 7) = myPacketIDDeleteList(index).byteCardNo(7)
            FinalPacket((PacketSize + 1) * index + 8) = myPacketIDDeleteList(index).byteCardNo(8)
            FinalPacket((PacketSize + 1) * index + 9) = myPacketIDDeleteList(index).byteCardNo(9)
        Next

        ' No count or separator is prepended, so the number of cards is the array length divided
        ' by 10.
        Return FinalPacket
    End Function

    ''' <summary>
    ''' Produces a 3-byte request: two flag characters followed by a request count.
    ''' </summary>
    Public Function MakePacketIDInfoBatchReceive() As Byte()
        Dim FinalPacket(2) As Byte

        With myPacketIDInfoBatchReceive
            ' The shared record's count is overwritten with 1 before serializing. Any value the
            ' caller set is discarded, and the record still holds 1 after the call.
            .byteRequestCount = 1
            ' The flag characters are written in reverse order, element 1 first and then element
            ' 0, so chrRequestFlag needs two elements. Asc gives the character code, and CByte
            ' raises an OverflowException if that code is above 255.
            FinalPacket(0) = CByte(Asc(.chrRequestFlag(1)))
            FinalPacket(1) = CByte(Asc(.chrRequestFlag(0)))
            ' Because of the assignment above, byte 2 is always 1.
            FinalPacket(2) = .byteRequestCount
        End With

        Return FinalPacket
    End Function

#End Region

#Region "AccessGroup"

    ''' <summary>
    ''' Serializes myPacketIDAccessGroup into a 12-byte array (upper bound 11).
    ''' </summary>
    Public Function MakePacketIDAccessGroup() As Byte()
        Dim FinalPacket(11) As Byte
        Dim tempbyte As Byte()

        With myPacketIDAccessGroup
            ' The group number takes bytes 0-1 in host byte order; on a little-endian host, group
            ' 300 gives 0x2C then 0x01.
            tempbyte = System.BitConverter.GetBytes(.ushortAccessGroupNum)
            FinalPacket(0) = tempbyte(0)
            FinalPacket(1) = tempbyte(1)
            ' Reader index at byte 2 and access-enable flag at byte 3, each copied as one byte.
            FinalPacket(2) = .byteReaderIndex
            FinalPacket(3) = .byteAccessEnable
            ' The two reserved 2-byte fields at 4-5 and 10-11 are copied from the record rather
            ' than zeroed here, so whatever the record holds goes into the output.
            tempbyte = System.BitConverter.GetBytes(.ushortReserved0)
            FinalPacket(4) = tempbyte(0)
            FinalPacket(5) = tempbyte(1)
            ' Bytes 6-9 are the time-schedule index followed by three holiday indices, one byte
            ' each.
            FinalPacket(6) = .byteTimescheduleIndex
            FinalPacket(7) = .byteHoliday1Index
            FinalPacket(8) = .byteHoliday2Index
            FinalPacket(9) = .byteHoliday3Index
            tempbyte = System.BitConverter.GetBytes(.ushortReserved1)
            FinalPacket(10) = tempbyte(0)
            FinalPacket(11) = tempbyte(1)
        End With

        ' Returns the 12 bytes with no header or length added.
        Return FinalPacket
    End Function

#End Region

#End Region


End Module
