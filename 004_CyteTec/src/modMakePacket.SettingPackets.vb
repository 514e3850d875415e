' Serializes module-level packet structures into fixed-size byte arrays, one public function per
' packet kind. Nearly every function reads a shared module field that must be filled before the
' call, then returns a new array whose size and byte offsets are fixed by that function. Single
' bytes are copied to fixed offsets. 16- and 32-bit values are split with BitConverter.GetBytes in
' the machine's byte order, which is low byte first on little-endian hardware. Repeated groups are
' laid out by loops with fixed strides. Nothing here checks ranges, so each array field must have
' at least as many elements as the indices read, or an IndexOutOfRangeException is thrown.
Partial Module modMakePacket

#Region "Hardware Common"


#End Region

#Region "Common"

    'Reader Type Setting
    Public Function MakePacketReaderTypeSetting() As Byte()
        ' In VB the number in Dim is the upper bound, so this array holds 41 bytes (0–40). The
        ' layout is four header bytes, the code block count at 4, then five 3-byte code slots at
        ' 5–19. After that comes the parity block count at 20, then five 4-byte parity slots at
        ' 21–40. All five slots of each kind are written whatever the counts say, so each source
        ' array needs at least five elements.
        Dim arrByte(40) As Byte
        With myPacketReaderTypeSetting
            arrByte(0) = .byteReaderIndex
            arrByte(1) = .byteReaderWikType
            arrByte(2) = .byteReaderValidFlag
            arrByte(3) = .byteReaderBitCount

            ' Code slot k starts at 5 + 3k and holds start bit, bit length and decimal length;
            ' slot 4 ends at 19.
            arrByte(4) = .byteCodeBlockCount
            arrByte(5) = .byteCodeStartBit(0)
            arrByte(6) = .byteCodeBitLength(0)
            arrByte(7) = .byteCodeDecLength(0)

            arrByte(8) = .byteCodeStartBit(1)
            arrByte(9) = .byteCodeBitLength(1)
            arrByte(10) = .byteCodeDecLength(1)

            arrByte(11) = .byteCodeStartBit(2)
            arrByte(12) = .byteCodeBitLength(2)
            arrByte(13) = .byteCodeDecLength(2)

            arrByte(14) = .byteCodeStartBit(3)
            arrByte(15) = .byteCodeBitLength(3)
            arrByte(16) = .byteCodeDecLength(3)

            arrByte(17) = .byteCodeStartBit(4)
            arrByte(18) = .byteCodeBitLength(4)
            arrByte(19) = .byteCodeDecLength(4)

            ' Parity slot k starts at 21 + 4k and holds type, parity bit, start bit and bit
            ' length; for example, slot 2 occupies 29–32.
            arrByte(20) = .byteParityBlockCount
            arrByte(21) = .byteParityType(0)
            arrByte(22) = .byteParityBit(0)
            arrByte(23) = .byteParityStartBit(0)
            arrByte(24) = .byteParityBitLength(0)

            arrByte(25) = .byteParityType(1)
            arrByte(26) = .byteParityBit(1)
            arrByte(27) = .byteParityStartBit(1)
            arrByte(28) = .byteParityBitLength(1)

            arrByte(29) = .byteParityType(2)
            arrByte(30) = .byteParityBit(2)
            arrByte(31) = .byteParityStartBit(2)
            arrByte(32) = .byteParityBitLength(2)

            arrByte(33) = .byteParityType(3)
            arrByte(34) = .byteParityBit(3)
            arrByte(35) = .byteParityStartBit(3)
            arrByte(36) = .byteParityBitLength(3)

            arrByte(37) = .byteParityType(4)
            arrByte(38) = .byteParityBit(4)
            arrByte(39) = .byteParityStartBit(4)
            arrByte(40) = .byteParityBitLength(4)
        End With
        Return arrByte
    End Function

    'Reader Info Setting
    Public Function MakePacketReaderInfoSetting() As Byte()
        ' Upper bound 51 gives a 52-byte packet. Its fixed offsets mix single bytes with 2- and
        ' 4-byte numbers.
        Dim arrByte(51) As Byte
        Dim arrTemp() As Byte
        With myPacketReaderInfoSetting
            arrByte(0) = .byteReaderIndex
            arrByte(1) = .byteRestrctionFlag
            arrByte(2) = .byteAccessFlag
            arrByte(3) = .byteAccessMode
            arrByte(4) = .byteAccessLevel
            arrByte(5) = .byteAccessModeLevel
            arrByte(6) = .byteAccessPinLevel
            arrByte(7) = .byteModeTSIndex
            arrByte(8) = .byteModeHTSIndex(0)
            arrByte(9) = .byteModeHTSIndex(1)
            arrByte(10) = .byteModeHTSIndex(2)
            arrByte(11) = .byteReaderTSIndex
            arrByte(12) = .byteReaderHTSIndex(0)
            arrByte(13) = .byteReaderHTSIndex(1)
            arrByte(14) = .byteReaderHTSIndex(2)
            arrByte(15) = .byteSupervisorSetFlag
            arrByte(16) = .byteSupervisorData(0)
            arrByte(17) = .byteSupervisorData(1)
            arrByte(18) = .byteSupervisorData(2)
            arrByte(19) = .byteSupervisorData(3)
            arrByte(20) = .byteSupervisorData(4)
            arrByte(21) = .byteSupervisorData(5)
            arrByte(22) = .byteSupervisorData(6)
            arrByte(23) = .byteSupervisorData(7)
            arrByte(24) = .byteSupervisorData(8)
            arrByte(25) = .byteSupervisorData(9)
            arrByte(26) = .byteAPBSetFlag
            arrByte(27) = .byteAPBMode
            arrByte(28) = .byteAPBLevel
            arrByte(29) = .byteAPBModeLevel

            ' The retry time is written low byte first on little-endian hardware: 300 (&H012C)
            ' gives 2C at 30 and 01 at 31.
            arrTemp = BitConverter.GetBytes(.ushortAPBRetryTime)
            arrByte(30) = arrTemp(0)
            arrByte(31) = arrTemp(1)

            arrByte(32) = .byteAPBProhibitDay
            arrByte(33) = .byteAPBProhibitMonths

            ' The year takes two bytes at 34–35, in the same byte order as other 16-bit values;
            ' 258 (&H0102) gives 02 then 01.
            arrTemp = BitConverter.GetBytes(.ushortAPBProhibitYear)
            arrByte(34) = arrTemp(0)
            arrByte(35) = arrTemp(1)

            ' The time bytes run reserved, second, minute, hour. This is the reverse of the usual
            ' reading order, and the same order MakePacketTimeSetting uses.
            arrByte(36) = .byteAPBProhibitTimeReserved
            arrByte(37) = .byteAPBProhibitTimeSecond
            arrByte(38) = .byteAPBProhibitTimeMinutes
            arrByte(39) = .byteAPBProhibitTimeHour

            arrByte(40) = .byteCountType
            arrByte(41) = .byteCountFlag
            ' The 32-bit count fills 42–45 in machine order; 300 gives 2C 01 00 00.
            arrTemp = BitConverter.GetBytes(.uintCountValue)
            arrByte(42) = arrTemp(0)
            arrByte(43) = arrTemp(1)
            arrByte(44) = arrTemp(2)
            arrByte(45) = arrTemp(3)

            arrByte(46) = .byteDuressSetFlag
            arrByte(47) = .bytetDuressCode(0)
            arrByte(48) = .bytetDuressCode(1)
            arrByte(49) = .byteVisitorLevel
            arrByte(50) = .byteControllerGlobalNo
            arrByte(51) = .byteReaderGlobalNo
        End With
        Return arrByte
    End Function

    'Reader Alarm Setting
    Public Function MakePacketReaderAlarmSetting() As Byte()
        ' Five bytes, with the 16-bit alarm error time in the last two.
        Dim arrByte(4) As Byte
        Dim arrTemp() As Byte

        With myPacketReaderAlarmSetting
            arrByte(0) = .byteReaderIndex
            arrByte(1) = .byteAliveFlag
            arrByte(2) = .byteAlarmCount

            arrTemp = BitConverter.GetBytes(.ushortAlarmErrorTime)
            arrByte(3) = arrTemp(0)
            arrByte(4) = arrTemp(1)
        End With

        Return arrByte
    End Function

    'Arm Disarm Setting
    Public Function MakePacketArmDisarmSetting() As Byte()
        ' 205 bytes: five header bytes (including a 2-byte delay at 3–4) followed by 200 list
        ' bytes.
        Dim arrByte(204) As Byte
        Dim arrTemp() As Byte
        Dim i As Integer

        ' The packet is built from the module field that MakeRDD3 fills from the reader's settings:
        ' reader, arm status, level, delay (2 bytes) and the 200 list bytes.
        With myPacketArmDisarmSetting
            arrByte(0) = .byteReaderIndex
            arrByte(1) = .byteArmStatus
            arrByte(2) = .byteArmLevel
            arrTemp = BitConverter.GetBytes(.ushortArmDelay)
            arrByte(3) = arrTemp(0)
            arrByte(4) = arrTemp(1)

            ' List byte i lands at 5 + i, so the source array must have at least 200 elements; the
            ' last one lands at 204.
            For i = 0 To 199
                arrByte(5 + i) = .byteGlobalControllerNoAndReaderNo(i)
            Next i
        End With

        Return arrByte
    End Function

    'Arm Disarm Control
    Public Function MakePacketArmDisarmControl() As Byte()
        ' A 3-byte command packet: reader, range, command.
        Dim arrByte(2) As Byte
        With myPacketArmDisarmControl
            arrByte(0) = .byteReaderIndex
            arrByte(1) = .byteArmDisamRange
            arrByte(2) = .byteArmDisarmCommand
        End With
        Return arrByte
    End Function

    Public Function MakePacketControllerInfoSetting() As Byte()
        ' Two bytes, with no multi-byte fields.
        Dim arrByte(1) As Byte

        ' Built from the module field that MakeCTR0 fills: &HFE, then the device's event overwrite flag.
        With myPacketControllerInfoSetting
            arrByte(0) = .byteEventAliveFlag

            arrByte(1) = .byteEventOverwriteFlag
        End With

        Return arrByte
    End Function

    Public Function MakePacketGlobalControllerInfoSetting() As Byte()
        ' 500 bytes taken from a 100-by-5 two-dimensional array.
        Dim arrByte(499) As Byte

        Dim i, ii, iii As Integer
        With myPacketControllerGlobalInfoSetting
            ' The copy is row-major: element (i, ii) goes to i * 5 + ii, so (3, 2) lands at 17.
            ' iii counts up through all 500 positions in order.
            iii = 0
            For i = 0 To 99
                For ii = 0 To 4
                    arrByte(iii) = .byteBoardIDAndIP(i, ii)
                    iii = iii + 1
                Next ii
            Next i

        End With

        Return arrByte
    End Function

    'space
    Public Function MakePacketSpaceInfoSetting() As Byte()
        Dim mypacketSpaceInfoSetting As New modPacketClass.PacketSpaceInfoSetting

        ' 46 bytes: two header bytes, a 4-byte limit count at 2–5, then ten 4-byte entries.
        Dim arrByte(45) As Byte
        Dim arrValue() As Byte
        Dim i As Integer
        Dim ii As Integer

        With mypacketSpaceInfoSetting
            arrByte(0) = .byteSpaceInfoIndex
            arrByte(1) = .byteSpaceInfoIndex

            ' The 32-bit limit count fills 2–5 in machine order.
            arrValue = BitConverter.GetBytes(.uintSpaceLimitCount)
            arrByte(2) = arrValue(0)
            arrByte(3) = arrValue(1)
            arrByte(4) = arrValue(2)
            arrByte(5) = arrValue(3)
            i = 0
            ' ii takes 6, 10, …, 42, which is ten passes, and the last pass writes up to 45. Entry
            ' i sits at 6 + 4i as entry controller, entry reader, exit controller, exit reader.
            ' Each of the four source arrays needs ten elements.
            For ii = 6 To 45 Step 4
                arrByte(ii) = .byteEntryGlobalConNo(i)
                arrByte(ii + 1) = .byteEntryReaderNo(i)

                arrByte(ii + 2) = .byteExitGlobalConNo(i)
                arrByte(ii + 3) = .byteExitReaderNo(i)
                i = i + 1
            Next ii
        End With

        Return arrByte
    End Function

    Public Function MakePacketGlobalAPBInfoSetting() As Byte()

        ' 202 bytes: controller and reader numbers, then 100 controller/reader pairs.
        Dim arrByte(201) As Byte

        With myPacketControllerAntipassbackSetting
            arrByte(0) = .byteControllerNo
            arrByte(1) = .byteReaderNo
            Dim i As Integer = 0

            ' Pair i is written at 2 + 2i and 3 + 2i; ii runs 2 to 200, so i reaches 99 and the
            ' last pair fills 200–201.
            For ii As Integer = 2 To 201 Step 2
                arrByte(ii) = .byteAPBControllerNo(i)
                arrByte(ii + 1) = .byteAPBReaderNo(i)
                i = i + 1
            Next
        End With

        Return arrByte
    End Function

    'RIS Output Trigger Setting
    Public Function MakePacketRISOutputTriggerSetting() As Byte()
        ' 149 bytes: three header bytes, eight local output entries and ten global output entries.
        Dim arrByte(148) As Byte
        Dim arrTemp() As Byte

        With myPacketRISOutputTriggerSetting
            arrByte(0) = .byteType
            arrByte(1) = .byteIndex
            arrByte(2) = .byteEventIndex

            Dim i As Integer = 0
            ' ii takes 3, 10, …, 52, giving eight 7-byte local entries. Each entry is mode, then
            ' 2-byte on time, off time and count. Entry 7 fills 52–58, so the local arrays need
            ' eight elements.
            For ii As Integer = 3 To 58 Step 7
                arrByte(ii) = .byteOutputMode(i)

                arrTemp = BitConverter.GetBytes(.ushortOutputOnTime(i))
                arrByte(ii + 1) = arrTemp(0)
                arrByte(ii + 2) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortOutputOffTime(i))
                arrByte(ii + 3) = arrTemp(0)
                arrByte(ii + 4) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortOutputCount(i))
                arrByte(ii + 5) = arrTemp(0)
                arrByte(ii + 6) = arrTemp(1)

                i = i + 1
            Next

            i = 0
            ' ii takes 59, 68, …, 140, giving ten 9-byte global entries. Each entry is controller
            ' number, output number, mode, then 2-byte on time, off time and count. Entry 9 fills
            ' 140–148, the last byte of the array.
            For ii As Integer = 59 To 148 Step 9
                arrByte(ii) = .byteGlobalConNo(i)
                arrByte(ii + 1) = .byteGlobalOutputNo(i)
                arrByte(ii + 2) = .byteGlobalOutputMode(i)

                arrTemp = BitConverter.GetBytes(.ushortGlobalOutputOnTime(i))
                arrByte(ii + 3) = arrTemp(0)
                arrByte(ii + 4) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortGlobalOutputOffTime(i))
                arrByte(ii + 5) = arrTemp(0)
                arrByte(ii + 6) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortGlobalOutputCount(i))
                arrByte(ii + 7) = arrTemp(0)
                arrByte(ii + 8) = arrTemp(1)

                i = i + 1
            Next
        End With

        Return arrByte
    End Function

    'TimeSchedule InfoSetting
    Public Function MakePacketTimescheduleInfoSetting() As Byte()
        ' 801 bytes: the schedule index at 0, then ten 80-byte day blocks.
        Dim arrByte(800) As Byte
        Dim i As Integer

        With myPacketTimescheduleInfoSetting
            Dim ii As Integer
            Dim iii As Integer

            arrByte(0) = .byteTimescheduleIndex

            ' Each day block is a 10-by-8 array copied row-major, so element (ii, i) goes to base
            ' + ii * 8 + i. Sunday's base is 1, which puts its (9, 7) at 80.
            iii = 1
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleSunday(ii, i)
                    iii = iii + 1
                Next i
            Next ii


            ' Day block d starts at 1 + 80d. Monday is at 81 and so on, up to the third holiday
            ' block at 721, which ends at 800. Resetting iii here gives the same value the
            ' previous loop left behind, so the blocks sit back to back.
            iii = 81
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleMonday(ii, i)
                    iii = iii + 1
                Next i
            Next ii


            iii = 161
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleTuesday(ii, i)
                    iii = iii + 1
                Next i
            Next ii


            iii = 241
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleWedensday(ii, i)
                    iii = iii + 1
                Next i
            Next ii


            iii = 321
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleThursday(ii, i)
                    iii = iii + 1
                Next i
            Next ii

            iii = 401
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleFriday(ii, i)
                    iii = iii + 1
                Next i
            Next ii


            iii = 481
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleSaturday(ii, i)
                    iii = iii + 1
                Next i
            Next ii


            iii = 561
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleHoliday1(ii, i)
                    iii = iii + 1
                Next i
            Next ii

            iii = 641
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleHoliday2(ii, i)
                    iii = iii + 1
                Next i
            Next ii

            iii = 721
            For ii = 0 To 9
                For i = 0 To 7
                    arrByte(iii) = .byteTimescheduleHoliday3(ii, i)
                    iii = iii + 1
                Next i
            Next ii

        End With
        Return arrByte
    End Function

    'Holiday Setting
    Public Function MakePacketHolidaySetting() As Byte()
        ' 401 bytes: the holiday index, then 200 day/month pairs.
        Dim arrByte(400) As Byte

        With myPacketHolidaySetting
            Dim i As Integer
            Dim ii As Integer

            arrByte(0) = .byteHolidayIndex

            ' Holiday i puts its day at 1 + 2i and its month at 2 + 2i; holiday 199 fills 399–400.
            ii = 1
            For i = 0 To 199
                arrByte(ii) = .byteHolidayDay(i)
                arrByte(ii + 1) = .byteHolidayMonth(i)
                ii = ii + 2
            Next i
        End With
        Return arrByte
    End Function

    Public Function MakePacketInput4StatusSetting() As Byte()
        ' 164 bytes. After 18 setting bytes it uses the same local and global output layout as
        ' MakePacketRISOutputTriggerSetting, moved 15 bytes later.
        Dim arrByte(163) As Byte
        Dim arrTemp() As Byte

        With myPacketInput4StatusSetting
            arrByte(0) = .byteInputStatusType
            arrByte(1) = .byteInputIndex
            arrByte(2) = .byteInputActType
            arrByte(3) = .byteInputType
            arrByte(4) = .byteInputMode
            arrByte(5) = .byteDoorRelayNo
            arrByte(6) = .byteDoorAlarmFlag
            arrByte(7) = .byteDoorAlarmRev

            ' The door alarm time occupies 8–9 and the forced-alarm time 12–13, each low byte
            ' first on little-endian hardware.
            arrTemp = BitConverter.GetBytes(.ushortDoorAlarmTime)
            arrByte(8) = arrTemp(0)
            arrByte(9) = arrTemp(1)

            arrByte(10) = .byteDoorForcedAlarmFlag
            arrByte(11) = .byteDoorForcedAlarmRev

            arrTemp = BitConverter.GetBytes(.ushortDoorForcedAlarmTime)
            arrByte(12) = arrTemp(0)
            arrByte(13) = arrTemp(1)
            arrByte(14) = .byteTimescheduleIndex
            arrByte(15) = .byteHolidayIndex(0)
            arrByte(16) = .byteHolidayIndex(1)
            arrByte(17) = .byteHolidayIndex(2)

            Dim i As Integer = 0
            ' ii takes 18, 25, …, 67, giving eight 7-byte local entries (mode, on time, off time,
            ' count). Entry 7 ends at 73.
            For ii As Integer = 18 To 73 Step 7
                arrByte(ii) = .byteOutputMode(i)

                arrTemp = BitConverter.GetBytes(.ushortOutputOnTime(i))
                arrByte(ii + 1) = arrTemp(0)
                arrByte(ii + 2) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortOutputOffTime(i))
                arrByte(ii + 3) = arrTemp(0)
                arrByte(ii + 4) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortOutputCount(i))
                arrByte(ii + 5) = arrTemp(0)
                arrByte(ii + 6) = arrTemp(1)

                i = i + 1
            Next

            i = 0
            ' ii takes 74, 83, …, 155, giving ten 9-byte global entries. Entry 9 fills 155–163,
            ' the end of the array.
            For ii As Integer = 74 To 163 Step 9
                arrByte(ii) = .byteGlobalConNo(i)
                arrByte(ii + 1) = .byteGlobalOutputNo(i)
                arrByte(ii + 2) = .byteGlobalOutputMode(i)

                arrTemp = BitConverter.GetBytes(.ushortGlobalOutputOnTime(i))
                arrByte(ii + 3) = arrTemp(0)
                arrByte(ii + 4) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortGlobalOutputOffTime(i))
                arrByte(ii + 5) = arrTemp(0)
                arrByte(ii + 6) = arrTemp(1)

                arrTemp = BitConverter.GetBytes(.ushortGlobalOutputCount(i))
                arrByte(ii + 7) = arrTemp(0)
                arrByte(ii + 8) = arrTemp(1)

                i = i + 1
            Next
        End With

        Return arrByte
    End Function

    'Input Board Setting
    Public Function MakePacketInputBoardSetting0() As Byte()
        ' 28 bytes. The two reserved pairs are copied from the structure at 6–7 and 14–15 rather
        ' than left zero.
        Dim arrByte(27) As Byte
        Dim arrTemp() As Byte

        With myPacketInputBoardSetting0
            arrByte(0) = .byteInputBoard
            arrByte(1) = .byteInputBoardType
            arrByte(2) = .byteInputBoardIndex
            arrByte(3) = .byteInputStatusType
            arrByte(4) = .byteInputPort
            arrByte(5) = .byteInputIndex
            arrByte(6) = .byteRev0(0)
            arrByte(7) = .byteRev0(1)
            arrByte(8) = .byteInputOPType
            arrByte(9) = .byteInputType
            arrByte(10) = .byteInputMode
            arrByte(11) = .byteLockOutBoardType
            arrByte(12) = .byteLockOutBoardIndex
            arrByte(13) = .byteLockOutNumber
            arrByte(14) = .byteRev1(0)
            arrByte(15) = .byteRev1(1)
            arrByte(16) = .byteDoorAlarmFlag
            arrByte(17) = .byteDoorAlarmRev

            ' The 16-bit door alarm time is at 18–19 and the forced-alarm time at 22–23. The
            ' timeschedule index and the three holiday indexes fill 24–27.
            arrTemp = BitConverter.GetBytes(.ushortDoorAlarmTime)
            arrByte(18) = arrTemp(0)
            arrByte(19) = arrTemp(1)

            arrByte(20) = .byteDoorForcedAlarmFlag
            arrByte(21) = .byteDoorForcedAlarmRev

            arrTemp = BitConverter.GetBytes(.ushortDoorForcedAlarmTime)
            arrByte(22) = arrTemp(0)
            arrByte(23) = arrTemp(1)
            arrByte(24) = .byteTimescheduleIndex
            arrByte(25) = .byteHolidayIndex(0)
            arrByte(26) = .byteHolidayIndex(1)
            arrByte(27) = .byteHolidayIndex(2)
        End With

        Return arrByte
    End Function

    Public Function MakePacketOutputTimescheduleSetting() As Byte()
        ' Six bytes: output, start option, timeschedule index and three holiday indexes.
        Dim arrByte(5) As Byte

        With myPacketOutputTimescheduleSetting
            arrByte(0) = .byteOutputIndex
            arrByte(1) = .byteTimescheduleStartOption
            arrByte(2) = .byteTimescheduleIndex
            arrByte(3) = .byteHolidayIndex(0)
            arrByte(4) = .byteHolidayIndex(1)
            arrByte(5) = .byteHolidayIndex(2)
        End With

        Return arrByte
    End Function

    Public Function MakePacketPasswordCheck() As Byte()

        ' Eight bytes, one per password element.
        Dim arrByte(7) As Byte

        With myPacketPasswordCheck
            ' Each value is turned into its decimal text, and the character code of the first
            ' character is sent. So 7 becomes "7" and is sent as 55; for 10 or more only the
            ' leading digit survives, so 12 is sent as 49.
            arrByte(0) = CByte(Asc(CStr(.bytePassword(0))))
            arrByte(1) = CByte(Asc(CStr(.bytePassword(1))))
            arrByte(2) = CByte(Asc(CStr(.bytePassword(2))))
            arrByte(3) = CByte(Asc(CStr(.bytePassword(3))))
            arrByte(4) = CByte(Asc(CStr(.bytePassword(4))))
            arrByte(5) = CByte(Asc(CStr(.bytePassword(5))))
            arrByte(6) = CByte(Asc(CStr(.bytePassword(6))))
            arrByte(7) = CByte(Asc(CStr(.bytePassword(7))))
        End With

        Return arrByte
    End Function

    Public Function MakePacketOEMCodeCheck() As Byte()

        ' Sixteen bytes copied one to one; the source needs at least 16 elements.
        Dim arrByte(15) As Byte

        With myPacketOEMCodeCheck
            arrByte(0) = .byteOEMCode(0)
            arrByte(1) = .byteOEMCode(1)
            arrByte(2) = .byteOEMCode(2)
            arrByte(3) = .byteOEMCode(3)
            arrByte(4) = .byteOEMCode(4)
            arrByte(5) = .byteOEMCode(5)
            arrByte(6) = .byteOEMCode(6)
            arrByte(7) = .byteOEMCode(7)
            arrByte(8) = .byteOEMCode(8)
            arrByte(9) = .byteOEMCode(9)
            arrByte(10) = .byteOEMCode(10)
            arrByte(11) = .byteOEMCode(11)
            arrByte(12) = .byteOEMCode(12)
            arrByte(13) = .byteOEMCode(13)
            arrByte(14) = .byteOEMCode(14)
            arrByte(15) = .byteOEMCode(15)
        End With

        Return arrByte
    End Function

    Public Function MakePacketTimeSetting() As Byte()
        ' Eight bytes: day, month, 2-byte year, week code, then second, minute and hour.
        Dim arrByte(7) As Byte

        arrByte(0) = myPacketTimeSetting.byteDay
        arrByte(1) = myPacketTimeSetting.byteMonth

        Dim arrTemp() As Byte
        ' The year fills 2–3 in machine order; 258 gives 02 01.
        arrTemp = BitConverter.GetBytes(myPacketTimeSetting.ushortYear)
        arrByte(2) = arrTemp(0)
        arrByte(3) = arrTemp(1)

        arrByte(4) = myPacketTimeSetting.byteWeekCode
        arrByte(5) = myPacketTimeSetting.byteSecond
        arrByte(6) = myPacketTimeSetting.byteMinute
        arrByte(7) = myPacketTimeSetting.byteHour

        Return arrByte
    End Function

    Public Function MakePacketFlashWrite() As Byte()
        ' Four bytes holding the command characters' codes.
        Dim arrByte(3) As Byte

        ' The characters are written in reverse order: element 3 goes first and element 0 last. A
        ' command "A","B","C","D" is therefore sent as the codes of D, C, B, A.
        arrByte(0) = CByte(Asc(myPacketFlashWrite.chrCommand(3)))
        arrByte(1) = CByte(Asc(myPacketFlashWrite.chrCommand(2)))
        arrByte(2) = CByte(Asc(myPacketFlashWrite.chrCommand(1)))
        arrByte(3) = CByte(Asc(myPacketFlashWrite.chrCommand(0)))

        Return arrByte
    End Function

    Public Function MakePacketDeviceInitialize() As Byte()
        ' A single byte holding the initialization code.
        Dim arrByte(0) As Byte

        arrByte(0) = myPacketDeviceInitialize.byteInitCode

        Return arrByte
    End Function

    Public Function MakePacketInputMode0() As Byte()
        ' Three bytes: status type, input index and mode.
        Dim arrByte(2) As Byte

        arrByte(0) = myPacketInputMode0.byteInputStatusType
        arrByte(1) = myPacketInputMode0.byteInputIndex
        arrByte(2) = myPacketInputMode0.byteInputMode

        Return arrByte
    End Function

    Public Function MakePacketInputMode1() As Byte()
        ' Nine bytes that address an input by board, board type, board index, status type, port
        ' and number. Two reserved bytes come before the mode at 8.
        Dim arrByte(8) As Byte

        arrByte(0) = myPacketInputMode1.byteInputBoard
        arrByte(1) = myPacketInputMode1.byteInputBoardType
        arrByte(2) = myPacketInputMode1.byteInputBoardIndex
        arrByte(3) = myPacketInputMode1.byteInputStatusType
        arrByte(4) = myPacketInputMode1.byteInputPort
        arrByte(5) = myPacketInputMode1.byteInputNumber
        arrByte(6) = myPacketInputMode1.byteREV(0)
        arrByte(7) = myPacketInputMode1.byteREV(1)
        arrByte(8) = myPacketInputMode1.byteInputMode

        Return arrByte
    End Function

    Public Function MakePacketOutputMode0() As Byte()
        ' Two bytes: output index and mode.
        Dim arrByte(1) As Byte

        arrByte(0) = myPacketOutputMode0.byteOutputIndex
        arrByte(1) = myPacketOutputMode0.byteOutputMode

        Return arrByte
    End Function

    Public Function MakePacketOutputMode1() As Byte()
        ' Nine bytes that mirror MakePacketInputMode1's addressing for an output, with the mode at
        ' 8.
        Dim arrByte(8) As Byte

        arrByte(0) = myPacketOutputMode1.byteOutputBoard
        arrByte(1) = myPacketOutputMode1.byteOutputBoardType
        arrByte(2) = myPacketOutputMode1.byteOutputBoardIndex
        arrByte(3) = myPacketOutputMode1.byteOutputType
        arrByte(4) = myPacketOutputMode1.byteOutputPort
        arrByte(5) = myPacketOutputMode1.byteOutputNumber
        arrByte(6) = myPacketOutputMode1.byteREV(0)
        arrByte(7) = myPacketOutputMode1.byteREV(1)
        arrByte(8) = myPacketOutputMode1.byteOutputMode

        Return arrByte
    End Function

    Public Function MakePacketOutputControl0() As Byte()
        ' Eight bytes: index and mode, then on time, off time and count as 2-byte values at 2–3,
        ' 4–5 and 6–7. An on time of 500 (&H01F4) is sent as F4 01.
        Dim arrByte(7) As Byte
        Dim arrTemp() As Byte

        arrByte(0) = myPacketOutputControl0.byteOutputIndex
        arrByte(1) = myPacketOutputControl0.byteOutputMode

        arrTemp = BitConverter.GetBytes(myPacketOutputControl0.ushortOutputOnTime)
        arrByte(2) = arrTemp(0)
        arrByte(3) = arrTemp(1)

        arrTemp = BitConverter.GetBytes(myPacketOutputControl0.ushortOutputOffTime)
        arrByte(4) = arrTemp(0)
        arrByte(5) = arrTemp(1)

        arrTemp = BitConverter.GetBytes(myPacketOutputControl0.ushortOutputCount)
        arrByte(6) = arrTemp(0)
        arrByte(7) = arrTemp(1)

        Return arrByte
    End Function

    Public Function MakePacketOutputControl1() As Byte()
        ' Fifteen bytes: the same nine addressing bytes as MakePacketOutputMode1, followed by on
        ' time, off time and count at 9–10, 11–12 and 13–14.
        Dim arrByte(14) As Byte
        Dim arrTemp() As Byte

        arrByte(0) = myPacketOutputControl1.byteOutputBoard
        arrByte(1) = myPacketOutputControl1.byteOutputBoardType
        arrByte(2) = myPacketOutputControl1.byteOutputBoardIndex
        arrByte(3) = myPacketOutputControl1.byteOutputType
        arrByte(4) = myPacketOutputControl1.byteOutputPort
        arrByte(5) = myPacketOutputControl1.byteOutputNumber
        arrByte(6) = myPacketOutputControl1.byteREV(0)
        arrByte(7) = myPacketOutputControl1.byteREV(1)
        arrByte(8) = myPacketOutputControl1.byteOutputMode

        arrTemp = BitConverter.GetBytes(myPacketOutputControl1.ushortOutputOnTime)
        arrByte(9) = arrTemp(0)
        arrByte(10) = arrTemp(1)

        arrTemp = BitConverter.GetBytes(myPacketOutputControl1.ushortOutputOffTime)
        arrByte(11) = arrTemp(0)
        arrByte(12) = arrTemp(1)

        arrTemp = BitConverter.GetBytes(myPacketOutputControl1.ushortOutputCount)
        arrByte(13) = arrTemp(0)
        arrByte(14) = arrTemp(1)

        Return arrByte
    End Function

    'Controller Board Setting(Expansion Reader Board, Input Board, Output Board) 
    Public Function MakePacketExpansionBoardSetting() As Byte()
        ' Ten bytes: type, index, a reserved byte, board ID, a 4-byte baud rate and a 2-byte
        ' reserved value.
        Dim arrByte(9) As Byte
        Dim arrTemp() As Byte

        arrByte(0) = myPacketExpansionBoardSetting.byteBoardType
        arrByte(1) = myPacketExpansionBoardSetting.byteBoardIndex
        arrByte(2) = myPacketExpansionBoardSetting.byteRev
        arrByte(3) = myPacketExpansionBoardSetting.byteBoardID

        ' The 32-bit baud rate fills 4–7 in machine order; 9600 (&H2580) gives 80 25 00 00.
        arrTemp = BitConverter.GetBytes(myPacketExpansionBoardSetting.uintegerBaudRate)
        arrByte(4) = arrTemp(0)
        arrByte(5) = arrTemp(1)
        arrByte(6) = arrTemp(2)
        arrByte(7) = arrTemp(3)

        ' The 16-bit reserved value comes from the structure and fills the last two bytes, 8–9.
        arrTemp = BitConverter.GetBytes(myPacketExpansionBoardSetting.ushortRev)
        arrByte(8) = arrTemp(0)
        arrByte(9) = arrTemp(1)

        Return arrByte
    End Function

#End Region

End Module
