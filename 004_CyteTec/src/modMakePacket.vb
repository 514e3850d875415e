' Builds the framed byte packets this program sends, from module-level packet objects that callers
' fill in beforehand. A caller sets fields on one of the shared `myPacket...` instances, or adds
' items to a batch list, and then calls MakePacketData with a four-character command code.
' MakePacketData picks the matching builder function, such as MakePacketIDRegistration0, to turn
' those fields into a payload at fixed byte offsets. It then wraps the payload in a 28-byte header
' and a 3-byte trailer. Because the state is shared and read only when the packet is built, the
' fields must be fully set before the call, and concurrent callers would see each other's values.
Imports System.Text
Partial Module modMakePacket

#Region "Global Variable"

    ''' <summary>
    ''' Shared source for the IDR0 payload, read field by field on every MakePacketIDRegistration0
    ''' call, so whatever it holds at that moment goes on the wire.
    ''' </summary>
    Public myPacketIDRegistration0 As New modPacketClass.PacketIDRegistration
    Public myPacketIDRegistration1 As New modPacketClass.PacketIDRegistration1
    ''' <summary>
    ''' For the IDRB batch command, the item count of this list becomes the header's total data
    ''' count.
    ''' </summary>
    Public myPacketIDRegistration1List As New List(Of modPacketClass.PacketIDRegistration1)

    Public myPacketIDDelete As New modPacketClass.PacketIDDelete
    ''' <summary>
    ''' For the IDDB batch command, the item count of this list becomes the header's total data
    ''' count.
    ''' </summary>
    Public myPacketIDDeleteList As New List(Of modPacketClass.PacketIDDelete)

    Public myPacketIDInfoBatchReceive As New modPacketClass.PacketIDInfoBatchReceive


    Public myPacketIDAccessGroup As New modPacketClass.PacketIDAccessGroup

    Public myPacketReaderTypeSetting As New modPacketClass.PacketReaderTypeSetting
    Public myPacketReaderInfoSetting As New modPacketClass.PacketReaderInfoSetting
    Public myPacketRISOutputTriggerSetting As New modPacketClass.PacketRISOutputTriggerSetting
    Public myPacketTimescheduleInfoSetting As New modPacketClass.PacketTimescheduleInfoSetting
    Public myPacketReaderAlarmSetting As New modPacketClass.PacketReaderAlarmSetting
    Public myPacketInput4StatusSetting As New modPacketClass.PacketInput4StatusSetting
    Public myPacketInputBoardSetting0 As New modPacketClass.PacketInputBoardSetting0

    Public myPacketTimeSetting As New modPacketClass.PacketTimeSetting
    Public myPacketArmDisarmSetting As New modPacketClass.PacketArmDisarmSetting
    Public myPacketControllerInfoSetting As New modPacketClass.PacketControllerInfoSetting
    Public myPacketControllerGlobalInfoSetting As New modPacketClass.PacketGlobalControllerInfoSetting
    Public myPacketControllerAntipassbackSetting As New modPacketClass.PacketGlobalAPBInfoSetting
    Public myPacketOutputTimescheduleSetting As New modPacketClass.PacketOutputTimescheduleSetting

    ' New Add
    Public myPacketFlashWrite As New modPacketClass.PacketFlashWrite
    Public myPacketHolidaySetting As New modPacketClass.PacketHolidaySetting
    Public myPacketDeviceInitialize As New modPacketClass.PacketDeviceInitialize
    Public myPacketArmDisarmControl As New modPacketClass.PacketArmDisarmControl
    Public myPacketInputMode0 As New modPacketClass.PacketInputMode0
    Public myPacketInputMode1 As New modPacketClass.PacketInputMode1
    Public myPacketOutputMode0 As New modPacketClass.PacketOutputMode0
    Public myPacketOutputMode1 As New modPacketClass.PacketOutputMode1
    Public myPacketOutputControl0 As New modPacketClass.PacketOutputControl0
    Public myPacketOutputControl1 As New modPacketClass.PacketOutputControl1
    Public myPacketPasswordCheck As New modPacketClass.PacketPasswordCheck
    Public myPacketOEMCodeCheck As New modPacketClass.PacketOEMCodeCheck

    Public myPacketExpansionBoardSetting As New modPacketClass.PacketExpansionBoardSetting

