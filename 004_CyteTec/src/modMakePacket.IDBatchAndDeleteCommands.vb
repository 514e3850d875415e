' Builds the in-memory packets for the ID registration (IDR1) and ID delete (IDD0) commands.
' MakeIDR1_BATCH takes a "■"-separated list of card numbers and looks up each holder's row, plus
' the output-group rows that go with it, in the database; it fills myPacketIDRegistration1List.
' MakeIDD0 fills the single module-level myPacketIDDelete from one number, and MakeIDD0_BATCH
' fills myPacketIDDeleteList from a list. All three encode card numbers the same way: an optional
' conversion when gAppOptHexaCardFormat is "1", right-padding with "F" to 20 characters, then
' splitting into ten bytes. Each method ends by passing ParseCommon's result for the command, with
' its original arguments, to SaveReturnMessage, so the packets are complete before that call.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils.TaskbarNotifier
Imports DevExpress.Utils
Imports CyteTecon

Partial Module modMakePacket


    'IDR1 명령
    '일일 배치등록 처리
    Public Sub MakeIDR1_BATCH(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strTempData As String = ""
        Dim objMSRReader As OleDb.OleDbDataReader
        Dim i As Integer
        Dim strCardCount As String
        Dim strCardNo As String

        Dim strReaderID As String
        Dim intReaderID As Integer

        ' Slots 0 to 7 hold one reader each, as strings, and say whether that reader's output is
        ' enabled and which output number to use. They are declared once for the whole method, so
        ' they are reset for every card further down.
        Dim strOutputEnableArr(7) As String
        Dim strOutputNumberArr(7) As String

        Dim strParseCardNoString() As String
        Dim j As Integer
        Dim TempCardFormat As String

        ' The list is module-level, so it is cleared first; otherwise packets from an earlier
        ' batch would be mixed into this one.
        myPacketIDRegistration1List.Clear()
        ' An empty strData1 still splits into one empty entry, and a trailing separator adds one
        ' more; such entries match no holder row and so add no packet.
        strParseCardNoString = Split(strData1, "■")
        strCardCount = strParseCardNoString.Count
        For j = 0 To strCardCount - 1
            strCardNo = strParseCardNoString(j)

            ' TOP(1) gives at most one packet per entry. A number with no matching IDRF gives
            ' none, so the list can be shorter than the input. Single quotes are doubled so the
            ' number stays inside the SQL string literal.
            strTempData = "SELECT TOP(1) * FROM Data_Person_CardHolder"
            strTempData = strTempData & " WHERE IDRF = N'" & Replace(strCardNo, "'", "''") & "'"

            objMSRReader = DatabaseHelper.cmdExcuteReader(strTempData)


            Do While (objMSRReader.Read())
                Dim myPacketIDRegistration1 As modPacketClass.PacketIDRegistration1 = New modPacketClass.PacketIDRegistration1
                With myPacketIDRegistration1
                    ' strCardNo now holds the stored, trimmed IDRF rather than the raw entry. The
                    ' raw entry stays in strParseCardNoString(j), and the output-group query below
                    ' uses that.
                    strCardNo = Trim(objMSRReader("IDRF").ToString)
                    ' In hex card mode, an 8-character number is converted with format "0" and
                    ' every other length with format "1". The 16-character branch and the fallback
                    ' choose the same value.
                    If gAppOptHexaCardFormat = "1" Then
                        Dim intCardLen As Integer
                        Dim strTempCardIDCardFormat As String

                        intCardLen = strCardNo.Length
                        If intCardLen = 8 Then
                            strTempCardIDCardFormat = "0"
                        ElseIf intCardLen = 16 Then
                            strTempCardIDCardFormat = "1"
                        Else
                            strTempCardIDCardFormat = "1"
                        End If

                        strCardNo = CardHolderCommonFunctions.ConvertCardNoHexToDecimal(strCardNo, strTempCardIDCardFormat)
                    End If

                    ' Right-pads with "F" up to 20 characters. A longer number is not cut here,
                    ' but only its first 20 characters are read into the ten bytes.
                    For i = 1 To 20 - strCardNo.Length
                        strCardNo = strCardNo & "F"
                    Next i


                    ' Each pair of characters gets an "&H" prefix, and Option Strict Off converts
                    ' the string to a Byte implicitly. For example, "12345678" without hex mode
                    ' becomes "12345678FFFFFFFFFFFF", which gives bytes 12 34 56 78 followed by
                    ' six FF bytes. A pair that is not hex makes the conversion throw.
                    .byteCardNo(0) = "&H" & StringMid(strCardNo, 0, 2)
                    .byteCardNo(1) = "&H" & StringMid(strCardNo, 2, 2)
                    .byteCardNo(2) = "&H" & StringMid(strCardNo, 4, 2)
                    .byteCardNo(3) = "&H" & StringMid(strCardNo, 6, 2)
                    .byteCardNo(4) = "&H" & StringMid(strCardNo, 8, 2)
                    .byteCardNo(5) = "&H" & StringMid(strCardNo, 10, 2)
                    .byteCardNo(6) = "&H" & StringMid(strCardNo, 12, 2)
                    .byteCardNo(7) = "&H" & StringMid(strCardNo, 14, 2)
                    .byteCardNo(8) = "&H" & StringMid(strCardNo, 16, 2)
                    .byteCardNo(9) = "&H" & StringMid(strCardNo, 18, 2)

                    ' The password is padded to 10 characters, but only offsets 0 to 6 are read,
                    ' so 8 characters fill 4 bytes. For example, "1234" becomes "1234FFFFFF" and
                    ' gives 12 34 FF FF; the last two characters are never used.
                    TempCardFormat = Trim(objMSRReader("IDPassword").ToString)
                    For i = 1 To 10 - TempCardFormat.Length
                        TempCardFormat = TempCardFormat & "F"
                    Next i
                    .bytePassword(0) = "&H" & StringMid(TempCardFormat, 0, 2)
                    .bytePassword(1) = "&H" & StringMid(TempCardFormat, 2, 2)
                    .bytePassword(2) = "&H" & StringMid(TempCardFormat, 4, 2)
                    .bytePassword(3) = "&H" & StringMid(TempCardFormat, 6, 2)

                    ' CByte throws if the column is empty or not numeric, or if the value is above
                    ' 255. The same applies to each byte level read below.
                    .byteIDType = CByte(Trim(objMSRReader("IDType").ToString))
                    .byteReserved = 0
                    ' An empty access-right column becomes 9999. A non-empty value must fit an
                    ' unsigned 16-bit number, or CUShort throws.
                    .ushortAccessGroup1 = CUShort(IIf(objMSRReader("IDAccessRightID1").ToString = "", "9999", objMSRReader("IDAccessRightID1").ToString))
                    .ushortAccessGroup2 = CUShort(IIf(objMSRReader("IDAccessRightID2").ToString = "", "9999", objMSRReader("IDAccessRightID2").ToString))
                    .ushortAccessGroup3 = CUShort(IIf(objMSRReader("IDAccessRightID3").ToString = "", "9999", objMSRReader("IDAccessRightID3").ToString))
                    .ushortAccessGroup4 = CUShort(IIf(objMSRReader("IDAccessRightID4").ToString = "", "9999", objMSRReader("IDAccessRightID4").ToString))
                    .ushortAccessGroup5 = CUShort(IIf(objMSRReader("IDAccessRightID5").ToString = "", "9999", objMSRReader("IDAccessRightID5").ToString))
                    .ushortAccessGroup6 = CUShort(IIf(objMSRReader("IDAccessRightID6").ToString = "", "9999", objMSRReader("IDAccessRightID6").ToString))
                    .ushortAccessGroup7 = CUShort(IIf(objMSRReader("IDAccessRightID7").ToString = "", "9999", objMSRReader("IDAccessRightID7").ToString))
                    .ushortAccessGroup8 = CUShort(IIf(objMSRReader("IDAccessRightID8").ToString = "", "9999", objMSRReader("IDAccessRightID8").ToString))
                    .ushortAccessGroup9 = CUShort(IIf(objMSRReader("IDAccessRightID9").ToString = "", "9999", objMSRReader("IDAccessRightID9").ToString))
                    .ushortAccessGroup10 = CUShort(IIf(objMSRReader("IDAccessRightID10").ToString = "", "9999", objMSRReader("IDAccessRightID10").ToString))

                    .byteAccessMode = CByte(Trim(objMSRReader("IDMode").ToString))
                    .byteAccessLevel = CByte(Trim(objMSRReader("IDAccessLevel").ToString))
                    .byteAccessModeLevel = CByte(Trim(objMSRReader("IDAccessModeLevel").ToString))
                    .byteAccessPinLevel = CByte(Trim(objMSRReader("IDAccessPINLevel").ToString))
                    .byteVisitorLevel = CByte(Trim(objMSRReader("IDVisitorLevel").ToString))
                    .byteIDArmLevel = CByte(Trim(objMSRReader("IDArmDisarmLevel").ToString))


                    ' The stored date is read as year at offset 0 (4 characters), month at offset
                    ' 4 and day at offset 6. That means an eight-digit year-month-day string with
                    ' no separators.
                    If Trim(objMSRReader("IDValidDateStartEnable").ToString) = "1" Then
                        .byteStartDateDay = CByte(StringMid(Trim(objMSRReader("IDValidDateStart").ToString), 6, 2))
                        .byteStartDateMonth = CByte(StringMid(Trim(objMSRReader("IDValidDateStart").ToString), 4, 2))
                        .ushortStartDateYear = CUShort(StringMid(Trim(objMSRReader("IDValidDateStart").ToString), 0, 4))
                    Else
                        ' When the start date is disabled, fixed defaults are used; the strings
                        ' are converted to the numeric fields implicitly.
                        .byteStartDateDay = "01"
                        .byteStartDateMonth = "01"
                        .ushortStartDateYear = "2000"
                    End If

                    .byteStartTimeReserved1 = 0
                    ' "000000" is read as hour, minute and second in pairs, so the start time is
                    ' always midnight.
                    .byteStartTimeSecond = StringMid("000000", 4, 2)
                    .byteStartTimeMinutes = StringMid("000000", 2, 2)
                    .byteStartTImeHour = StringMid("000000", 0, 2)


                    If Trim(objMSRReader("IDValidDateEndEnable").ToString) = "1" Then
                        .byteEndDateDay = CByte(StringMid(Trim(objMSRReader("IDValidDateEnd").ToString), 6, 2))
                        .byteEndDateMonth = CByte(StringMid(Trim(objMSRReader("IDValidDateEnd").ToString), 4, 2))
                        .ushortEndDateYear = CUShort(StringMid(Trim(objMSRReader("IDValidDateEnd").ToString), 0, 4))
                    Else
                        .byteEndDateDay = "31"
                        .byteEndDateMonth = "12"
                        .ushortEndDateYear = "2050"
                    End If

                    .byteEndTimeReserved1 = 0
                    ' The end time is always 23:59:59, read from "235959" in the same
                    ' hour-minute-second layout.
                    .byteEndTimeSecond = StringMid("235959", 4, 2)
                    .byteEndTimeMinutes = StringMid("235959", 2, 2)
                    .byteEndTImeHour = StringMid("235959", 0, 2)

                    .byteAPBSet = CByte(Trim(objMSRReader("IDAntipassbackEnable").ToString))
                    .byteAPBMode = CByte(Trim(objMSRReader("IDAntipassbackMode").ToString))
                    .byteAPBLevel = CByte(Trim(objMSRReader("IDAntipassbackLevel").ToString))
                    .byteAPBModeLevel = CByte(Trim(objMSRReader("IDAntipassbackModeLevel").ToString))

                    ' These antipassback date, time and location fields are fixed constants and do
                    ' not come from the holder row; board and reader are both set to 255.
                    .byteAPBDateDay = CByte(31)
                    .byteAPBDateMonth = CByte(12)
                    .ushortAPBDateYear = CUShort(2011)
                    .byteAPBTimeReserved = CByte(0)
                    .byteAPBTimeSecond = CByte(0)
                    .byteAPBTimeMinutes = CByte(0)
                    .byteAPBTImeHour = CByte(0)
                    .byteAPBBoardID = CByte(255)
                    .byteAPBReaderID = CByte(255)

                    .byteCountType = CByte(0)

                    ' The same IDCreditEnable and IDCredit values are copied into all eight count
                    ' slots.
                    .byteCountUse(0) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(0) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(1) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(1) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(2) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(2) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(3) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(3) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(4) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(4) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(5) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(5) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(6) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(6) = CUInt(Trim(objMSRReader("IDCredit").ToString))
                    .byteCountUse(7) = CByte(Trim(objMSRReader("IDCreditEnable").ToString))
                    .uintCountValue(7) = CUInt(Trim(objMSRReader("IDCredit").ToString))


                    ' This reset is needed because the arrays live outside the loops; without it,
                    ' a card with outputs disabled would inherit the previous card's settings.
                    For intReaderID = 0 To 7
                        strOutputEnableArr(intReaderID) = "0"
                        strOutputNumberArr(intReaderID) = "0"
                    Next

                    If Trim(objMSRReader("IDOutputEnable").ToString) <> "0" Then

                        ' The query matches on the raw list entry and limits rows to gSystemWorkID
                        ' and gDeviceID, not the strDeviceID parameter. It is sorted by ReaderID,
                        ' so the rows are handled in reader order.
                        strTempData = "SELECT                                  Data_Person_Cardholder.IDRF, System_Device_Output_Group_List.OutputGroupCode, System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID, "
                        strTempData = strTempData & "       System_Device_Output_Group_List.ReaderID, System_Device_Output_Group_List.OutputGroupSystemWorkID, System_Device_Output_Group_List.OutputGroupDeviceID,"
                        strTempData = strTempData & "       System_Device_Output_Group_List.OutputSetUpID, System_Device.DeviceIP"
                        strTempData = strTempData & " FROM Data_Person_Cardholder INNER JOIN"
                        strTempData = strTempData & "       System_Device_Output_Group_List ON Data_Person_Cardholder.IDOutputID = System_Device_Output_Group_List.OutputGroupCode INNER JOIN"
                        strTempData = strTempData & "       System_Device ON System_Device_Output_Group_List.SystemWorkID = System_Device.SystemWorkID AND System_Device_Output_Group_List.DeviceID = System_Device.DeviceID"
                        strTempData = strTempData & " WHERE Data_Person_Cardholder.IDRF = N'" & Replace(strParseCardNoString(j), "'", "''") & "' AND System_Device.SystemWorkID = N'" & Replace(gSystemWorkID, "'", "''") & "' AND System_Device.DeviceID = N'" & Replace(gDeviceID, "'", "''") & "'"
                        strTempData = strTempData & " ORDER BY System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID,System_Device_Output_Group_List.ReaderID"

                        Dim objMSRReader1 As OleDb.OleDbDataReader
                        objMSRReader1 = DatabaseHelper.cmdExcuteReader(strTempData)
                        ' ReaderID "1" to "8" maps to slots 0 to 7, and the output number is
                        ' OutputSetUpID minus 1. For example, ReaderID "3" with OutputSetUpID "2"
                        ' enables slot 2 with output 1. Any other ReaderID is ignored, and a later
                        ' row for the same reader overwrites the earlier one.
                        Do While (objMSRReader1.Read())
                            strReaderID = objMSRReader1("ReaderID").ToString
                            If strReaderID = "1" Then
                                strOutputEnableArr(0) = "1"
                                strOutputNumberArr(0) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "2" Then
                                strOutputEnableArr(1) = "1"
                                strOutputNumberArr(1) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "3" Then
                                strOutputEnableArr(2) = "1"
                                strOutputNumberArr(2) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "4" Then
                                strOutputEnableArr(3) = "1"
                                strOutputNumberArr(3) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "5" Then
                                strOutputEnableArr(4) = "1"
                                strOutputNumberArr(4) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "6" Then
                                strOutputEnableArr(5) = "1"
                                strOutputNumberArr(5) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "7" Then
                                strOutputEnableArr(6) = "1"
                                strOutputNumberArr(6) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            ElseIf strReaderID = "8" Then
                                strOutputEnableArr(7) = "1"
                                strOutputNumberArr(7) = CInt(objMSRReader1("OutputSetUpID").ToString) - 1
                            End If
                        Loop
                        ' The inner reader is closed before the next card is handled, so each card
                        ' opens a fresh one.
                        objMSRReader1.Close()
                    End If

                    For intReaderID = 0 To 7

                        ' The string slots are turned into bytes here, so every slot is filled,
                        ' including readers that had no row.
                        .byteGroupUse(intReaderID) = CByte(strOutputEnableArr(intReaderID))
                        .byteGroupOutputNum(intReaderID) = CByte(strOutputNumberArr(intReaderID))

                    Next

                End With
                ' The packet is added inside the read loop, so only entries that found a holder
                ' row add a packet.
                myPacketIDRegistration1List.Add(myPacketIDRegistration1)
            Loop
            objMSRReader.Close()

        Next

        Dim strCurrentRequestCommandResultItem As String

        ' The parsed result item goes to SaveReturnMessage along with the untouched original
        ' arguments, after every packet has been built.
        strCurrentRequestCommandResultItem = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strCurrentRequestCommandResultItem, strData1, strData2, strData3, strData4, strData5)

    End Sub

    'IDD0 명령
    ''' <summary>
    ''' Builds the single delete packet from strData2, with no database lookup, so any number is
    ''' encoded exactly as given. It fills the module-level myPacketIDDelete, so each call
    ''' overwrites the previous packet.
    ''' </summary>
    Public Sub MakeIDD0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)

        With myPacketIDDelete
            Dim strCardNo As String
            Dim i As Integer
            ' This method takes the number from strData2; strData1 is only passed on to
            ' SaveReturnMessage.
            strCardNo = strData2

            ' Same length rule as the registration batch: 8 characters use format "0", and every
            ' other length uses "1".
            If gAppOptHexaCardFormat = "1" Then
                Dim intCardLen As Integer
                Dim strTempCardIDCardFormat As String

                intCardLen = strCardNo.Length
                If intCardLen = 8 Then
                    strTempCardIDCardFormat = "0"
                ElseIf intCardLen = 16 Then
                    strTempCardIDCardFormat = "1"
                Else
                    strTempCardIDCardFormat = "1"
                End If

                strCardNo = CardHolderCommonFunctions.ConvertCardNoHexToDecimal(strCardNo, strTempCardIDCardFormat)
            End If

            ' For example, "ABCD" without hex mode becomes "ABCD" followed by sixteen "F"s, which
            ' gives AB CD and eight FF bytes.
            For i = 1 To 20 - strCardNo.Length
                strCardNo = strCardNo & "F"
            Next
            .byteCardNo(0) = "&H" & StringMid(strCardNo, 0, 2)
            .byteCardNo(1) = "&H" & StringMid(strCardNo, 2, 2)
            .byteCardNo(2) = "&H" & StringMid(strCardNo, 4, 2)
            .byteCardNo(3) = "&H" & StringMid(strCardNo, 6, 2)
            .byteCardNo(4) = "&H" & StringMid(strCardNo, 8, 2)
            .byteCardNo(5) = "&H" & StringMid(strCardNo, 10, 2)
            .byteCardNo(6) = "&H" & StringMid(strCardNo, 12, 2)
            .byteCardNo(7) = "&H" & StringMid(strCardNo, 14, 2)
            .byteCardNo(8) = "&H" & StringMid(strCardNo, 16, 2)
            .byteCardNo(9) = "&H" & StringMid(strCardNo, 18, 2)
        End With
        Dim strCurrentRequestCommandResultItem As String

        ' The packet is filled before this call, in the same order the other two methods use.
        strCurrentRequestCommandResultItem = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strCurrentRequestCommandResultItem, strData1, strData2, strData3, strData4, strData5)

    End Sub

    '일일배치 IDD0
    ''' <summary>
    ''' Builds one delete packet for every "■"-separated entry in strData1, with no database check.
    ''' An empty entry yields ten FF bytes.
    ''' </summary>
    Public Sub MakeIDD0_BATCH(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strCardNo As String
        Dim strCardCount As String
        Dim strParseCardNoString() As String
        Dim j As Integer
        Dim i As Integer
        Dim strTempCardNo As String = ""
        ' The module-level list is cleared, so it holds only this batch, one packet per split
        ' entry in input order.
        myPacketIDDeleteList.Clear()
        strParseCardNoString = Split(strData1, "■")
        ' A trailing "■" adds an empty entry, and that entry still produces a packet here.
        strCardCount = strParseCardNoString.Count
        For j = 0 To strCardCount - 1
            ' A new packet is made for each entry. This local name hides the module-level
            ' myPacketIDDelete, which this method never changes.
            Dim myPacketIDDelete As modPacketClass.PacketIDDelete = New modPacketClass.PacketIDDelete
            With myPacketIDDelete
                strCardNo = strParseCardNoString(j)
                ' Uses the same hex-mode length rule and "F" padding as MakeIDD0, but applies them
                ' to each entry separately.
                If gAppOptHexaCardFormat = "1" Then
                    Dim intCardLen As Integer
                    Dim strTempCardIDCardFormat As String

                    intCardLen = strCardNo.Length
                    If intCardLen = 8 Then
                        strTempCardIDCardFormat = "0"
                    ElseIf intCardLen = 16 Then
                        strTempCardIDCardFormat = "1"
                    Else
                        strTempCardIDCardFormat = "1"
                    End If

                    strCardNo = CardHolderCommonFunctions.ConvertCardNoHexToDecimal(strCardNo, strTempCardIDCardFormat)
                End If

                For i = 1 To 20 - strCardNo.Length
                    strCardNo = strCardNo & "F"
                Next
                .byteCardNo(0) = "&H" & StringMid(strCardNo, 0, 2)
                .byteCardNo(1) = "&H" & StringMid(strCardNo, 2, 2)
                .byteCardNo(2) = "&H" & StringMid(strCardNo, 4, 2)
                .byteCardNo(3) = "&H" & StringMid(strCardNo, 6, 2)
                .byteCardNo(4) = "&H" & StringMid(strCardNo, 8, 2)
                .byteCardNo(5) = "&H" & StringMid(strCardNo, 10, 2)
                .byteCardNo(6) = "&H" & StringMid(strCardNo, 12, 2)
                .byteCardNo(7) = "&H" & StringMid(strCardNo, 14, 2)
                .byteCardNo(8) = "&H" & StringMid(strCardNo, 16, 2)
                .byteCardNo(9) = "&H" & StringMid(strCardNo, 18, 2)
            End With
            ' The packet is added whatever the number contains, so the list has exactly as many
            ' packets as Split returned entries.
            myPacketIDDeleteList.Add(myPacketIDDelete)
        Next
        Dim strCurrentRequestCommandResultItem As String

        ' SaveReturnMessage receives the original strData1, not the encoded packets.
        strCurrentRequestCommandResultItem = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strCurrentRequestCommandResultItem, strData1, strData2, strData3, strData4, strData5)

    End Sub


End Module
