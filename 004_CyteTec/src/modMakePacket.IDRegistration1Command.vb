' Builds the ID-registration packet for one card and records the outcome. MakeIDR1 looks the card
' up in the visitor entry table when the first data value is "Visitor", and in the cardholder
' table otherwise. It copies each matching row into the fields of myPacketIDRegistration1, packing
' the card number and password as hex byte pairs and slicing date and time strings into their
' parts. For cardholders with output enabled, a second query fills eight per-reader output-group
' slots. Once the row reader is closed, ParseCommon runs only if a row matched, and its result or
' a fixed code goes to SaveReturnMessage with the original request values.
Imports System.IO.Ports
Imports CyteTecon.CardHolderCommonFunctions
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.Common
Imports System.Data.OleDb

Module modMakePacket

#Region "MAKE PACKET"

    '41. Make ID Registration => P2P Player Received Packet
    Public Sub MakeIDR1(ByVal strDeviceIP As String, ByVal strDeviceID As String, _
                        ByVal strCommand As String, _
                        ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                        ByVal strData4 As String, ByVal strData5 As String)

        Dim strSQL As String = ""
        Dim iCount As Integer
        Dim dr As OleDbDataReader
        Dim strCardNo As String
        ' Eight output-group slots, index 0 to 7, one for each reader ID 1 to 8. They are kept as
        ' strings and converted when copied into the packet.
        Dim strOutputGroupYN(7) As String
        Dim strOutputGroupNo(7) As String
        Dim strPassword As String
        Dim strReturn As String
        Dim drOutPutGroup As OleDbDataReader
        Dim strSQL2 As String

        ' The comparison is exact. Any other value of strData1, including an empty one, takes the
        ' cardholder branch, which matches strData2 against IDRF.
        If strData1 = "Visitor" Then
            strSQL = "SELECT * FROM Visitor_VisitorEntryInfo"
            strSQL = strSQL & " WHERE"
            strSQL = strSQL & " VisitorAccessCardRealNo = "
            ' Single quotes are doubled so the card number stays inside the N'...' literal.
            strSQL = strSQL & "N'" & Replace(strData2, "'", "''") & "'"
            strSQL = strSQL & " AND EntryExitStatus = "
            ' Only rows whose entry/exit status is '1' match, so a card with no such row produces
            ' no packet.
            strSQL = strSQL & "N'1'"

            dr = cmdExcuteReader(strSQL)

            ' Every matching row is written into the same shared packet, so with several rows the
            ' last one's values remain. With no rows the packet is left as it was, and it is not
            ' sent.
            Do While dr.Read

                With myPacketIDRegistration1
                    strCardNo = Trim(dr.Item("VisitorAccessCardRealNo").ToString())

                    ' With the hex-card option set to "1", the stored number is turned to decimal
                    ' first. An 8-character number uses format "0"; every other length, 16
                    ' included, uses format "1".
                    If gAppOptHexaCardFormat = "1" Then

                        Dim iLen As Integer
                        Dim iFormat As String

                        iLen = strCardNo.Length

                        If iLen = 8 Then

                            iFormat = "0"

                        ElseIf iLen = 16 Then

                            iFormat = "1"

                        Else

                            iFormat = "1"

                        End If

                        strCardNo = ConvertCardNoHexToDecimal(strCardNo, iFormat)

                    End If

                    ' Pads on the right with F up to 20 characters, so 1234ABCD becomes 1234ABCD
                    ' followed by twelve F. When the number already has 20 or more characters the
                    ' loop body never runs, and only the first 20 are read below.
                    For iCount = 1 To (20 - strCardNo.Length)

                        strCardNo = strCardNo & "F"

                    Next

                    ' Each pair of characters, taken at offsets 0, 2 and so on up to 18, becomes
                    ' one byte through VB's conversion of an "&H" string. So 1234ABCDFFFF... gives
                    ' 12, 34, AB, CD, then six FF. A decimal card number ends up packed two digits
                    ' per byte, and a character that is not a hex digit makes the conversion fail.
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

                    ' Visitors get a fixed password. It is padded to 0000FFFFFF and only its first
                    ' eight characters are packed, giving bytes 00, 00, FF, FF.
                    strPassword = "0000"
                    For iCount = 1 To (10 - strPassword.Length)

                        strPassword = strPassword & "F"

                    Next

                    .bytePassword(0) = "&H" & StringMid(strPassword, 0, 2)
                    .bytePassword(1) = "&H" & StringMid(strPassword, 2, 2)
                    .bytePassword(2) = "&H" & StringMid(strPassword, 4, 2)
                    .bytePassword(3) = "&H" & StringMid(strPassword, 6, 2)

                    .byteIDType = "0"

                    .byteReserved = 0

                    ' Only the first access group comes from the visitor row. An empty column
                    ' becomes 9999, and that same value fills groups 2 to 10. A value that is not
                    ' a whole number within UShort range fails the conversion.
                    .ushortAccessGroup1 = CType(IIf(dr.Item("VisitorAccessRight1").ToString() = "", "9999", dr.Item("VisitorAccessRight1").ToString()), UShort)
                    .ushortAccessGroup2 = "9999"
                    .ushortAccessGroup3 = "9999"
                    .ushortAccessGroup4 = "9999"
                    .ushortAccessGroup5 = "9999"
                    .ushortAccessGroup6 = "9999"
                    .ushortAccessGroup7 = "9999"
                    .ushortAccessGroup8 = "9999"
                    .ushortAccessGroup9 = "9999"
                    .ushortAccessGroup10 = "9999"

                    .byteAccessMode = "0"

                    ' Visitor levels are fixed here instead of being read from the row.
                    .byteAccessLevel = "3"
                    .byteAccessModeLevel = "3"
                    .byteAccessPinLevel = "3"
                    .byteVisitorLevel = "3"
                    .byteIDArmLevel = "3"


                    ' One enable flag governs both the start and the end of a visitor's validity.
                    ' The date column is read as year in characters 0-3, month in 4-5 and day in
                    ' 6-7, with no separators. The time column is read as hour, minutes and second
                    ' in pairs, so 143005 gives 14, 30, 05.
                    If Trim(dr.Item("VisitorValidDateEnable").ToString()) = "1" Then

                        .byteStartDateDay = StringMid(Trim(dr.Item("VisitorValidDateStartDate").ToString()), 6, 2)
                        .byteStartDateMonth = StringMid(Trim(dr.Item("VisitorValidDateStartDate").ToString()), 4, 2)
                        .ushortStartDateYear = StringMid(Trim(dr.Item("VisitorValidDateStartDate").ToString()), 0, 4)

                        .byteStartTimeReserved1 = 0

                        .byteStartTimeSecond = StringMid(Trim(dr.Item("VisitorValidDateStartTime").ToString()), 4, 2)
                        .byteStartTimeMinutes = StringMid(Trim(dr.Item("VisitorValidDateStartTime").ToString()), 2, 2)
                        .byteStartTImeHour = StringMid(Trim(dr.Item("VisitorValidDateStartTime").ToString()), 0, 2)

                    Else

                        ' Without the flag the start falls back to a fixed date at midnight;
                        ' slicing the constant 000000 yields 00 for hour, minutes and second.
                        .byteStartDateDay = "01"
                        .byteStartDateMonth = "01"
                        .ushortStartDateYear = "2000"

                        .byteStartTimeReserved1 = 0

                        .byteStartTimeSecond = StringMid("000000", 4, 2)
                        .byteStartTimeMinutes = StringMid("000000", 2, 2)
                        .byteStartTImeHour = StringMid("000000", 0, 2)

                    End If


                    If Trim(dr.Item("VisitorValidDateEnable").ToString()) = "1" Then

                        .byteEndDateDay = StringMid(Trim(dr.Item("VisitorValidDateEndDate").ToString()), 6, 2)
                        .byteEndDateMonth = StringMid(Trim(dr.Item("VisitorValidDateEndDate").ToString()), 4, 2)
                        .ushortEndDateYear = StringMid(Trim(dr.Item("VisitorValidDateEndDate").ToString()), 0, 4)

                        .byteEndTimeReserved1 = 0

                        .byteEndTimeSecond = StringMid(Trim(dr.Item("VisitorValidDateEndTime").ToString()), 4, 2)
                        .byteEndTimeMinutes = StringMid(Trim(dr.Item("VisitorValidDateEndTime").ToString()), 2, 2)
                        .byteEndTImeHour = StringMid(Trim(dr.Item("VisitorValidDateEndTime").ToString()), 0, 2)


                    Else


                        ' The matching fallback end is a fixed date at 23:59:59, obtained by
                        ' slicing 235959 the same way.
                        .byteEndDateDay = "31"
                        .byteEndDateMonth = "12"
                        .ushortEndDateYear = "2050"

                        .byteEndTimeReserved1 = 0

                        .byteEndTimeSecond = StringMid("235959", 4, 2)
                        .byteEndTimeMinutes = StringMid("235959", 2, 2)
                        .byteEndTImeHour = StringMid("235959", 0, 2)

                    End If


                    ' Anti-passback is switched off for visitors. Its date, time, board and reader
                    ' fields get the same fixed values in both branches.
                    .byteAPBSet = "0"

                    .byteAPBMode = "0"

                    .byteAPBLevel = "3"

                    .byteAPBModeLevel = "3"

                    .byteAPBDateDay = 31
                    .byteAPBDateMonth = 12
                    .ushortAPBDateYear = 2011
                    .byteAPBTimeReserved = 0
                    .byteAPBTimeSecond = 0
                    .byteAPBTimeMinutes = 0
                    .byteAPBTImeHour = 0

                    .byteAPBBoardID = 255
                    .byteAPBReaderID = 255

                    .byteCountType = 0

                    ' All eight count slots are disabled with a zero value for visitors.
                    .byteCountUse(0) = "0"
                    .uintCountValue(0) = "0"

                    .byteCountUse(1) = "0"
                    .uintCountValue(1) = "0"

                    .byteCountUse(2) = "0"
                    .uintCountValue(2) = "0"

                    .byteCountUse(3) = "0"
                    .uintCountValue(3) = "0"

                    .byteCountUse(4) = "0"
                    .uintCountValue(4) = "0"

                    .byteCountUse(5) = "0"
                    .uintCountValue(5) = "0"

                    .byteCountUse(6) = "0"
                    .uintCountValue(6) = "0"

                    .byteCountUse(7) = "0"
                    .uintCountValue(7) = "0"


                    ' Visitors never get output groups: all eight slots are reset to "0" and
                    ' copied unchanged into the packet.
                    For iCount = 0 To 7

                        strOutputGroupYN(iCount) = "0"

                        strOutputGroupNo(iCount) = "0"

                    Next
                    For iCount = 0 To 7

                        .byteGroupUse(iCount) = strOutputGroupYN(iCount)

                        .byteGroupOutputNum(iCount) = strOutputGroupNo(iCount)

                    Next

                End With

            Loop

        Else

            ' Any value of strData1 other than "Visitor" lands here and matches the IDRF column
            ' exactly. Quotes are doubled as in the visitor query.
            strSQL = "SELECT * FROM Data_Person_CardHolder"
            strSQL = strSQL & " WHERE IDRF = N'" & Replace(strData2, "'", "''") & "'"

            dr = cmdExcuteReader(strSQL)

            Do While dr.Read

                With myPacketIDRegistration1

                    ' Card number handling mirrors the visitor branch: optional hex-to-decimal
                    ' conversion chosen by length, F padding to 20 characters, then ten bytes.
                    strCardNo = Trim(dr.Item("IDRF").ToString())

                    If gAppOptHexaCardFormat = "1" Then

                        Dim iLen As Integer
                        Dim iFormat As String

                        iLen = strCardNo.Length

                        If iLen = 8 Then

                            iFormat = "0"

                        ElseIf iLen = 16 Then

                            iFormat = "1"

                        Else

                            iFormat = "1"

                        End If

                        strCardNo = ConvertCardNoHexToDecimal(strCardNo, iFormat)

                    End If

                    For iCount = 1 To (20 - strCardNo.Length)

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

                    ' The stored password is padded with F to 10 characters and its first eight
                    ' are packed. So 1234 gives 12, 34, FF, FF, and an empty password gives four
                    ' FF bytes. Longer passwords are cut to their first eight characters.
                    strPassword = Trim(dr.Item("IDPassword").ToString())

                    For iCount = 1 To (10 - strPassword.Length)

                        strPassword = strPassword & "F"

                    Next

                    .bytePassword(0) = "&H" & StringMid(strPassword, 0, 2)
                    .bytePassword(1) = "&H" & StringMid(strPassword, 2, 2)
                    .bytePassword(2) = "&H" & StringMid(strPassword, 4, 2)
                    .bytePassword(3) = "&H" & StringMid(strPassword, 6, 2)

                    ' Type, mode and level columns are assigned as trimmed strings and converted
                    ' to each field's type on assignment, so non-numeric text fails.
                    .byteIDType = Trim(dr.Item("IDType").ToString())

                    .byteReserved = 0

                    ' Each of the ten access groups comes from its own column, with 9999 when the
                    ' column is empty. The same UShort conversion rule as in the visitor branch
                    ' applies.
                    .ushortAccessGroup1 = CType(IIf(dr.Item("IDAccessRightID1").ToString() = "", "9999", dr.Item("IDAccessRightID1").ToString()), UShort)
                    .ushortAccessGroup2 = CType(IIf(dr.Item("IDAccessRightID2").ToString() = "", "9999", dr.Item("IDAccessRightID2").ToString()), UShort)
                    .ushortAccessGroup3 = CType(IIf(dr.Item("IDAccessRightID3").ToString() = "", "9999", dr.Item("IDAccessRightID3").ToString()), UShort)
                    .ushortAccessGroup4 = CType(IIf(dr.Item("IDAccessRightID4").ToString() = "", "9999", dr.Item("IDAccessRightID4").ToString()), UShort)
                    .ushortAccessGroup5 = CType(IIf(dr.Item("IDAccessRightID5").ToString() = "", "9999", dr.Item("IDAccessRightID5").ToString()), UShort)
                    .ushortAccessGroup6 = CType(IIf(dr.Item("IDAccessRightID6").ToString() = "", "9999", dr.Item("IDAccessRightID6").ToString()), UShort)
                    .ushortAccessGroup7 = CType(IIf(dr.Item("IDAccessRightID7").ToString() = "", "9999", dr.Item("IDAccessRightID7").ToString()), UShort)
                    .ushortAccessGroup8 = CType(IIf(dr.Item("IDAccessRightID8").ToString() = "", "9999", dr.Item("IDAccessRightID8").ToString()), UShort)
                    .ushortAccessGroup9 = CType(IIf(dr.Item("IDAccessRightID9").ToString() = "", "9999", dr.Item("IDAccessRightID9").ToString()), UShort)
                    .ushortAccessGroup10 = CType(IIf(dr.Item("IDAccessRightID10").ToString() = "", "9999", dr.Item("IDAccessRightID10").ToString()), UShort)


                    .byteAccessMode = Trim(dr.Item("IDMode").ToString())

                    .byteAccessLevel = Trim(dr.Item("IDAccessLevel").ToString())
                    .byteAccessModeLevel = Trim(dr.Item("IDAccessModeLevel").ToString())
                    .byteAccessPinLevel = Trim(dr.Item("IDAccessPINLevel").ToString())
                    .byteVisitorLevel = Trim(dr.Item("IDVisitorLevel").ToString())
                    .byteIDArmLevel = Trim(dr.Item("IDArmDisarmLevel").ToString())


                    ' Start and end dates have separate enable flags here, each date sliced as in
                    ' the visitor branch. Unlike visitors, times are never read from the row, so
                    ' validity always begins at 00:00:00 on the start day and ends at 23:59:59 on
                    ' the end day.
                    If Trim(dr.Item("IDValidDateStartEnable").ToString()) = "1" Then

                        .byteStartDateDay = StringMid(Trim(dr.Item("IDValidDateStart").ToString()), 6, 2)
                        .byteStartDateMonth = StringMid(Trim(dr.Item("IDValidDateStart").ToString()), 4, 2)
                        .ushortStartDateYear = StringMid(Trim(dr.Item("IDValidDateStart").ToString()), 0, 4)

                    Else

                        .byteStartDateDay = "01"
                        .byteStartDateMonth = "01"
                        .ushortStartDateYear = "2000"

                    End If

                    .byteStartTimeReserved1 = 0

                    .byteStartTimeSecond = StringMid("000000", 4, 2)
                    .byteStartTimeMinutes = StringMid("000000", 2, 2)
                    .byteStartTImeHour = StringMid("000000", 0, 2)


                    If Trim(dr.Item("IDValidDateEndEnable").ToString()) = "1" Then

                        .byteEndDateDay = StringMid(Trim(dr.Item("IDValidDateEnd").ToString()), 6, 2)
                        .byteEndDateMonth = StringMid(Trim(dr.Item("IDValidDateEnd").ToString()), 4, 2)
                        .ushortEndDateYear = StringMid(Trim(dr.Item("IDValidDateEnd").ToString()), 0, 4)

                    Else

                        .byteEndDateDay = "31"
                        .byteEndDateMonth = "12"
                        .ushortEndDateYear = "2050"

                    End If

                    .byteEndTimeReserved1 = 0

                    .byteEndTimeSecond = StringMid("235959", 4, 2)
                    .byteEndTimeMinutes = StringMid("235959", 2, 2)
                    .byteEndTImeHour = StringMid("235959", 0, 2)

                    ' Anti-passback enable, mode and levels come from the row. Its date, time,
                    ' board and reader fields stay fixed, as for visitors.
                    .byteAPBSet = Trim(dr.Item("IDAntipassbackEnable").ToString())

                    .byteAPBMode = Trim(dr.Item("IDAntipassbackMode").ToString())

                    .byteAPBLevel = Trim(dr.Item("IDAntipassbackLevel").ToString())

                    .byteAPBModeLevel = Trim(dr.Item("IDAntipassbackModeLevel").ToString())

                    .byteAPBDateDay = 31
                    .byteAPBDateMonth = 12
                    .ushortAPBDateYear = 2011
                    .byteAPBTimeReserved = 0
                    .byteAPBTimeSecond = 0
                    .byteAPBTimeMinutes = 0
                    .byteAPBTImeHour = 0

                    .byteAPBBoardID = 255
                    .byteAPBReaderID = 255

                    .byteCountType = 0

                    ' The single credit enable flag and credit value are copied into all eight
                    ' count slots, so every slot holds identical settings.
                    .byteCountUse(0) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(0) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(1) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(1) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(2) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(2) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(3) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(3) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(4) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(4) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(5) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(5) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(6) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(6) = Trim(dr.Item("IDCredit").ToString())

                    .byteCountUse(7) = Trim(dr.Item("IDCreditEnable").ToString())
                    .uintCountValue(7) = Trim(dr.Item("IDCredit").ToString())


                    ' Output slots are reset for each row before the lookup. A cardholder with
                    ' output disabled, or with no matching group rows, therefore gets eight unused
                    ' slots.
                    For iCount = 0 To 7

                        strOutputGroupYN(iCount) = "0"

                        strOutputGroupNo(iCount) = "0"

                    Next

                    ' Any value other than "0", including an empty column, runs the output-group
                    ' lookup.
                    If Trim(dr.Item("IDOutputEnable").ToString()) <> "0" Then

                        '---For Groud Access
                        strSQL2 = "SELECT                                  Data_Person_Cardholder.IDRF, System_Device_Output_Group_List.OutputGroupCode, System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID, "
                        strSQL2 = strSQL2 & "       System_Device_Output_Group_List.ReaderID, System_Device_Output_Group_List.OutputGroupSystemWorkID, System_Device_Output_Group_List.OutputGroupDeviceID,"
                        strSQL2 = strSQL2 & "       System_Device_Output_Group_List.OutputSetUpID, System_Device.DeviceIP"
                        strSQL2 = strSQL2 & " FROM Data_Person_Cardholder INNER JOIN"
                        strSQL2 = strSQL2 & "       System_Device_Output_Group_List ON Data_Person_Cardholder.IDOutputID = System_Device_Output_Group_List.OutputGroupCode INNER JOIN"
                        strSQL2 = strSQL2 & "       System_Device ON System_Device_Output_Group_List.SystemWorkID = System_Device.SystemWorkID AND System_Device_Output_Group_List.DeviceID = System_Device.DeviceID"
                        ' The join links the cardholder's output group code to the group list and
                        ' then to the device. It is limited to this card and to the device given
                        ' by gSystemWorkID and gDeviceID. When one reader has several rows, the
                        ' last one read overwrites the earlier ones.
                        strSQL2 = strSQL2 & " WHERE Data_Person_Cardholder.IDRF = N'" & Replace(strData2, "'", "''") & "' AND System_Device.SystemWorkID = N'" & Replace(gSystemWorkID, "'", "''") & "' AND System_Device.DeviceID = N'" & Replace(gDeviceID, "'", "''") & "'"
                        strSQL2 = strSQL2 & " ORDER BY System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID,System_Device_Output_Group_List.ReaderID"

                        drOutPutGroup = cmdExcuteReader(strSQL2)

                        Do While drOutPutGroup.Read

                            ' Reader IDs 1 to 8 map to slots 0 to 7, and any other ID is ignored.
                            ' The output number is stored zero-based, so OutputSetUpID 3 is stored
                            ' as 2; a non-numeric OutputSetUpID fails CInt.
                            Select Case drOutPutGroup.Item("ReaderID").ToString

                                Case "1"

                                    strOutputGroupYN(0) = "1"
                                    strOutputGroupNo(0) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "2"

                                    strOutputGroupYN(1) = "1"
                                    strOutputGroupNo(1) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "3"

                                    strOutputGroupYN(2) = "1"
                                    strOutputGroupNo(2) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "4"

                                    strOutputGroupYN(3) = "1"
                                    strOutputGroupNo(3) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "5"

                                    strOutputGroupYN(4) = "1"
                                    strOutputGroupNo(4) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "6"

                                    strOutputGroupYN(5) = "1"
                                    strOutputGroupNo(5) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "7"

                                    strOutputGroupYN(6) = "1"
                                    strOutputGroupNo(6) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                                Case "8"

                                    strOutputGroupYN(7) = "1"
                                    strOutputGroupNo(7) = CInt(drOutPutGroup.Item("OutputSetUpID").ToString) - 1

                            End Select

                        Loop

                        ' Closed inside the row loop, so each cardholder row opens and releases
                        ' its own group reader.
                        drOutPutGroup.Close()
                    End If

                    ' Copies the eight slots into the packet, converting the "0"/"1" flags and the
                    ' output numbers on assignment.
                    For iCount = 0 To 7

                        .byteGroupUse(iCount) = strOutputGroupYN(iCount)

                        .byteGroupOutputNum(iCount) = strOutputGroupNo(iCount)

                    Next

                End With

            Loop

        End If

        ' HasRows is captured before Close because a closed reader's properties can no longer be
        ' read. It stays true after all rows have been consumed, so it reports whether the query
        ' matched at all.
        Dim bFound As Boolean = dr.HasRows
        dr.Close()

        ' Runs after whichever branch was taken. With no matching row nothing is sent and the row
        ' is marked "LE0000", as a packet that cannot be built is.
        strReturn = If(bFound, ParseCommon(strCommand), "LE0000")

        ' The return code is saved with the device IP, the command and all five original data
        ' values, whether or not a packet was built.
        SaveReturnMessage(strDeviceIP, strCommand, strReturn, strData1, strData2, strData3, strData4, strData5)

    End Sub


#End Region

End Module
