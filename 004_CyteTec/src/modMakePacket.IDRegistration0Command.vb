' Builds a device ID registration packet for one cardholder and records the command's reply.
' MakeIDR0 looks up the cardholder row by card number. It turns the row's card number, password,
' validity window, per-reader access settings, schedule indexes, anti-passback, credit and output
' group settings into fields of the shared myPacketIDRegistration0 structure. Output groups come
' from a second query tied to the globals gSystemWorkID and gDeviceID. The cardholder reader is
' closed before ParseCommon or SaveReturnMessage runs, and a later call overwrites whatever an
' earlier call left in the shared packet.
Imports System.Data.OleDb
Imports CyteTecon

Partial Module modMakePacket

#Region "MakeIDR0"
    ''' <summary>
    ''' Fills the shared myPacketIDRegistration0 from the cardholder row whose IDRF equals strData2,
    ''' then records the command's reply. If several rows match, each one overwrites the packet and
    ''' the last one wins. If none match, nothing is sent and the row is marked "LE0000".
    ''' strData4 must hold at least four single-digit access-enable flags, one per reader.
    ''' </summary>
    Public Sub MakeIDR0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim ds As OleDbDataReader
        Dim i As Integer
        ' Despite its name, str_Device_ID_Temp holds the SQL text for the cardholder lookup, and
        ' it is rebuilt from scratch below.
        Dim str_Device_ID_Temp As String = ""
        Dim strDKTD As String
        Dim strPassword As String
        Dim strOut1 As String
        Dim strOut2 As String
        Dim strOut3 As String
        Dim strOut4 As String
        Dim strNumOut1 As String
        Dim strNumOut2 As String
        Dim strNumOut3 As String
        Dim strNumOut4 As String
        Dim strTemp As String

        str_Device_ID_Temp = ""
        str_Device_ID_Temp = "SELECT * FROM Data_Person_CardHolder"
        ' Single quotes in the card number are doubled so the value stays inside the N'...'
        ' Unicode string literal. The same escaping is applied to every value spliced into the
        ' output group query.
        str_Device_ID_Temp = str_Device_ID_Temp & " WHERE IDRF = N'" & Replace(strData2, "'", "''") & "'"
        ds = DatabaseHelper.cmdExcuteReader(str_Device_ID_Temp)
        ' HasRows is captured before the loop because the reader is closed in the Finally block,
        ' after which its properties can no longer be read. This flag decides which reply is saved
        ' at the end.
        Dim bFound As Boolean = ds.HasRows
        ' The Try starts after the reader is opened, so the Finally only closes a reader that
        ' exists. A conversion error inside the loop still closes the reader and then propagates,
        ' and in that case no reply is saved.
        Try
        Do While ds.Read
            With myPacketIDRegistration0
                .byteAliveFlag = &HFE
                strDKTD = Trim(ds.Item("IDRF").ToString)
                ' When the hexadecimal card format option is "1", the stored card number is
                ' converted to decimal text first. An 8-character IDRF passes "0" as the second
                ' argument, and any other length passes "1".
                If Common.gAppOptHexaCardFormat = "1" Then
                    Dim cfd As String = ""
                    Select Case strDKTD.Length
                        Case 8
                            cfd = "0"
                        Case 16
                            cfd = "1"
                        Case Else
                            cfd = "1"
                    End Select
                    strDKTD = CardHolderCommonFunctions.ConvertCardNoHexToDecimal(strDKTD, cfd)
                End If
                ' The card number is right-padded with "F" to 20 characters, two hex digits for
                ' each of the ten card bytes. For example, "12345678" gets twelve "F"s and becomes
                ' bytes 12 34 56 78 FF FF FF FF FF FF. A number longer than 20 characters is not
                ' padded, and only its first 20 characters are used.
                For i = 1 To (10 * 2) - strDKTD.Length
                    strDKTD = strDKTD + "F"
                Next
                ' Each two-character slice is prefixed with "&H" so CByte parses it as
                ' hexadecimal. Any character outside 0-9 and A-F makes the conversion throw.
                .byteCardNo(0) = CByte("&H" & StringMid(strDKTD, 0, 2))
                .byteCardNo(1) = CByte("&H" & StringMid(strDKTD, 2, 2))
                .byteCardNo(2) = CByte("&H" & StringMid(strDKTD, 4, 2))
                .byteCardNo(3) = CByte("&H" & StringMid(strDKTD, 6, 2))
                .byteCardNo(4) = CByte("&H" & StringMid(strDKTD, 8, 2))
                .byteCardNo(5) = CByte("&H" & StringMid(strDKTD, 10, 2))
                .byteCardNo(6) = CByte("&H" & StringMid(strDKTD, 12, 2))
                .byteCardNo(7) = CByte("&H" & StringMid(strDKTD, 14, 2))
                .byteCardNo(8) = CByte("&H" & StringMid(strDKTD, 16, 2))
                .byteCardNo(9) = CByte("&H" & StringMid(strDKTD, 18, 2))
                strPassword = Trim(ds.Item("IDPassword").ToString)
                ' The password is padded to 10 characters, but only the first eight become the
                ' four password bytes. For example, "1234" becomes 12 34 FF FF.
                For i = 1 To (5 * 2) - strPassword.Length
                    strPassword = strPassword + "F"
                Next
                .bytePassword(0) = CByte("&H" & StringMid(strPassword, 0, 2))
                .bytePassword(1) = CByte("&H" & StringMid(strPassword, 2, 2))
                .bytePassword(2) = CByte("&H" & StringMid(strPassword, 4, 2))
                .bytePassword(3) = CByte("&H" & StringMid(strPassword, 6, 2))
                ' These columns are stored as decimal text and must each fit 0 to 255, or CByte
                ' throws.
                .byteIDType = CByte(Trim(ds.Item("IDType").ToString))
                .byteVisitorLevel = CByte(Trim(ds.Item("IDVisitorLevel").ToString))
                .byteIDArmLevel = CByte(Trim(ds.Item("IDArmDisarmLevel").ToString))
                .byteReserved1 = CByte(0)

                ' When enabled, the start date text is read as four year digits, two month digits
                ' and two day digits at offsets 0, 4 and 6. Otherwise a fixed earliest start date
                ' is used.
                If Trim(ds.Item("IDValidDateStartEnable").ToString) = "1" Then
                    .byteStartDateDay = CByte(StringMid(Trim(ds.Item("IDValidDateStart").ToString), 6, 2))
                    .byteStartDateMonth = CByte(StringMid(Trim(ds.Item("IDValidDateStart").ToString), 4, 2))
                    .ushortStartDateYear = CUShort(StringMid(Trim(ds.Item("IDValidDateStart").ToString), 0, 4))
                Else
                    .byteStartDateDay = CByte("01")
                    .byteStartDateMonth = CByte("01")
                    .ushortStartDateYear = CUShort("2000")
                End If

                .byteStartTimeReserved1 = CByte(0)
                ' The start time is always midnight: the fixed six-digit text is sliced into hour,
                ' minutes and seconds at offsets 0, 2 and 4.
                strTemp = "000000"
                .byteStartTimeSecond = CByte(StringMid(strTemp, 4, 2))
                .byteStartTimeMinutes = CByte(StringMid(strTemp, 2, 2))
                .byteStartTImeHour = CByte(StringMid(strTemp, 0, 2))

                ' The end date uses the same year, month and day layout as the start date, with a
                ' fixed far end date when the end limit is disabled.
                If Trim(ds.Item("IDValidDateEndEnable").ToString) = "1" Then
                    .byteEndDateDay = CByte(StringMid(Trim(ds.Item("IDValidDateEnd").ToString), 6, 2))
                    .byteEndDateMonth = CByte(StringMid(Trim(ds.Item("IDValidDateEnd").ToString), 4, 2))
                    .ushortEndDateYear = CUShort(StringMid(Trim(ds.Item("IDValidDateEnd").ToString), 0, 4))
                Else
                    .byteEndDateDay = CByte("31")
                    .byteEndDateMonth = CByte("12")
                    .ushortEndDateYear = CUShort("2050")
                End If

                .byteEndTimeReserved1 = CByte(0)
                ' The end time is always 23:59:59, sliced from "235959" in the same way as the
                ' start time.
                strTemp = "235959"
                .byteEndTimeSecond = CByte(StringMid(strTemp, 4, 2))
                .byteEndTimeMinutes = CByte(StringMid(strTemp, 2, 2))
                .byteEndTImeHour = CByte(StringMid(strTemp, 0, 2))

                ' The packet has four reader slots. Every slot takes the same stop, mode, level,
                ' mode level and PIN level from the cardholder row. Only the access enable flag
                ' differs, taken from one digit of strData4 per reader (Mid is 1-based). For
                ' example, strData4 "1011" enables readers 1, 3 and 4 and disables reader 2.
                .byteTempStop(0) = CByte(Trim(ds.Item("IDStop").ToString))
                .byteAccessEnable(0) = CByte(Mid(strData4, 1, 1))
                .byteAccessMode(0) = CByte(Trim(ds.Item("IDMode").ToString))
                .byteAccessLevel(0) = CByte(Trim(ds.Item("IDAccessLevel").ToString))
                .byteAccessModeLevel(0) = CByte(Trim(ds.Item("IDAccessModeLevel").ToString))
                .byteAccessPinLevel(0) = CByte(Trim(ds.Item("IDAccessPINLevel").ToString))

                .byteTempStop(1) = CByte(Trim(ds.Item("IDStop").ToString))
                .byteAccessEnable(1) = CByte(Mid(strData4, 2, 1))
                .byteAccessMode(1) = CByte(Trim(ds.Item("IDMode").ToString))
                .byteAccessLevel(1) = CByte(Trim(ds.Item("IDAccessLevel").ToString))
                .byteAccessModeLevel(1) = CByte(Trim(ds.Item("IDAccessModeLevel").ToString))
                .byteAccessPinLevel(1) = CByte(Trim(ds.Item("IDAccessPINLevel").ToString))

                .byteTempStop(2) = CByte(Trim(ds.Item("IDStop").ToString))
                .byteAccessEnable(2) = CByte(Mid(strData4, 3, 1))
                .byteAccessMode(2) = CByte(Trim(ds.Item("IDMode").ToString))
                .byteAccessLevel(2) = CByte(Trim(ds.Item("IDAccessLevel").ToString))
                .byteAccessModeLevel(2) = CByte(Trim(ds.Item("IDAccessModeLevel").ToString))
                .byteAccessPinLevel(2) = CByte(Trim(ds.Item("IDAccessPINLevel").ToString))

                .byteTempStop(3) = CByte(Trim(ds.Item("IDStop").ToString))
                .byteAccessEnable(3) = CByte(Mid(strData4, 4, 1))
                .byteAccessMode(3) = CByte(Trim(ds.Item("IDMode").ToString))
                .byteAccessLevel(3) = CByte(Trim(ds.Item("IDAccessLevel").ToString))
                .byteAccessModeLevel(3) = CByte(Trim(ds.Item("IDAccessModeLevel").ToString))
                .byteAccessPinLevel(3) = CByte(Trim(ds.Item("IDAccessPINLevel").ToString))
                ''''Lay gia tri time
                .byteTSIndex(0) = CByte(Mid(strData5, 1, 3))
                .byteHTSIndex(0) = CByte(getHolidayID(Mid(strData5, 1, 3), "1"))
                .byteHTSIndex(1) = CByte(getHolidayID(Mid(strData5, 1, 3), "2"))
                .byteHTSIndex(2) = CByte(getHolidayID(Mid(strData5, 1, 3), "3"))

                .byteTSIndex(1) = CByte(Mid(strData5, 4, 3))
                .byteHTSIndex(3) = CByte(getHolidayID(Mid(strData5, 4, 3), "1"))
                .byteHTSIndex(4) = CByte(getHolidayID(Mid(strData5, 4, 3), "2"))
                .byteHTSIndex(5) = CByte(getHolidayID(Mid(strData5, 4, 3), "3"))

                .byteTSIndex(2) = CByte(Mid(strData5, 7, 3))
                .byteHTSIndex(6) = CByte(getHolidayID(Mid(strData5, 7, 3), "1"))
                .byteHTSIndex(7) = CByte(getHolidayID(Mid(strData5, 7, 3), "2"))
                .byteHTSIndex(8) = CByte(getHolidayID(Mid(strData5, 7, 3), "3"))

                .byteTSIndex(3) = CByte(Mid(strData5, 10, 3))
                .byteHTSIndex(9) = CByte(getHolidayID(Mid(strData5, 10, 3), "1"))
                .byteHTSIndex(10) = CByte(getHolidayID(Mid(strData5, 10, 3), "2"))
                .byteHTSIndex(11) = CByte(getHolidayID(Mid(strData5, 10, 3), "3"))

                ' Only the anti-passback enable, mode and mode level come from the row. The date,
                ' time, board and reader fields below are fixed constants written for every
                ' cardholder.
                .byteAPBSet = CByte(Trim(ds.Item("IDAntipassbackEnable").ToString))
                .byteAPBMode = CByte(Trim(ds.Item("IDAntipassbackMode").ToString))
                .byteAPBModeLevel = CByte(Trim(ds.Item("IDAntipassbackModeLevel").ToString))

                .byteAPBDateDay = 31
                .byteAPBDateMonth = 12
                .ushortAPBDateYear = 2011
                .byteAPBTimeReserved = CByte(0)
                .byteAPBTimeSecond = CByte(0)
                .byteAPBTimeMinutes = CByte(0)
                .byteAPBTImeHour = CByte(0)

                .byteAPBBoardID = 255
                .byteAPBReaderID = 255
                ' The count type is fixed at 0, and all four count slots get the same credit
                ' enable flag and credit value. IDCredit must fit an unsigned 32-bit integer, or
                ' CUInt throws.
                .byteCountType = CByte(0)

                .byteCountUse(0) = CByte(Trim(ds.Item("IDCreditEnable").ToString))
                .uintCountValue(0) = CUInt(Trim(ds.Item("IDCredit").ToString))

                .byteCountUse(1) = CByte(Trim(ds.Item("IDCreditEnable").ToString))
                .uintCountValue(1) = CUInt(Trim(ds.Item("IDCredit").ToString))

                .byteCountUse(2) = CByte(Trim(ds.Item("IDCreditEnable").ToString))
                .uintCountValue(2) = CUInt(Trim(ds.Item("IDCredit").ToString))

                .byteCountUse(3) = CByte(Trim(ds.Item("IDCreditEnable").ToString))
                .uintCountValue(3) = CUInt(Trim(ds.Item("IDCredit").ToString))

                ' The output flags and numbers are reset for each row so that an output group
                ' found for an earlier row cannot carry over into this one.
                strOut1 = "0"
                strOut2 = "0"
                strOut3 = "0"
                strOut4 = "0"
                strNumOut1 = "0"
                strNumOut2 = "0"
                strNumOut3 = "0"
                strNumOut4 = "0"

                ' The output group query runs only when the row's output enable is not "0". It
                ' follows the cardholder's IDOutputID to output group rows and their devices. The
                ' results are restricted to the globals gSystemWorkID and gDeviceID rather than
                ' the strDeviceID argument.
                If Trim(ds.Item("IDOutputEnable").ToString) <> "0" Then
                    Dim str_Output_Temp As String = ""
                    str_Output_Temp = "SELECT                                  Data_Person_Cardholder.IDRF, System_Device_Output_Group_List.OutputGroupCode, System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID, "
                    str_Output_Temp = str_Output_Temp & _
                                         "       System_Device_Output_Group_List.ReaderID, System_Device_Output_Group_List.OutputGroupSystemWorkID, System_Device_Output_Group_List.OutputGroupDeviceID,"
                    str_Output_Temp = str_Output_Temp & _
                                         "       System_Device_Output_Group_List.OutputSetUpID, System_Device.DeviceIP"
                    str_Output_Temp = str_Output_Temp & _
                                         " FROM Data_Person_Cardholder INNER JOIN"
                    str_Output_Temp = str_Output_Temp & _
                                         "       System_Device_Output_Group_List ON Data_Person_Cardholder.IDOutputID = System_Device_Output_Group_List.OutputGroupCode INNER JOIN"
                    str_Output_Temp = str_Output_Temp & _
                                         "       System_Device ON System_Device_Output_Group_List.SystemWorkID = System_Device.SystemWorkID AND System_Device_Output_Group_List.DeviceID = System_Device.DeviceID"
                    str_Output_Temp = str_Output_Temp & " WHERE Data_Person_Cardholder.IDRF = N'" & Replace(strData2, "'", "''") & "' AND System_Device.SystemWorkID = N'" & Replace(gSystemWorkID, "'", "''") & "' AND System_Device.DeviceID = N'" & Replace(gDeviceID, "'", "''") & "'"
                    ' Rows are ordered by reader, so when a reader has several output groups, the
                    ' last row read sets its output number.
                    str_Output_Temp = str_Output_Temp & " ORDER BY System_Device_Output_Group_List.SystemWorkID, System_Device_Output_Group_List.DeviceID,System_Device_Output_Group_List.ReaderID"
                    Dim ds_GroupList As OleDbDataReader = DatabaseHelper.cmdExcuteReader(str_Output_Temp)
                    While ds_GroupList.Read
                        Dim reader As String = ds_GroupList.Item("ReaderID").ToString
                        ' Only reader IDs "1" to "4" are recognised, and other rows are skipped.
                        ' OutputSetUpID is 1-based in the table and stored 0-based, so 1 becomes 0
                        ' and 3 becomes 2. The Integer result is kept as text in the strNumOut
                        ' variables.
                        If reader = "1" Then
                            strOut1 = "1"
                            strNumOut1 = CInt(ds_GroupList.Item("OutputSetUpID").ToString) - 1
                        ElseIf reader = "2" Then
                            strOut2 = "1"
                            strNumOut2 = CInt(ds_GroupList.Item("OutputSetUpID").ToString) - 1
                        ElseIf reader = "3" Then
                            strOut3 = "1"
                            strNumOut3 = CInt(ds_GroupList.Item("OutputSetUpID").ToString) - 1
                        ElseIf reader = "4" Then
                            strOut4 = "1"
                            strNumOut4 = CInt(ds_GroupList.Item("OutputSetUpID").ToString) - 1
                        End If
                    End While
                    ds_GroupList.Close()
                End If
                ' A reader with no matching output group keeps use flag 0 and output number 0. An
                ' OutputSetUpID of 0 or above 256 gives a number outside 0 to 255, and CByte then
                ' throws.
                .byteGroupUse(0) = CByte(strOut1)
                .byteGroupOutputNum(0) = CByte(strNumOut1)
                .byteGroupUse(1) = CByte(strOut2)
                .byteGroupOutputNum(1) = CByte(strNumOut2)
                .byteGroupUse(2) = CByte(strOut3)
                .byteGroupOutputNum(2) = CByte(strNumOut3)
                .byteGroupUse(3) = CByte(strOut4)
                .byteGroupOutputNum(3) = CByte(strNumOut4)

            End With
        Loop
        Finally
            ds.Close()
        End Try
        ' Without a cardholder row the packet would still hold an earlier card, so it is not sent.
        strTemp = If(bFound, ParseCommon(strCommand), "LE0000")
        ' The reply text, either ParseCommon's result or "LE0000", is saved together with the
        ' device IP, the command and all five data arguments.
        Call SaveReturnMessage(strDeviceIP, strCommand, strTemp, strData1, strData2, strData3, strData4, strData5)
    End Sub

#End Region

End Module