#End Region

    ''' <summary>
    ''' Returns header, payload and trailer in one array 31 bytes longer than the payload. The
    ''' payload sits at offset 28. Commands without a builder call send either a zero-filled buffer
    ''' of the ReDim size or an empty payload.
    ''' </summary>
    Public Function MakePacketData(ByVal strPacketType As String) As Byte()
        Dim byteData() As Byte
        Dim byteHeaderIncludedData() As Byte
        Dim byteTempData() As Byte

        ' One record per packet unless a batch case or IDC1 overrides it; this count drives the
        ' single-data-size field at bytes 24-25.
        Dim iDataCount As Integer = 1
        Dim iLoop As Integer
        Dim iSigDataSize As Integer

        ' Where a builder is called, the payload length comes from the array that builder returns,
        ' not from the preceding ReDim.
        Select Case strPacketType
            Case "IDR0"
                ReDim byteData(117)
                byteData = MakePacketIDRegistration0()

            Case "IDR1"
                ReDim byteData(128)
                byteData = MakePacketIDRegistration1()

            ' Batch cases go out under the single-record command code, with the count taken from
            ' the list, so the receiver can split the payload into equal-sized records.
            Case "IDRB" ' Batch
                ReDim byteData(128)
                byteData = MakePacketIDRegistration1_Batch() ' Make byteData
                strPacketType = "IDR1"
                iDataCount = myPacketIDRegistration1List.Count

            Case "IDD0"
                ReDim byteData(9)
                byteData = MakePacketIDDelete()

            Case "IDDB" ' Batch
                ReDim byteData(9)
                byteData = MakePacketIDDelete_Batch()
                strPacketType = "IDD0"
                iDataCount = myPacketIDDeleteList.Count

            ' IDC0 and IDI0 send a 10-byte all-zero payload.
            Case "IDC0"
                ReDim byteData(9)

            Case "IDI0"
                ReDim byteData(9)

            Case "IDC1"
                iDataCount = 0
                ReDim byteData(-1)

            Case "IDI1"
                ReDim byteData(2)
                byteData = MakePacketIDInfoBatchReceive()

            Case "IAG0"
                ReDim byteData(11)
                byteData = MakePacketIDAccessGroup()

            ' EVC0, EVC1 and CTR6 send only the header and trailer, so the data size is 0 and the
            ' buffer is 31 bytes.
            Case "EVC0"
                ReDim byteData(-1)

            Case "EVC1"
                ReDim byteData(-1)

            Case "RDD0"
                ReDim byteData(40)
                byteData = MakePacketReaderTypeSetting()

            Case "RDD1"
                ReDim byteData(51)
                byteData = MakePacketReaderInfoSetting()

            Case "RDD2"
                ReDim byteData(4)
                byteData = MakePacketReaderAlarmSetting()

            Case "RDD3"
                ReDim byteData(204)
                byteData = MakePacketArmDisarmSetting()

            Case "RDD4"
                ReDim byteData(2)
                byteData = MakePacketArmDisarmControl()

            ' RDD5 sends 21 zero bytes.
            Case "RDD5"
                ReDim byteData(20)

            Case "CTR0"
                ReDim byteData(1)
                byteData = MakePacketControllerInfoSetting()

            Case "CTR1"
                ReDim byteData(499)
                byteData = MakePacketGlobalControllerInfoSetting()

            Case "CTR2"
                ReDim byteData(45)
                byteData = MakePacketSpaceInfoSetting()

            Case "CTR3"
                ReDim byteData(201)
                byteData = MakePacketGlobalAPBInfoSetting()

            Case "CTR5"
                ReDim byteData(0)
                byteData = MakePacketDeviceInitialize()

            Case "CTR6"
                ReDim byteData(-1)

            Case "IOD0"
                ReDim byteData(148)
                byteData = MakePacketRISOutputTriggerSetting()

            Case "TSD0"
                ReDim byteData(801)
                byteData = MakePacketTimescheduleInfoSetting()

            Case "HOL0"
                ReDim byteData(400)
                byteData = MakePacketHolidaySetting()

            Case "ITO0"
                ReDim byteData(163)
                byteData = MakePacketInput4StatusSetting()

            Case "IIO0"
                ReDim byteData(27)
                byteData = MakePacketInputBoardSetting0()

            Case "OPT0"
                ReDim byteData(5)
                byteData = MakePacketOutputTimescheduleSetting()

            Case "PWC0"
                ReDim byteData(7)
                byteData = MakePacketPasswordCheck()

            Case "PWC1"
                ReDim byteData(15)
                byteData = MakePacketOEMCodeCheck()

            Case "CTR4"
                ReDim byteData(7)
                byteData = MakePacketTimeSetting()

            Case "FLW0"
                ReDim byteData(3)
                byteData = MakePacketFlashWrite()

            Case "IPM0"
                ReDim byteData(2)
                byteData = MakePacketInputMode0()

            Case "IPM1"
                ReDim byteData(2)
                byteData = MakePacketInputMode1()

            Case "OPM0"
                ReDim byteData(1)
                byteData = MakePacketOutputMode0()

            Case "OPM1"
                ReDim byteData(8)
                byteData = MakePacketOutputMode1()

            Case "OPC0"
                ReDim byteData(7)
                byteData = MakePacketOutputControl0()

            Case "OPC1"
                ReDim byteData(14)
                byteData = MakePacketOutputControl1()

            Case "EBI0"
                ReDim byteData(9)
                byteData = MakePacketExpansionBoardSetting()

            Case Else
                ReDim byteData(-1)
        End Select

        ' A fresh header object per call, used only as scratch for the values copied into the
        ' buffer below.
        Dim myPacketHeader As New modPacketClass.PacketHeader

        'Packet Add START
        ReDim byteHeaderIncludedData(30 + byteData.Length)

        ' Start byte at offset 0; the packet always ends with 0, 1, 3 after the payload.
        byteHeaderIncludedData(0) = &H2

        ' Example for IDR0: the payload is 118 bytes, so the buffer is 149 bytes and this field
        ' holds 145. This value is always 4 less than the buffer length.
        myPacketHeader.ushortTotalPacketSize = 27 + byteData.Length
        ' BitConverter follows the host byte order, so on a little-endian host the low byte lands
        ' at offset 1. The same applies to every two-byte field below.
        byteTempData = BitConverter.GetBytes(myPacketHeader.ushortTotalPacketSize)
        byteHeaderIncludedData(1) = byteTempData(0)
        byteHeaderIncludedData(2) = byteTempData(1)

        ' Payload length alone, at bytes 3-4.
        myPacketHeader.ushortTotalDataSize = byteData.Length
        byteTempData = BitConverter.GetBytes(myPacketHeader.ushortTotalDataSize)
        byteHeaderIncludedData(3) = byteTempData(0)
        byteHeaderIncludedData(4) = byteTempData(1)

        ' Controller ID is fixed at 1 for every packet.
        myPacketHeader.byteControllerID = 1
        byteHeaderIncludedData(5) = myPacketHeader.byteControllerID

        ' gDeviceType must have at least four characters. They are written last-to-first, so its
        ' fourth character sits at offset 6 and its first at offset 9.
        myPacketHeader.chrSetDeviceType = modAsyncClientSocket.gDeviceType.ToCharArray
        byteHeaderIncludedData(6) = Asc(myPacketHeader.chrSetDeviceType(3))
        byteHeaderIncludedData(7) = Asc(myPacketHeader.chrSetDeviceType(2))
        byteHeaderIncludedData(8) = Asc(myPacketHeader.chrSetDeviceType(1))
        byteHeaderIncludedData(9) = Asc(myPacketHeader.chrSetDeviceType(0))


        ' Device version is always sent as 0.
        myPacketHeader.ushortDeviceVersion = 0
        byteTempData = BitConverter.GetBytes(myPacketHeader.ushortDeviceVersion)
        byteHeaderIncludedData(10) = byteTempData(0)
        byteHeaderIncludedData(11) = byteTempData(1)

        ' MAC field is filled with FF at offsets 12-17 for every packet.
        myPacketHeader.byteMACAdd(0) = &HFF
        myPacketHeader.byteMACAdd(1) = &HFF
        myPacketHeader.byteMACAdd(2) = &HFF
        myPacketHeader.byteMACAdd(3) = &HFF
        myPacketHeader.byteMACAdd(4) = &HFF
        myPacketHeader.byteMACAdd(5) = &HFF
        byteHeaderIncludedData(12) = myPacketHeader.byteMACAdd(0)
        byteHeaderIncludedData(13) = myPacketHeader.byteMACAdd(1)
        byteHeaderIncludedData(14) = myPacketHeader.byteMACAdd(2)
        byteHeaderIncludedData(15) = myPacketHeader.byteMACAdd(3)
        byteHeaderIncludedData(16) = myPacketHeader.byteMACAdd(4)
        byteHeaderIncludedData(17) = myPacketHeader.byteMACAdd(5)


        ' Reversed like the other text fields: "T" goes to offset 18 and "S" to offset 19.
        myPacketHeader.chrSendReceiveType = "ST".ToCharArray
        byteHeaderIncludedData(18) = Asc(myPacketHeader.chrSendReceiveType(1))
        byteHeaderIncludedData(19) = Asc(myPacketHeader.chrSendReceiveType(0))

        ' The command code is written reversed at offsets 20-23. For batches this is the
        ' substituted single-record code, not IDRB or IDDB.
        myPacketHeader.chrCommand = strPacketType.ToCharArray
        byteHeaderIncludedData(20) = Asc(myPacketHeader.chrCommand(3))
        byteHeaderIncludedData(21) = Asc(myPacketHeader.chrCommand(2))
        byteHeaderIncludedData(22) = Asc(myPacketHeader.chrCommand(1))
        byteHeaderIncludedData(23) = Asc(myPacketHeader.chrCommand(0))

        ' VB "/" divides as floating point and the result is rounded into the Integer. Example:
        ' three IDR1 records of 129 bytes give 387 / 3 = 129. An uneven batch would be rounded
        ' instead of raising an error.
        If iDataCount <> 0 Then iSigDataSize = byteData.Length / iDataCount
        myPacketHeader.ushortSingleDataSize = iSigDataSize
        byteTempData = BitConverter.GetBytes(myPacketHeader.ushortSingleDataSize)
        byteHeaderIncludedData(24) = byteTempData(0)
        byteHeaderIncludedData(25) = byteTempData(1)

        ' Bytes 26-27 carry the record count: 1 by default, the list size for batches, 0 for IDC1.
        myPacketHeader.ushortTotalDataCount = iDataCount
        byteTempData = BitConverter.GetBytes(myPacketHeader.ushortTotalDataCount)
        byteHeaderIncludedData(26) = byteTempData(0)
        byteHeaderIncludedData(27) = byteTempData(1)

        ' Payload copied right after the 28-byte header.
        For iLoop = 0 To byteData.Length - 1
            byteHeaderIncludedData(28 + iLoop) = byteData(iLoop)
        Next
        ' After the loop, iLoop equals byteData.Length (0 for an empty payload), so these three
        ' writes fill the last three slots of the buffer.
        byteHeaderIncludedData(28 + iLoop) = 0

        ' The trailer ends with 1 and then 3 as the closing byte.
        byteHeaderIncludedData(29 + iLoop) = &H1
        byteHeaderIncludedData(30 + iLoop) = &H3

        Return byteHeaderIncludedData

    End Function

    ''' <summary>
    ''' Lays out one ID registration record as a fixed 118-byte payload from
    ''' myPacketIDRegistration0. Each array field must be at least as long as the highest index read
    ''' here, or IndexOutOfRangeException is thrown.
    ''' </summary>
    Public Function MakePacketIDRegistration0() As Byte()
        Dim byteData(117) As Byte
        Dim byteTempData() As Byte

        ' Alive flag at 0, then the 10-byte card number at 1-10 in array order.
        byteData(0) = myPacketIDRegistration0.byteAliveFlag
        byteData(1) = myPacketIDRegistration0.byteCardNo(0)
        byteData(2) = myPacketIDRegistration0.byteCardNo(1)
        byteData(3) = myPacketIDRegistration0.byteCardNo(2)
        byteData(4) = myPacketIDRegistration0.byteCardNo(3)
        byteData(5) = myPacketIDRegistration0.byteCardNo(4)
        byteData(6) = myPacketIDRegistration0.byteCardNo(5)
        byteData(7) = myPacketIDRegistration0.byteCardNo(6)
        byteData(8) = myPacketIDRegistration0.byteCardNo(7)
        byteData(9) = myPacketIDRegistration0.byteCardNo(8)
        byteData(10) = myPacketIDRegistration0.byteCardNo(9)

        ' 4-byte password at 11-14, followed by four single-byte settings at 15-18.
        byteData(11) = myPacketIDRegistration0.bytePassword(0)
        byteData(12) = myPacketIDRegistration0.bytePassword(1)
        byteData(13) = myPacketIDRegistration0.bytePassword(2)
        byteData(14) = myPacketIDRegistration0.bytePassword(3)
        byteData(15) = myPacketIDRegistration0.byteIDType
        byteData(16) = myPacketIDRegistration0.byteVisitorLevel
        byteData(17) = myPacketIDRegistration0.byteIDArmLevel
        byteData(18) = myPacketIDRegistration0.byteReserved1

        ' Each date/time block is 8 bytes: day, month, a two-byte year (host byte order), then
        ' reserved, second, minute, hour. The start block uses 19-26 and the end block uses 27-34.
        byteData(19) = myPacketIDRegistration0.byteStartDateDay
        byteData(20) = myPacketIDRegistration0.byteStartDateMonth

        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.ushortStartDateYear)
        byteData(21) = byteTempData(0)
        byteData(22) = byteTempData(1)

        byteData(23) = myPacketIDRegistration0.byteStartTimeReserved1
        byteData(24) = myPacketIDRegistration0.byteStartTimeSecond
        byteData(25) = myPacketIDRegistration0.byteStartTimeMinutes
        byteData(26) = myPacketIDRegistration0.byteStartTImeHour

        byteData(27) = myPacketIDRegistration0.byteEndDateDay
        byteData(28) = myPacketIDRegistration0.byteEndDateMonth

        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.ushortEndDateYear)
        byteData(29) = byteTempData(0)
        byteData(30) = byteTempData(1)

        byteData(31) = myPacketIDRegistration0.byteEndTimeReserved1
        byteData(32) = myPacketIDRegistration0.byteEndTimeSecond
        byteData(33) = myPacketIDRegistration0.byteEndTimeMinutes
        byteData(34) = myPacketIDRegistration0.byteEndTImeHour

        ' Four 6-byte access blocks at 35-58. Block k starts at 35 + 6k and holds temp stop,
        ' enable, mode, level, mode level and pin level at index k.
        byteData(35) = myPacketIDRegistration0.byteTempStop(0)
        byteData(36) = myPacketIDRegistration0.byteAccessEnable(0)
        byteData(37) = myPacketIDRegistration0.byteAccessMode(0)
        byteData(38) = myPacketIDRegistration0.byteAccessLevel(0)
        byteData(39) = myPacketIDRegistration0.byteAccessModeLevel(0)
        byteData(40) = myPacketIDRegistration0.byteAccessPinLevel(0)

        byteData(41) = myPacketIDRegistration0.byteTempStop(1)
        byteData(42) = myPacketIDRegistration0.byteAccessEnable(1)
        byteData(43) = myPacketIDRegistration0.byteAccessMode(1)
        byteData(44) = myPacketIDRegistration0.byteAccessLevel(1)
        byteData(45) = myPacketIDRegistration0.byteAccessModeLevel(1)
        byteData(46) = myPacketIDRegistration0.byteAccessPinLevel(1)

        byteData(47) = myPacketIDRegistration0.byteTempStop(2)
        byteData(48) = myPacketIDRegistration0.byteAccessEnable(2)
        byteData(49) = myPacketIDRegistration0.byteAccessMode(2)
        byteData(50) = myPacketIDRegistration0.byteAccessLevel(2)
        byteData(51) = myPacketIDRegistration0.byteAccessModeLevel(2)
        byteData(52) = myPacketIDRegistration0.byteAccessPinLevel(2)

        byteData(53) = myPacketIDRegistration0.byteTempStop(3)
        byteData(54) = myPacketIDRegistration0.byteAccessEnable(3)
        byteData(55) = myPacketIDRegistration0.byteAccessMode(3)
        byteData(56) = myPacketIDRegistration0.byteAccessLevel(3)
        byteData(57) = myPacketIDRegistration0.byteAccessModeLevel(3)
        byteData(58) = myPacketIDRegistration0.byteAccessPinLevel(3)

        ' Four 4-byte schedule blocks at 59-74. Block k holds byteTSIndex(k) followed by
        ' byteHTSIndex(3k) to (3k+2). For example, block 2 at 67 carries TSIndex(2) and
        ' HTSIndex(6-8), so byteHTSIndex needs 12 entries.
        byteData(59) = myPacketIDRegistration0.byteTSIndex(0)
        byteData(60) = myPacketIDRegistration0.byteHTSIndex(0)
        byteData(61) = myPacketIDRegistration0.byteHTSIndex(1)
        byteData(62) = myPacketIDRegistration0.byteHTSIndex(2)

        byteData(63) = myPacketIDRegistration0.byteTSIndex(1)
        byteData(64) = myPacketIDRegistration0.byteHTSIndex(3)
        byteData(65) = myPacketIDRegistration0.byteHTSIndex(4)
        byteData(66) = myPacketIDRegistration0.byteHTSIndex(5)

        byteData(67) = myPacketIDRegistration0.byteTSIndex(2)
        byteData(68) = myPacketIDRegistration0.byteHTSIndex(6)
        byteData(69) = myPacketIDRegistration0.byteHTSIndex(7)
        byteData(70) = myPacketIDRegistration0.byteHTSIndex(8)

        byteData(71) = myPacketIDRegistration0.byteTSIndex(3)
        byteData(72) = myPacketIDRegistration0.byteHTSIndex(9)
        byteData(73) = myPacketIDRegistration0.byteHTSIndex(10)
        byteData(74) = myPacketIDRegistration0.byteHTSIndex(11)

        ' APB settings at 75-78, then an 8-byte date/time at 79-86 in the same layout as the start
        ' and end blocks, then board and reader IDs at 87-88.
        byteData(75) = myPacketIDRegistration0.byteAPBSet
        byteData(76) = myPacketIDRegistration0.byteAPBMode
        byteData(77) = myPacketIDRegistration0.byteAPBLevel
        byteData(78) = myPacketIDRegistration0.byteAPBModeLevel

        byteData(79) = myPacketIDRegistration0.byteAPBDateDay
        byteData(80) = myPacketIDRegistration0.byteAPBDateMonth

        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.ushortAPBDateYear)
        byteData(81) = byteTempData(0)
        byteData(82) = byteTempData(1)

        byteData(83) = myPacketIDRegistration0.byteAPBTimeReserved
        byteData(84) = myPacketIDRegistration0.byteAPBTimeSecond
        byteData(85) = myPacketIDRegistration0.byteAPBTimeMinutes
        byteData(86) = myPacketIDRegistration0.byteAPBTImeHour

        byteData(87) = myPacketIDRegistration0.byteAPBBoardID
        byteData(88) = myPacketIDRegistration0.byteAPBReaderID

        ' Count type at 89, ahead of the four count blocks.
        byteData(89) = myPacketIDRegistration0.byteCountType

        byteData(90) = myPacketIDRegistration0.byteCountUse(0)

        ' Four 5-byte count blocks at 90-109. Block k starts at 90 + 5k with byteCountUse(k),
        ' followed by the four bytes of uintCountValue(k) in host byte order.
        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.uintCountValue(0))
        byteData(91) = byteTempData(0)
        byteData(92) = byteTempData(1)
        byteData(93) = byteTempData(2)
        byteData(94) = byteTempData(3)

        byteData(95) = myPacketIDRegistration0.byteCountUse(1)

        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.uintCountValue(1))
        byteData(96) = byteTempData(0)
        byteData(97) = byteTempData(1)
        byteData(98) = byteTempData(2)
        byteData(99) = byteTempData(3)

        byteData(100) = myPacketIDRegistration0.byteCountUse(2)

        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.uintCountValue(2))
        byteData(101) = byteTempData(0)
        byteData(102) = byteTempData(1)
        byteData(103) = byteTempData(2)
        byteData(104) = byteTempData(3)

        byteData(105) = myPacketIDRegistration0.byteCountUse(3)

        byteTempData = BitConverter.GetBytes(myPacketIDRegistration0.uintCountValue(3))
        byteData(106) = byteTempData(0)
        byteData(107) = byteTempData(1)
        byteData(108) = byteTempData(2)
        byteData(109) = byteTempData(3)

        ' Four use/output-number pairs fill the last eight bytes, 110-117, so the array ends
        ' exactly at its declared upper bound.
        byteData(110) = myPacketIDRegistration0.byteGroupUse(0)
        byteData(111) = myPacketIDRegistration0.byteGroupOutputNum(0)
        byteData(112) = myPacketIDRegistration0.byteGroupUse(1)
        byteData(113) = myPacketIDRegistration0.byteGroupOutputNum(1)
        byteData(114) = myPacketIDRegistration0.byteGroupUse(2)
        byteData(115) = myPacketIDRegistration0.byteGroupOutputNum(2)
        byteData(116) = myPacketIDRegistration0.byteGroupUse(3)
        byteData(117) = myPacketIDRegistration0.byteGroupOutputNum(3)


        ' MakePacketData wraps this 118-byte array with the header and trailer, and uses its
        ' length for the size fields.
        Return byteData
    End Function
End Module
