''' <summary>
''' Types declared inside a module are promoted to the enclosing namespace, so other code can name
''' these classes as CyteTec.PacketHeader without naming the module.
''' </summary>
Module modPacketClass
    ''' <summary>
    ''' Header shared by the packet classes below. Every Char array here is declared with empty
    ''' parentheses and starts as Nothing, so it must be assigned before any code reads its Length
    ''' or elements. The fixed-size arrays are allocated fresh for each new instance.
    ''' </summary>
    Public Class PacketHeader
        ''' <summary>
        ''' Both size fields are UShort, so each is capped at 65535. The class does nothing to keep
        ''' the total packet size at or above the total data size.
        ''' </summary>
        Public ushortTotalPacketSize As UShort
        Public ushortTotalDataSize As UShort
        Public byteControllerID As Byte
        Public chrSetDeviceType() As Char
        Public ushortDeviceVersion As UShort
        ''' <summary>
        ''' An upper bound of 5 gives six bytes, indices 0 through 5, all zero until filled.
        ''' </summary>
        Public byteMACAdd(5) As Byte
        Public chrSendReceiveType() As Char
        Public chrCommand() As Char
        ''' <summary>
        ''' The per-item size, the item count and ushortTotalDataSize are independent fields.
        ''' Nothing here keeps single size times count equal to the total. For example, 3 items of
        ''' 10 bytes would need 30 written to the total by the caller.
        ''' </summary>
        Public ushortSingleDataSize As UShort
        Public ushortTotalDataCount As UShort
    End Class

    ''' <summary>
    ''' Per-ID record whose per-slot settings are four-entry arrays (bounds 3).
    ''' PacketIDRegistration1 below reshapes the same data, so values can't be copied between the
    ''' two field for field.
    ''' </summary>
    Public Class PacketIDRegistration
        Public byteAliveFlag As Byte
        ''' <summary>
        ''' Ten bytes, indices 0 through 9. The delete, registration-check and info classes below
        ''' declare the same 10-byte shape, so a card number moves between them with matching
        ''' bounds.
        ''' </summary>
        Public byteCardNo(9) As Byte
        Public bytePassword(3) As Byte
        Public byteIDType As Byte
        Public byteVisitorLevel As Byte
        Public byteIDArmLevel As Byte
        Public byteReserved1 As Byte
        ''' <summary>
        ''' The date is split into day and month Bytes plus a UShort year, because a Byte tops out
        ''' at 255 and a full year value does not fit it.
        ''' </summary>
        Public byteStartDateDay As Byte
        Public byteStartDateMonth As Byte
        Public ushortStartDateYear As UShort
        ''' <summary>
        ''' The time fields are declared as reserved, second, minutes, hour, which is the reverse of
        ''' reading order. Fill them by name rather than assuming hour comes first.
        ''' </summary>
        Public byteStartTimeReserved1 As Byte
        Public byteStartTimeSecond As Byte
        Public byteStartTimeMinutes As Byte
        Public byteStartTImeHour As Byte
        Public byteEndDateDay As Byte
        Public byteEndDateMonth As Byte
        Public ushortEndDateYear As UShort
        Public byteEndTimeReserved1 As Byte
        Public byteEndTimeSecond As Byte
        Public byteEndTimeMinutes As Byte
        Public byteEndTImeHour As Byte
        ''' <summary>
        ''' Every per-slot array from here through byteTSIndex has four entries. byteHTSIndex has
        ''' twelve (bounds 11), so a loop sized for the four-entry arrays misses most of it.
        ''' </summary>
        Public byteTempStop(3) As Byte
        Public byteAccessEnable(3) As Byte
        Public byteAccessMode(3) As Byte
        Public byteAccessLevel(3) As Byte
        Public byteAccessModeLevel(3) As Byte
        Public byteAccessPinLevel(3) As Byte
        Public byteTSIndex(3) As Byte
        Public byteHTSIndex(11) As Byte
        Public byteAPBSet As Byte
        Public byteAPBMode As Byte
        Public byteAPBLevel As Byte
        Public byteAPBModeLevel As Byte
        Public byteAPBDateDay As Byte
        Public byteAPBDateMonth As Byte
        ''' <summary>
        ''' The same day, month, UShort-year and reversed-time layout as the start and end dates is
        ''' repeated here.
        ''' </summary>
        Public ushortAPBDateYear As UShort
        Public byteAPBTimeReserved As Byte
        Public byteAPBTimeSecond As Byte
        Public byteAPBTimeMinutes As Byte
        Public byteAPBTImeHour As Byte
        Public byteAPBBoardID As Byte
        Public byteAPBReaderID As Byte
        Public byteCountType As Byte
        Public byteCountUse(3) As Byte
        ''' <summary>
        ''' Four UInteger values, each from 0 to 4294967295, the same length as byteCountUse,
        ''' byteGroupUse and byteGroupOutputNum.
        ''' </summary>
        Public uintCountValue(3) As UInteger
        Public byteGroupUse(3) As Byte
        Public byteGroupOutputNum(3) As Byte
    End Class

    ''' <summary>
    ''' Variant of PacketIDRegistration. It has no alive flag, no temp-stop or TS index arrays, and
    ''' single Bytes for access mode and levels. It uses ten named UShort access groups and widens
    ''' the count and group arrays from four to eight entries.
    ''' </summary>
    Public Class PacketIDRegistration1
        Public byteCardNo(9) As Byte
        Public bytePassword(3) As Byte
        Public byteIDType As Byte
        Public byteReserved As Byte
        ''' <summary>
        ''' The ten access groups are separate scalar fields rather than an array. Code can't index
        ''' or loop over them, and each one must be read or written by name.
        ''' </summary>
        Public ushortAccessGroup1 As UShort
        Public ushortAccessGroup2 As UShort
        Public ushortAccessGroup3 As UShort
        Public ushortAccessGroup4 As UShort
        Public ushortAccessGroup5 As UShort
        Public ushortAccessGroup6 As UShort
        Public ushortAccessGroup7 As UShort
        Public ushortAccessGroup8 As UShort
        Public ushortAccessGroup9 As UShort
        Public ushortAccessGroup10 As UShort
        Public byteAccessMode As Byte
        Public byteAccessLevel As Byte
        Public byteAccessModeLevel As Byte
        Public byteAccessPinLevel As Byte
        Public byteVisitorLevel As Byte
        Public byteIDArmLevel As Byte
        Public byteStartDateDay As Byte
        Public byteStartDateMonth As Byte
        Public ushortStartDateYear As UShort
        Public byteStartTimeReserved1 As Byte
        Public byteStartTimeSecond As Byte
        Public byteStartTimeMinutes As Byte
        Public byteStartTImeHour As Byte
        Public byteEndDateDay As Byte
        Public byteEndDateMonth As Byte
        Public ushortEndDateYear As UShort
        Public byteEndTimeReserved1 As Byte
        Public byteEndTimeSecond As Byte
        Public byteEndTimeMinutes As Byte
        Public byteEndTImeHour As Byte
        Public byteAPBSet As Byte
        Public byteAPBMode As Byte
        Public byteAPBLevel As Byte
        Public byteAPBModeLevel As Byte
        Public byteAPBDateDay As Byte
        Public byteAPBDateMonth As Byte
        Public ushortAPBDateYear As UShort
        Public byteAPBTimeReserved As Byte
        Public byteAPBTimeSecond As Byte
        Public byteAPBTimeMinutes As Byte
        Public byteAPBTImeHour As Byte
        Public byteAPBBoardID As Byte
        Public byteAPBReaderID As Byte
        Public byteCountType As Byte
        ''' <summary>
        ''' Eight entries (bounds 7), twice the four in PacketIDRegistration. Converting between the
        ''' two classes needs explicit handling of slots 4 through 7.
        ''' </summary>
        Public byteCountUse(7) As Byte
        Public uintCountValue(7) As UInteger
        Public byteGroupUse(7) As Byte
        Public byteGroupOutputNum(7) As Byte
    End Class
    ''' <summary>
    ''' PacketIDDelete, PacketIDRegCheck and PacketIDInfoReceive each hold only the 10-byte card
    ''' number. They differ by class name alone.
    ''' </summary>
    Public Class PacketIDDelete
        Public byteCardNo(9) As Byte
    End Class

    Public Class PacketIDRegCheck
        Public byteCardNo(9) As Byte
    End Class

    Public Class PacketIDInfoReceive
        Public byteCardNo(9) As Byte
    End Class
    Public Class PacketIDInfoBatchReceive
        ''' <summary>
        ''' chrRequestFlag starts as Nothing until assigned. byteRequestCount is a Byte, so a single
        ''' request can name at most 255.
        ''' </summary>
        Public chrRequestFlag() As Char
        Public byteRequestCount As Byte

    End Class
    Public Class PacketIDAccessGroup
        Public ushortAccessGroupNum As UShort
        Public byteReaderIndex As Byte
        Public byteAccessEnable As Byte
        ''' <summary>
        ''' The reserved UShort fields sit between meaningful ones and stay zero unless code sets
        ''' them. The same holds for ushortReserved1.
        ''' </summary>
        Public ushortReserved0 As UShort
        Public byteTimescheduleIndex As Byte
        Public byteHoliday1Index As Byte
        Public byteHoliday2Index As Byte
        Public byteHoliday3Index As Byte
        Public ushortReserved1 As UShort
    End Class
    ''' <summary>
    ''' Every per-block array here has five entries (bounds 4). byteCodeBlockCount and
    ''' byteParityBlockCount are plain Bytes, and nothing checks them against the five slots.
    ''' </summary>
    Public Class PacketReaderTypeSetting
        Public byteReaderIndex As Byte
        Public byteReaderWikType As Byte
        Public byteReaderValidFlag As Byte
        Public byteReaderBitCount As Byte
        Public byteCodeBlockCount As Byte
        Public byteCodeStartBit(4) As Byte
        Public byteCodeBitLength(4) As Byte
        Public byteCodeDecLength(4) As Byte
        Public byteParityBlockCount As Byte
        Public byteParityType(4) As Byte
        Public byteParityBit(4) As Byte
        Public byteParityStartBit(4) As Byte
        Public byteParityBitLength(4) As Byte
    End Class
    Public Class PacketReaderInfoSetting
        Public byteReaderIndex As Byte
        Public byteRestrctionFlag As Byte
        Public byteAccessFlag As Byte
        Public byteAccessMode As Byte
        Public byteAccessLevel As Byte
        Public byteAccessModeLevel As Byte
        Public byteAccessPinLevel As Byte
        Public byteModeTSIndex As Byte
        ''' <summary>
        ''' byteModeHTSIndex and byteReaderHTSIndex each have three entries (bounds 2), while their
        ''' TS counterparts are single Bytes.
        ''' </summary>
        Public byteModeHTSIndex(2) As Byte
        Public byteReaderTSIndex As Byte
        Public byteReaderHTSIndex(2) As Byte
        Public byteSupervisorSetFlag As Byte
        ''' <summary>
        ''' Ten bytes (bounds 9), the same length as the card number fields above.
        ''' </summary>
        Public byteSupervisorData(9) As Byte
        Public byteAPBSetFlag As Byte
        Public byteAPBMode As Byte
        Public byteAPBLevel As Byte
        Public byteAPBModeLevel As Byte
        Public ushortAPBRetryTime As UShort
        Public byteAPBProhibitDay As Byte
        Public byteAPBProhibitMonths As Byte
        ''' <summary>
        ''' Same day, month, UShort-year and reversed-time split as the date groups in the ID
        ''' classes.
        ''' </summary>
        Public ushortAPBProhibitYear As UShort
        Public byteAPBProhibitTimeReserved As Byte
        Public byteAPBProhibitTimeSecond As Byte
        Public byteAPBProhibitTimeMinutes As Byte
        Public byteAPBProhibitTimeHour As Byte
        Public byteCountType As Byte
        Public byteCountFlag As Byte
        ''' <summary>
        ''' Here the count value is a single UInteger, not an array as in the ID registration
        ''' classes.
        ''' </summary>
        Public uintCountValue As UInteger
        Public byteDuressSetFlag As Byte
        ''' <summary>
        ''' Two bytes (bounds 1). The field name is used as it stands, including its spelling.
        ''' </summary>
        Public bytetDuressCode(1) As Byte
        Public byteVisitorLevel As Byte
        Public byteControllerGlobalNo As Byte
        Public byteReaderGlobalNo As Byte
    End Class
    Public Class PacketReaderAlarmSetting
        Public byteReaderIndex As Byte
        Public byteAliveFlag As Byte
        Public byteAlarmCount As Byte
        Public ushortAlarmErrorTime As UShort
    End Class
    Public Class PacketArmDisarmSetting
        Public byteReaderIndex As Byte
        Public byteArmStatus As Byte
        Public byteArmLevel As Byte
        Public ushortArmDelay As UShort
        ''' <summary>
        ''' 800 bytes (bounds 799), allocated in full for every instance regardless of how many
        ''' entries are used.
        ''' </summary>
        Public byteGlobalControllerNoAndReaderNo(799) As Byte
    End Class
    Public Class PacketArmDisarmControl
        Public byteReaderIndex As Byte
        Public byteArmDisamRange As Byte
        Public byteArmDisarmCommand As Byte
    End Class
    Public Class PacketControllerInfoSetting
        Public byteEventAliveFlag As Byte
        Public byteEventOverwriteFlag As Byte
    End Class
    Public Class PacketGlobalControllerInfoSetting
        ''' <summary>
        ''' A two-dimensional array of 100 rows by 5 columns, 500 bytes in all. It is indexed as
        ''' (row, column), with row from 0 to 99 and column from 0 to 4.
        ''' </summary>
        Public byteBoardIDAndIP(99, 4) As Byte
    End Class
    Public Class PacketSpaceInfoSetting
        Public byteSpaceInfoIndex As Byte
        Public byteAliveFlag As Byte
        ''' <summary>
        ''' The limit is a UInteger, so it can go well beyond the 255 of a Byte or the 65535 of a
        ''' UShort.
        ''' </summary>
        Public uintSpaceLimitCount As UInteger
        ''' <summary>
        ''' The four entry and exit arrays each hold ten bytes (bounds 9) and share the same index
        ''' range.
        ''' </summary>
        Public byteEntryGlobalConNo(9) As Byte
        Public byteEntryReaderNo(9) As Byte
        Public byteExitGlobalConNo(9) As Byte
        Public byteExitReaderNo(9) As Byte
    End Class
    Public Class PacketGlobalAPBInfoSetting
        Public byteControllerNo As Byte
        Public byteReaderNo As Byte
        ''' <summary>
        ''' byteAPBControllerNo and byteAPBReaderNo each hold 100 bytes (bounds 99). They are
        ''' separate from the scalar byteControllerNo and byteReaderNo above.
        ''' </summary>
        Public byteAPBControllerNo(99) As Byte
        Public byteAPBReaderNo(99) As Byte
    End Class
    Public Class PacketRISOutputTriggerSetting
        Public byteType As Byte
        Public byteIndex As Byte
        Public byteEventIndex As Byte
        ''' <summary>
        ''' The local output group has eight entries (bounds 7) and the global group has ten (bounds
        ''' 9). The on time, off time and count are UShort, so each is capped at 65535.
        ''' </summary>
        Public byteOutputMode(7) As Byte
        Public ushortOutputOnTime(7) As UShort
        Public ushortOutputOffTime(7) As UShort
        Public ushortOutputCount(7) As UShort
        Public byteGlobalConNo(9) As Byte
        Public byteGlobalOutputNo(9) As Byte
        Public byteGlobalOutputMode(9) As Byte
        Public ushortGlobalOutputOnTime(9) As UShort
        Public ushortGlobalOutputOffTime(9) As UShort
        Public ushortGlobalOutputCount(9) As UShort
    End Class
    Public Class PacketTimescheduleInfoSetting
        Public byteTimescheduleIndex As Byte
        Public byteTimescheduleDayIndex(9) As Byte
        ''' <summary>
        ''' Each day array is 10 by 8, which is 80 bytes. The seven weekday arrays plus three
        ''' holiday arrays give 800 bytes. Adding byteTimescheduleDayIndex (10) and the index byte
        ''' (1) brings the total field data to 811 bytes per instance.
        ''' </summary>
        Public byteTimescheduleSunday(9, 7) As Byte
        Public byteTimescheduleMonday(9, 7) As Byte
        Public byteTimescheduleTuesday(9, 7) As Byte
        ''' <summary>
        ''' The field name is used as it stands, spelling included.
        ''' </summary>
        Public byteTimescheduleWedensday(9, 7) As Byte
        Public byteTimescheduleThursday(9, 7) As Byte
        Public byteTimescheduleFriday(9, 7) As Byte
        Public byteTimescheduleSaturday(9, 7) As Byte
        Public byteTimescheduleHoliday1(9, 7) As Byte
        Public byteTimescheduleHoliday2(9, 7) As Byte
        Public byteTimescheduleHoliday3(9, 7) As Byte
    End Class
    Public Class PacketHolidaySetting
        Public byteHolidayIndex As Byte
        ''' <summary>
        ''' 200 day and month pairs (bounds 199), kept in two parallel arrays. There is no year
        ''' field, so entries carry only a month and a day.
        ''' </summary>
        Public byteHolidayDay(199) As Byte
        Public byteHolidayMonth(199) As Byte
    End Class
    ''' <summary>
    ''' The output block from byteOutputMode through ushortGlobalOutputCount repeats
    ''' PacketRISOutputTriggerSetting exactly, with eight local and ten global entries. Code that
    ''' fills one can mirror the other.
    ''' </summary>
    Public Class PacketInput4StatusSetting
        Public byteInputStatusType As Byte
        Public byteInputIndex As Byte
        Public byteInputActType As Byte
        Public byteInputType As Byte
        Public byteInputMode As Byte
        Public byteDoorRelayNo As Byte
        Public byteDoorAlarmFlag As Byte
        Public byteDoorAlarmRev As Byte
        Public ushortDoorAlarmTime As UShort
        Public byteDoorForcedAlarmFlag As Byte
        Public byteDoorForcedAlarmRev As Byte
        Public ushortDoorForcedAlarmTime As UShort
        Public byteTimescheduleIndex As Byte
        ''' <summary>
        ''' Three holiday indexes (bounds 2). PacketInputBoardSetting0 and
        ''' PacketOutputTimescheduleSetting below use the same three-entry shape.
        ''' </summary>
        Public byteHolidayIndex(2) As Byte
        Public byteOutputMode(7) As Byte
        Public ushortOutputOnTime(7) As UShort
        Public ushortOutputOffTime(7) As UShort
        Public ushortOutputCount(7) As UShort
        Public byteGlobalConNo(9) As Byte
        Public byteGlobalOutputNo(9) As Byte
        Public byteGlobalOutputMode(9) As Byte
        Public ushortGlobalOutputOnTime(9) As UShort
        Public ushortGlobalOutputOffTime(9) As UShort
        Public ushortGlobalOutputCount(9) As UShort


    End Class
    ''' <summary>
    ''' Board-addressed form of the input settings. byteRev0 and byteRev1 are each two-byte reserved
    ''' arrays (bounds 1) that stay zero unless set.
    ''' </summary>
    Public Class PacketInputBoardSetting0
        Public byteInputBoard As Byte
        Public byteInputBoardType As Byte
        Public byteInputBoardIndex As Byte
        Public byteInputStatusType As Byte
        Public byteInputPort As Byte
        Public byteInputIndex As Byte
        Public byteRev0(1) As Byte
        Public byteInputOPType As Byte
        Public byteInputType As Byte
        Public byteInputMode As Byte
        Public byteLockOutBoardType As Byte
        Public byteLockOutBoardIndex As Byte
        Public byteLockOutNumber As Byte
        Public byteRev1(1) As Byte
        Public byteDoorAlarmFlag As Byte
        Public byteDoorAlarmRev As Byte
        Public ushortDoorAlarmTime As UShort
        Public byteDoorForcedAlarmFlag As Byte
        Public byteDoorForcedAlarmRev As Byte
        Public ushortDoorForcedAlarmTime As UShort
        Public byteTimescheduleIndex As Byte
        Public byteHolidayIndex(2) As Byte

    End Class
    ''' <summary>
    ''' Unlike PacketInputBoardSetting0, byteRev0 here is a single Byte, not a two-byte array. Code
    ''' shared between the two must not assume the same shape.
    ''' </summary>
    Public Class PacketInputBoardSetting1
        Public byteInputBoard As Byte
        Public byteInputBoardType As Byte
        Public byteInputBoardIndex As Byte
        Public byteInputStatusType As Byte
        Public byteInputPort As Byte
        Public byteInputIndex As Byte
        Public byteRev0 As Byte
        ''' <summary>
        ''' A single eight-entry output group (bounds 7) with no global group, unlike
        ''' PacketInput4StatusSetting.
        ''' </summary>
        Public byteOutputMode(7) As Byte
        Public ushortOutputOnTime(7) As UShort
        Public ushortOutputOffTime(7) As UShort
        Public ushortOutputCount(7) As UShort

    End Class
    ''' <summary>
    ''' byteTimescheduleStartOption sits between the schedule index and the three holiday indexes.
    ''' </summary>
    Public Class PacketOutputTimescheduleSetting
        Public byteOutputIndex As Byte
        Public byteTimescheduleIndex As Byte
        Public byteTimescheduleStartOption As Byte
        Public byteHolidayIndex(2) As Byte
    End Class
    Public Class PacketPasswordCheck
        ''' <summary>
        ''' Eight bytes (bounds 7), twice the four-byte password held in the ID registration
        ''' classes.
        ''' </summary>
        Public bytePassword(7) As Byte
    End Class
    Public Class PacketOEMCodeCheck
        ''' <summary>
        ''' Sixteen bytes (bounds 15).
        ''' </summary>
        Public byteOEMCode(15) As Byte
    End Class
    ''' <summary>
    ''' Unlike the other date-and-time groups in this module, this one has no reserved time byte. It
    ''' adds byteWeekCode between the year and the seconds.
    ''' </summary>
    Public Class PacketTimeSetting
        Public byteDay As Byte
        Public byteMonth As Byte
        Public ushortYear As UShort
        Public byteWeekCode As Byte
        Public byteSecond As Byte
        Public byteMinute As Byte
        Public byteHour As Byte
    End Class
    Public Class PacketFlashWrite
        ''' <summary>
        ''' Starts as Nothing until a Char array is assigned.
        ''' </summary>
        Public chrCommand() As Char
    End Class
    Public Class PacketDeviceInitialize
        Public byteInitCode As Byte
    End Class
    ''' <summary>
    ''' The 0 forms address an input or output by type and index alone. The 1 forms address by
    ''' board, board type, board index, type, port and number, followed by two reserved bytes.
    ''' </summary>
    Public Class PacketInputMode0
        Public byteInputStatusType As Byte
        Public byteInputIndex As Byte
        Public byteInputMode As Byte
    End Class
    Public Class PacketInputMode1
        Public byteInputBoard As Byte
        Public byteInputBoardType As Byte
        Public byteInputBoardIndex As Byte
        Public byteInputStatusType As Byte
        Public byteInputPort As Byte
        Public byteInputNumber As Byte
        Public byteREV(1) As Byte
        Public byteInputMode As Byte
    End Class
    Public Class PacketOutputMode0
        Public byteOutputIndex As Byte
        Public byteOutputMode As Byte
    End Class
    Public Class PacketOutputMode1
        Public byteOutputBoard As Byte
        Public byteOutputBoardType As Byte
        Public byteOutputBoardIndex As Byte
        Public byteOutputType As Byte
        Public byteOutputPort As Byte
        Public byteOutputNumber As Byte
        Public byteREV(1) As Byte
        Public byteOutputMode As Byte
    End Class
    ''' <summary>
    ''' The Control classes extend the matching Mode classes with UShort on time, off time and
    ''' count, each capped at 65535.
    ''' </summary>
    Public Class PacketOutputControl0
        Public byteOutputIndex As Byte
        Public byteOutputMode As Byte
        Public ushortOutputOnTime As UShort
        Public ushortOutputOffTime As UShort
        Public ushortOutputCount As UShort
    End Class
    Public Class PacketOutputControl1
        Public byteOutputBoard As Byte
        Public byteOutputBoardType As Byte
        Public byteOutputBoardIndex As Byte
        Public byteOutputType As Byte
        Public byteOutputPort As Byte
        Public byteOutputNumber As Byte
        Public byteREV(1) As Byte
        Public byteOutputMode As Byte
        Public ushortOutputOnTime As UShort
        Public ushortOutputOffTime As UShort
        Public ushortOutputCount As UShort
    End Class
    Public Class PacketExpansionBoardSetting
        Public byteBoardType As Byte
        Public byteBoardIndex As Byte
        Public byteRev As Byte
        Public byteBoardID As Byte
        ''' <summary>
        ''' The baud rate is a UInteger, so common rates above 65535, such as 115200, fit where a
        ''' UShort would not.
        ''' </summary>
        Public uintegerBaudRate As UInteger
        Public ushortRev As UShort
    End Class
    ''' <summary>
    ''' Received card events hold most values as text rather than raw bytes. Only ushortEventYear
    ''' and uintCountValue stay numeric. Every String field and element is Nothing until assigned.
    ''' </summary>
    Public Class PacketCardEventReceive
        Public strDataType As String
        Public strAliveFlag As String
        Public strEventType As String
        Public strEventStatus As String
        Public strEventDay As String
        Public strEventMonths As String
        Public ushortEventYear As UShort
        Public strEventTimeReserved As String
        Public strEventTimeSecond As String
        Public strEventTimeMinutes As String
        Public strEventTimeHour As String
        Public strCardNo As String
        Public strPassword As String
        Public strIDType As String
        Public strAccessMode As String
        Public strAccessReader As String
        Public uintCountValue As UInteger

        ''' <summary>
        ''' The base status arrays hold 8, 4, 8 and 4 entries. The D8X set holds 16, 4, 8 and 8, so
        ''' loops over one set can't be reused for the other.
        ''' </summary>
        Public str4Status(7) As String
        Public str2Status(3) As String
        Public strRelayStatus(7) As String
        Public strArmStatus(3) As String
        Public str4StatusD8X(15) As String
        Public str2StatusD8X(3) As String
        Public strRelayStatusD8X(7) As String
        Public strArmStatusD8X(7) As String

        ''' <summary>
        ''' An upper bound of 0 gives a one-element array, so the value is read as strExtType1(0),
        ''' not as a scalar. The same applies to every ExtType and ExtIndex field.
        ''' </summary>
        Public strExtType1(0) As String
        Public strExtIndex1(0) As String
        ''' <summary>
        ''' Sixteen entries (bounds 15). The same slots hold either input or output status, and
        ''' nothing in the class records which one.
        ''' </summary>
        Public strExt4InputStatusOrOutputStatus1(15) As String
        Public strExt2InputStatus1(3) As String

        ''' <summary>
        ''' Groups 2 through 4 repeat group 1's shape exactly. Because each group is a separate set
        ''' of fields, code can't loop over the groups and must name each one.
        ''' </summary>
        Public strExtType2(0) As String
        Public strExtIndex2(0) As String
        Public strExt4InputStatusOrOutputStatus2(15) As String
        Public strExt2InputStatus2(3) As String

        Public strExtType3(0) As String
        Public strExtIndex3(0) As String
        Public strExt4InputStatusOrOutputStatus3(15) As String
        Public strExt2InputStatus3(3) As String

        Public strExtType4(0) As String
        Public strExtIndex4(0) As String
        Public strExt4InputStatusOrOutputStatus4(15) As String
        Public strExt2InputStatus4(3) As String


    End Class
    ''' <summary>
    ''' Input events reuse the card event's date, time, status and four-group extension block. The
    ''' card-specific fields are replaced by input mode, number, type and board index.
    ''' </summary>
    Public Class PacketInputEventReceive
        Public strDataType As String
        Public strAliveFlag As String
        Public strEventType As String
        Public strEventStatus As String
        Public strEventDay As String
        Public strEventMonths As String
        Public ushortEventYear As UShort
        Public strEventTimeReserved As String
        Public strEventTimeSecond As String
        Public strEventTimeMinutes As String
        Public strEventTimeHour As String
        Public strInputMode As String
        Public strInputNumber As String
        Public strInputType As String
        Public strInputBoardIndex As String
        Public str4Status(7) As String
        Public str2Status(3) As String
        Public strRelayStatus(7) As String
        Public strArmStatus(3) As String
        Public str4StatusD8X(15) As String
        Public str2StatusD8X(3) As String
        Public strRelayStatusD8X(7) As String
        Public strArmStatusD8X(7) As String

        Public strExtType1(0) As String
        Public strExtIndex1(0) As String
        Public strExt4InputStatusOrOutputStatus1(15) As String
        Public strExt2InputStatus1(3) As String

        Public strExtType2(0) As String
        Public strExtIndex2(0) As String
        Public strExt4InputStatusOrOutputStatus2(15) As String
        Public strExt2InputStatus2(3) As String

        Public strExtType3(0) As String
        Public strExtIndex3(0) As String
        Public strExt4InputStatusOrOutputStatus3(15) As String
        Public strExt2InputStatus3(3) As String

        Public strExtType4(0) As String
        Public strExtIndex4(0) As String
        Public strExt4InputStatusOrOutputStatus4(15) As String
        Public strExt2InputStatus4(3) As String

    End Class
    ''' <summary>
    ''' Unlike the other event classes, the leading fields here are Bytes, not Strings, and there is
    ''' no strDataType. The status and extension arrays are still Strings.
    ''' </summary>
    Public Class PacketOutputEventReceive
        Public byteAliveFlag As Byte
        Public byteEventType As Byte
        Public byteEventStatus As Byte
        Public byteEventDay As Byte
        Public byteEventMonths As Byte
        Public ushortEventYear As UShort
        Public byteEventTimeReserved As Byte
        Public byteEventTimeSecond As Byte
        Public byteEventTimeMinutes As Byte
        Public byteEventTimeHour As Byte
        Public byteOutputType As Byte
        Public byteOutputNumber As Byte
        Public str4Status(7) As String
        Public str2Status(3) As String
        Public strRelayStatus(7) As String
        Public strArmStatus(3) As String
        Public str4StatusD8X(15) As String
        Public str2StatusD8X(3) As String
        Public strRelayStatusD8X(7) As String
        Public strArmStatusD8X(7) As String

        Public strExtType1(0) As String
        Public strExtIndex1(0) As String
        Public strExt4InputStatusOrOutputStatus1(15) As String
        Public strExt2InputStatus1(3) As String

        Public strExtType2(0) As String
        Public strExtIndex2(0) As String
        Public strExt4InputStatusOrOutputStatus2(15) As String
        Public strExt2InputStatus2(3) As String

        Public strExtType3(0) As String
        Public strExtIndex3(0) As String
        Public strExt4InputStatusOrOutputStatus3(15) As String
        Public strExt2InputStatus3(3) As String

        Public strExtType4(0) As String
        Public strExtIndex4(0) As String
        Public strExt4InputStatusOrOutputStatus4(15) As String
        Public strExt2InputStatus4(3) As String

    End Class
    ''' <summary>
    ''' Same event header and status block as the other event classes, with system type and number
    ''' as the event-specific fields.
    ''' </summary>
    Public Class PacketSystemEventReceive
        Public strDataType As String
        Public strAliveFlag As String
        Public strEventType As String
        Public strEventStatus As String
        Public strEventDay As String
        Public strEventMonths As String
        Public ushortEventYear As UShort
        Public strEventTimeReserved As String
        Public strEventTimeSecond As String
        Public strEventTimeMinutes As String
        Public strEventTimeHour As String
        Public strSystemType As String
        Public strSystemNumber As String
        Public str4Status(7) As String
        Public str2Status(3) As String
        Public strRelayStatus(7) As String
        Public strArmStatus(3) As String
        Public str4StatusD8X(15) As String
        Public str2StatusD8X(3) As String
        Public strRelayStatusD8X(7) As String
        Public strArmStatusD8X(7) As String

        Public strExtType1(0) As String
        Public strExtIndex1(0) As String
        Public strExt4InputStatusOrOutputStatus1(15) As String
        Public strExt2InputStatus1(3) As String

        Public strExtType2(0) As String
        Public strExtIndex2(0) As String
        Public strExt4InputStatusOrOutputStatus2(15) As String
        Public strExt2InputStatus2(3) As String

        Public strExtType3(0) As String
        Public strExtIndex3(0) As String
        Public strExt4InputStatusOrOutputStatus3(15) As String
        Public strExt2InputStatus3(3) As String

        Public strExtType4(0) As String
        Public strExtIndex4(0) As String
        Public strExt4InputStatusOrOutputStatus4(15) As String
        Public strExt2InputStatus4(3) As String

    End Class
    ''' <summary>
    ''' The status snapshot carries no date or time fields, only the data type, alive flag, event
    ''' type and the full status and extension block.
    ''' </summary>
    Public Class PacketSystemStatusReceive
        Public strDataType As String
        Public strAliveFlag As String
        Public strEventType As String
        Public str4Status(7) As String
        Public str2Status(3) As String
        Public strRelayStatus(7) As String
        Public strArmStatus(3) As String
        Public str4StatusD8X(15) As String
        Public str2StatusD8X(3) As String
        Public strRelayStatusD8X(7) As String
        Public strArmStatusD8X(7) As String

        Public strExtType1(0) As String
        Public strExtIndex1(0) As String
        Public strExt4InputStatusOrOutputStatus1(15) As String
        Public strExt2InputStatus1(3) As String

        Public strExtType2(0) As String
        Public strExtIndex2(0) As String
        Public strExt4InputStatusOrOutputStatus2(15) As String
        Public strExt2InputStatus2(3) As String

        Public strExtType3(0) As String
        Public strExtIndex3(0) As String
        Public strExt4InputStatusOrOutputStatus3(15) As String
        Public strExt2InputStatus3(3) As String

        Public strExtType4(0) As String
        Public strExtIndex4(0) As String
        Public strExt4InputStatusOrOutputStatus4(15) As String
        Public strExt2InputStatus4(3) As String

    End Class
    ''' <summary>
    ''' Two bytes (bounds 1) followed by a UShort code of up to 65535.
    ''' </summary>
    Public Class PacketErrorReceive
        Public byteErrorName(1) As Byte
        Public ushortErrorCode As UShort
    End Class
    ''' <summary>
    ''' Text mirror of PacketIDRegistration with the same array bounds, including four-entry slots
    ''' and twelve HTS entries. Years and count values stay numeric, so converting between the two
    ''' classes must handle each field by its own type.
    ''' </summary>
    Public Class PacketIDReceive
        Public strDataType As String
        Public stringAliveFlag As String
        Public stringCardNo As String
        Public stringPassword As String
        Public stringIDType As String
        Public stringVisitorLevel As String
        Public stringIDArmLevel As String
        Public stringReserved1 As String
        Public stringStartDateDay As String
        Public stringStartDateMonth As String
        Public ushortStartDateYear As UShort
        Public stringStartTimeReserved1 As String
        Public stringStartTimeSecond As String
        Public stringStartTimeMinutes As String
        Public stringStartTImeHour As String
        Public stringEndDateDay As String
        Public stringEndDateMonth As String
        Public ushortEndDateYear As UShort
        Public stringEndTimeReserved1 As String
        Public stringEndTimeSecond As String
        Public stringEndTimeMinutes As String
        Public stringEndTImeHour As String
        Public stringTempStop(3) As String
        Public stringAccessEnable(3) As String
        Public stringAccessMode(3) As String
        Public stringAccessLevel(3) As String
        Public stringAccessModeLevel(3) As String
        Public stringAccessPinLevel(3) As String
        Public stringTSIndex(3) As String
        Public stringHTSIndex(11) As String
        Public stringAPBSet As String
        Public stringAPBMode As String
        Public stringAPBLevel As String
        Public stringAPBModeLevel As String
        Public stringAPBDateDay As String
        Public stringAPBDateMonth As String
        Public ushortAPBDateYear As UShort
        Public stringAPBTimeReserved As String
        Public stringAPBTimeSecond As String
        Public stringAPBTimeMinutes As String
        Public stringAPBTImeHour As String
        Public stringAPBBoardID As String
        Public stringAPBReaderID As String
        Public stringCountType As String
        Public stringCountUse(3) As String
        ''' <summary>
        ''' Kept as UInteger like the send-side class, while the neighbouring count and group arrays
        ''' are Strings.
        ''' </summary>
        Public uintCountValue(3) As UInteger
        Public stringGroupUse(3) As String
        Public stringGroupOutputNum(3) As String


    End Class

End Module
