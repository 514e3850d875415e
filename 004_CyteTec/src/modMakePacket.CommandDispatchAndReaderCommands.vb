' Sends each device command code to the routine that builds its packet, and holds the two reader
' routines for RDD0 and RDD1. Each of those routines queries the database by device ID and by the
' reader number passed in strData1. It copies the matching row into a packet structure declared
' outside these methods, calls modParsePacket.ParseCommon with the command code, and hands the
' result to SaveReturnMessage together with the original arguments. The structure is written
' before ParseCommon runs. When several rows match, each row overwrites the same fields, so the
' last row read is what remains.
Imports CyteTecon.DatabaseHelper
Imports System.Data.OleDb

Partial Module modMakePacket

    ''' <summary>
    ''' Each recognised code is passed to its Make routine with the same eight arguments.
    ''' strSystemWorkID is accepted here but not forwarded to any of them, and no routine called
    ''' from this method can see it.
    ''' </summary>
    Public Sub checkPacketCommand(ByVal strDeviceIP As String, ByVal strSystemWorkID As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        ' Matching is on the whole command string, so a code with surrounding spaces or extra
        ' characters matches no case and is ignored.
        Select Case strCommand
            Case "IDR0"
                MakeIDR0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "IDR1"
                MakeIDR1(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            ' The codes ending in B go to separate batch routines, not to MakeIDR1 or MakeIDD0.
            Case "IDRB"
                MakeIDR1_BATCH(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "IDD0"
                MakeIDD0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "IDDB"
                MakeIDD0_BATCH(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            ' IDC0 through IDI1 are empty cases. VB Select Case never falls through, so MakeIAG0
            ' below runs only for the IAG0 code itself and these four codes do nothing.
            Case "IDC0"
            Case "IDC1"
            Case "IDI0"
            Case "IDI1"
            Case "IAG0"
                MakeIAG0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "RDD0"
                MakeRDD0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "RDD1"
                MakeRDD1(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "RDD2"
                MakeRDD2(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "RDD3"
                MakeRDD3(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "RDD4"
                MakeRDD4(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "RDD5"
            Case "CTR0"
                MakeCTR0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "CTR1"
                MakeCTR1(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            ' CTR2 is also an empty case and does not reach MakeCTR3. CTR7, RDD5, ITO1, TOS0 and
            ' AOS0 are matched in the same way without any call.
            Case "CTR2"
            Case "CTR3"
                MakeCTR3(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "CTR4"
                MakeCTR4(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "CTR5"
                MakeCTR5(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "CTR6"
                MakeCTR6(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "CTR7"
            Case "FLW0"
                MakeFLW0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "IOD0" ' 設定控制器IO裝置
                MakeIOD0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "ITO0" ' 設定讀卡機出門開關
                MakeITO0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "ITO1"

            Case "IIO0"
                MakeIIO0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "OPT0" ' 設定輸出介面模組 (暫時只有對DM-9202B)
                MakeOPT0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)

            Case "TOS0" ' 設定雙按設備 (Two-Object-Sensor) (暫時只有對DM-9202B)


            Case "IPM0"
                MakeIPM0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "IPM1"
                MakeIPM1(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "OPM0"
                MakeOPM0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "OPM1"
                MakeOPM1(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "OPC0"
                MakeOPC0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "OPC1"
                MakeOPC1(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "TSD0"
                MakeTSD0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "HOL0"
                MakeHOL0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            Case "AOS0"

            Case "EBI0" ' 設定成允許可輸入 Reader ASCII Number
                MakeEBI0(strDeviceIP, strDeviceID, strCommand, strData1, strData2, strData3, strData4, strData5)
            ' An unlisted code is ignored without error, and no return message is saved for it.
            Case Else
        End Select
    End Sub


    ''' <summary>
    ''' Builds the reader format setting for one reader, with strDeviceID naming the controller and
    ''' strData1 the reader number. The row's Wiegand type goes into myPacketReaderTypeSetting, and
    ''' every other format field is zeroed. strData2 to strData5 are only passed through to
    ''' SaveReturnMessage.
    ''' </summary>
    Public Sub MakeRDD0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strSQL As String = ""
        strSQL = "SELECT        SystemWorkID ,DeviceID ,ReaderID ,ReaderWiegandType"
        strSQL &= " FROM System_Device_Reader_Function"
        ' Single quotes in both values are doubled before they are placed inside the N'...'
        ' literals, so a quote stays part of the compared string value.
        strSQL &= " WHERE DeviceID =N'" & Replace(strDeviceID, "'", "''") & "' AND ReaderID = N'" & Replace(strData1, "'", "''") & "'"

        ' Declared as String but assigned whole-number codes. The value is converted back to a
        ' number when it is stored in byteReaderWikType.
        Dim strReaderWiegandType As String
        ' Using closes the data reader when the loop ends, and also when an implicit conversion
        ' inside the loop throws.
        Using myDataReader As OleDbDataReader = cmdExcuteReader(strSQL)
        ' If more than one row matches, every pass overwrites the same structure, so the last row
        ' wins. If no row matches, the structure keeps whatever it held before, and the return
        ' message is still saved below.
        Do While myDataReader.Read
            With myPacketReaderTypeSetting
                ' ReaderID is stored counting from 1, while the index here counts from 0, so
                ' reader 1 becomes index 0. The trimmed text is converted implicitly, and a
                ' non-numeric ID throws.
                .byteReaderIndex = Trim(myDataReader("ReaderID").ToString) - 1
                ' The column holds the full display label, and the code sent is the number written
                ' before the colon. For example "21: 32bit (Parity)" gives 21. The match is exact,
                ' including spacing, punctuation and letter case.
                Dim strWiegandSettingDetail = Trim(myDataReader("ReaderWiegandType").ToString)
                Select Case strWiegandSettingDetail
                    Case "0: Auto"
                        strReaderWiegandType = 0
                    Case "10: Standard 26bit (H10301)"
                        strReaderWiegandType = 10
                    Case "11: Ext 26bit"
                        strReaderWiegandType = 11
                    Case "12: Nibble Bit Reverse Standard 26bit"
                        strReaderWiegandType = 12
                    Case "20: 32bit (No Parity)"
                        strReaderWiegandType = 20
                    Case "21: 32bit (Parity)"
                        strReaderWiegandType = 21
                    Case "22: 32bit (No Parity 32bit CN)"
                        strReaderWiegandType = 22
                    Case "23: 32bit (Reverse 32bit CN)"
                        strReaderWiegandType = 23
                    Case "30: Standard 34bit"
                        strReaderWiegandType = 30
                    Case "31: Ext 34bit"
                        strReaderWiegandType = 31
                    Case "32: Ext Reverse 34bit"
                        strReaderWiegandType = 32
                    Case "33: Standard Reverse 34bit"
                        strReaderWiegandType = 33
                    Case "40: Standard 37bit (H10302)"
                        strReaderWiegandType = 40
                    Case "41: Standard 37bit (H10304)"
                        strReaderWiegandType = 41
                    Case "42: HID Customer MAXXESS 37bit M901313A Type"
                        strReaderWiegandType = 42
                    Case "50: Pyramid 39bit"
                        strReaderWiegandType = 50
                    Case "60: ACTAtec 40bit"
                        strReaderWiegandType = 60
                    Case "70: 42bit (Parity)"
                        strReaderWiegandType = 70
                    Case "80: 56bit (No Parity)"
                        strReaderWiegandType = 80
                    Case "90: 64bit (HID OFFICIAL)"
                        strReaderWiegandType = 90
                    Case "91: 64bit (ISO15693 CARD_NP-64CN)"
                        strReaderWiegandType = 91
                    Case "92: 64bit (ISO15693 CARD_NP-32FC+32CN)"
                        strReaderWiegandType = 92
                    Case "93: 64bit (ISO15693 CARD_NP-32CN)"
                        strReaderWiegandType = 93
                    Case "94: 64bit (90 or 93 CARD INPUT)"
                        strReaderWiegandType = 94
                    Case "100: 66bit (ISO15693 CARD)"
                        strReaderWiegandType = 100
                    Case "110: 35bit (No Parity)"
                        strReaderWiegandType = 110
                    Case "111: 35bit (C1K-HID)"
                        strReaderWiegandType = 111
                    ' Any label not listed here falls back to 0, the same code as "0: Auto".
                    Case Else
                        strReaderWiegandType = 0
                End Select
                .byteReaderWikType = strReaderWiegandType
                ' The valid flag, the bit count and every code and parity block entry (five slots
                ' each, indices 0 to 4) are cleared. This leaves no values from an earlier call in
                ' the shared structure, so the type code is the only setting carried.
                .byteReaderValidFlag = 0
                .byteReaderBitCount = 0
                .byteCodeBlockCount = 0
                .byteCodeStartBit(0) = 0
                .byteCodeBitLength(0) = 0
                .byteCodeDecLength(0) = 0
                .byteCodeStartBit(1) = 0
                .byteCodeBitLength(1) = 0
                .byteCodeDecLength(1) = 0
                .byteCodeStartBit(2) = 0
                .byteCodeBitLength(2) = 0
                .byteCodeDecLength(2) = 0
                .byteCodeStartBit(3) = 0
                .byteCodeBitLength(3) = 0
                .byteCodeDecLength(3) = 0
                .byteCodeStartBit(4) = 0
                .byteCodeBitLength(4) = 0
                .byteCodeDecLength(4) = 0
                .byteParityBlockCount = 0
                .byteParityType(0) = 0
                .byteParityBit(0) = 0
                .byteParityStartBit(0) = 0
                .byteParityBitLength(0) = 0
                .byteParityType(1) = 0
                .byteParityBit(1) = 0
                .byteParityStartBit(1) = 0
                .byteParityBitLength(1) = 0
                .byteParityType(2) = 0
                .byteParityBit(2) = 0
                .byteParityStartBit(2) = 0
                .byteParityBitLength(2) = 0
                .byteParityType(3) = 0
                .byteParityBit(3) = 0
                .byteParityStartBit(3) = 0
                .byteParityBitLength(3) = 0
                .byteParityType(4) = 0
                .byteParityBit(4) = 0
                .byteParityStartBit(4) = 0
                .byteParityBitLength(4) = 0
            End With
        Loop
        End Using

        ' Runs after the data reader has been closed and receives only the command code; the
        ' structure filled above is not passed to it as an argument.
        Dim strReturnCode As String = modParsePacket.ParseCommon(strCommand)
        ' The return code is recorded against the device IP together with the command and all five
        ' data values as they were received.
        SaveReturnMessage(strDeviceIP, strCommand, strReturnCode, strData1, strData2, strData3, strData4, strData5)
    End Sub


    ''' <summary>
    ''' Builds the general settings for one reader into myPacketReaderInfoSetting. These cover
    ''' access and mode levels, time schedules with three holiday schedules each, supervised data,
    ''' anti-passback, counting, the duress code, the visitor level and global IDs. The values come
    ''' from a join of the reader table and its function table.
    ''' </summary>
    Public Sub MakeRDD1(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strSQL As String = ""
        strSQL = "SELECT            System_Device_Reader.SystemWorkID, System_Device_Reader.DeviceID, System_Device_Reader.ReaderID,"
        strSQL &= "         System_Device_Reader_Function.ReaderAccessEnable, System_Device_Reader_Function.ReaderAccessLevel,"
        strSQL &= "         System_Device_Reader_Function.ReaderModeLevel, System_Device_Reader_Function.ReaderAntipassbackLevel,"
        strSQL &= "         System_Device_Reader_Function.ReaderAntipassbackModeLevel, System_Device_Reader_Function.ReaderPINLevel,"
        strSQL &= "         System_Device_Reader_Function.ReaderVisitorLevel, System_Device_Reader_Function.ReaderArmDisarmLevel,"
        strSQL &= "         System_Device_Reader_Function.ReaderTimeschedule, System_Device_Reader_Function.ReaderMode,"
        strSQL &= "         System_Device_Reader_Function.ReaderModeTimeschedule, System_Device_Reader_Function.ReaderAntipassbackEnable,"
        strSQL &= "         System_Device_Reader_Function.ReaderAntipassbackType, System_Device_Reader_Function.ReaderAntipassbackTimedDelayEnable,"
        strSQL &= "         System_Device_Reader_Function.ReaderAntipassbackTimedDelay, System_Device_Reader_Function.ReaderArmDisarmDelayTimeEnable,"
        strSQL &= "         System_Device_Reader_Function.ReaderArmDisarmDelayTime, System_Device_Reader_Function.ReaderSupervisedEnable,"
        strSQL &= "         System_Device_Reader_Function.ReaderSupervisedData, System_Device_Reader_Function.ReaderDuressEnable,"
        strSQL &= "         System_Device_Reader_Function.ReaderDuressCode, System_Device_Reader_Function.ReaderCountEnable,"
        strSQL &= "         System_Device_Reader_Function.ReaderCountType, System_Device_Reader_Function.ReaderCount,"
        strSQL &= "         System_Device_Reader_Function.ReaderTryOutAlarmEnable, System_Device_Reader_Function.ReaderTryOutAlarmCount,"
        strSQL &= "         System_Device_Reader_Function.ReaderTryOutAlarmResetTime, System_Device_Reader.ReaderGlobalControllerID,"
        strSQL &= "         System_Device_Reader.ReaderGlobalReaderID"
        ' The join requires work ID, device ID and reader ID to match in both tables. A reader
        ' without a function row, or a function row without its reader, yields no result and
        ' leaves the structure untouched.
        strSQL &= " FROM System_Device_Reader INNER JOIN"
        strSQL &= "         System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND"
        strSQL &= "         System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID AND"
        strSQL &= "         System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"
        ' Only device ID and reader number filter the rows. If several work IDs hold the same
        ' device and reader, each row is read in turn and the last one remains in the structure.
        strSQL &= " WHERE System_Device_Reader.DeviceID =N'" & Replace(strDeviceID, "'", "''") & "'"
        strSQL &= "      AND System_Device_Reader.ReaderID = N'" & Replace(strData1, "'", "''") & "'"

        ' These three working variables are reused on every row and padded in place before being
        ' split into bytes.
        Dim strSupervisedData As String
        Dim i As Integer
        Dim strDuessData As String
        Using myDataReader As OleDbDataReader = cmdExcuteReader(strSQL)
        Do While myDataReader.Read
            ' Every field comes from the current row. A null column gives no digits through
            ' ToString, so the implicit numeric conversion into the field throws.
            With myPacketReaderInfoSetting
                ' The same conversion from a 1-based reader ID to a 0-based index as in MakeRDD0.
                .byteReaderIndex = Trim(myDataReader("ReaderID").ToString) - 1
                ' The restriction flag has no column in the query and is always sent as 0.
                .byteRestrctionFlag = 0
                .byteAccessFlag = Trim(myDataReader("ReaderAccessEnable").ToString)
                .byteAccessMode = Trim(myDataReader("ReaderMode").ToString)
                .byteAccessLevel = Trim(myDataReader("ReaderAccessLevel").ToString)
                .byteAccessModeLevel = Trim(myDataReader("ReaderModeLevel").ToString)
                .byteAccessPinLevel = Trim(myDataReader("ReaderPINLevel").ToString)
                .byteModeTSIndex = Trim(myDataReader("ReaderModeTimeschedule").ToString)
                ' Each schedule gets three holiday schedule slots. getHolidayID is called with the
                ' schedule number and a slot number from "1" to "3", and the reader schedule below
                ' is looked up the same way.
                .byteModeHTSIndex(0) = getHolidayID(Trim(myDataReader("ReaderModeTimeschedule").ToString), "1")
                .byteModeHTSIndex(1) = getHolidayID(Trim(myDataReader("ReaderModeTimeschedule").ToString), "2")
                .byteModeHTSIndex(2) = getHolidayID(Trim(myDataReader("ReaderModeTimeschedule").ToString), "3")
                .byteReaderTSIndex = Trim(myDataReader("ReaderTimeschedule").ToString)
                .byteReaderHTSIndex(0) = getHolidayID(Trim(myDataReader("ReaderTimeschedule").ToString), "1")
                .byteReaderHTSIndex(1) = getHolidayID(Trim(myDataReader("ReaderTimeschedule").ToString), "2")
                .byteReaderHTSIndex(2) = getHolidayID(Trim(myDataReader("ReaderTimeschedule").ToString), "3")
                ' byteSetFlag 1 bytes Set Flag (01H: ON, 02H: OFF)
                ' byteSupervisorData 10 bytes Supervised System Data 
                .byteSupervisorSetFlag = Trim(myDataReader("ReaderSupervisedEnable").ToString)
                ' The supervised data is handled as a hex string and right-padded with "F" to 20
                ' characters, which gives ten bytes. For example "1234" becomes "1234" plus
                ' sixteen "F"s, yielding &H12, &H34 and eight &HFF bytes. At 20 characters or more
                ' the loop bound is zero or negative, so the loop does not run.
                strSupervisedData = Trim(myDataReader("ReaderSupervisedData").ToString)
                For i = 1 To 20 - (strSupervisedData.Length)
                    strSupervisedData = strSupervisedData & "F"
                Next
                ' Each two-character piece, taken at offsets 0 to 18, is prefixed with "&H" and
                ' converted implicitly from hex literal text to a byte. A piece containing a
                ' non-hex character makes that conversion throw.
                .byteSupervisorData(0) = "&H" & StringMid(strSupervisedData, 0, 2)
                .byteSupervisorData(1) = "&H" & StringMid(strSupervisedData, 2, 2)
                .byteSupervisorData(2) = "&H" & StringMid(strSupervisedData, 4, 2)
                .byteSupervisorData(3) = "&H" & StringMid(strSupervisedData, 6, 2)
                .byteSupervisorData(4) = "&H" & StringMid(strSupervisedData, 8, 2)
                .byteSupervisorData(5) = "&H" & StringMid(strSupervisedData, 10, 2)
                .byteSupervisorData(6) = "&H" & StringMid(strSupervisedData, 12, 2)
                .byteSupervisorData(7) = "&H" & StringMid(strSupervisedData, 14, 2)
                .byteSupervisorData(8) = "&H" & StringMid(strSupervisedData, 16, 2)
                .byteSupervisorData(9) = "&H" & StringMid(strSupervisedData, 18, 2)

                ' byteSetFlag 1 bytes Set Flag (01H: ON, 02H: OFF)
                .byteAPBSetFlag = Trim(myDataReader("ReaderAntipassbackEnable").ToString)
                ' byteAPBMode 1 Anti-Passback Mode 0X01: Local Mode (hardware) 
                .byteAPBMode = CInt(Trim(myDataReader("ReaderAntipassbackType").ToString)) + 1
                ' 0X04: Global Mode (software)
                ' byteAPBLevel 1 bytes Anti-Passback Access Level 
                .byteAPBLevel = Trim(myDataReader("ReaderAntipassbackLevel").ToString)
                ' byteAPBModeLevel 1 Anti-Passback Mode Access Level 
                .byteAPBModeLevel = Trim(myDataReader("ReaderAntipassbackModeLevel").ToString)
                'ushortAPBRetryTime 2 Anti-Passback Retry Time (minutes) 
                .ushortAPBRetryTime = 0
                'byteAPBProhibitHour 1 byte Anti-Passback Prohibit Hour (Hour) 
                'byteAPBProhibitMin 1 byte Anti-Passback Prohibit Minute (Minute) 
                'byteAPBProhibitSec 1 byte Anti-Passback Prohibit Second (Second)
                Dim iDelayTime As Integer = CInt(Integer.Parse(Trim(myDataReader("ReaderAntipassbackTimedDelay").ToString)))
                ' The timed delay is a number of seconds split into hours, minutes and seconds.
                ' For 3725: 3725 \ 3600 = 1 hour, (3725 - 3600) \ 60 = 2 minutes and 3725 Mod 60 =
                ' 5 seconds. Hours are not wrapped at 24, so 90000 seconds gives hour 25 with 0
                ' minutes and 0 seconds.
                Dim iHour As Integer = CInt(iDelayTime \ 3600)
                Dim iMin As Integer = CInt((iDelayTime - (iHour * 3600)) \ 60)
                ' iDelayTime is reused here; from this line on it holds only the seconds part, not
                ' the total delay.
                iDelayTime = iDelayTime Mod 60
                Dim iInt As Integer = Trim(myDataReader("ReaderAntipassbackTimedDelay").ToString)
                Dim t As TimeSpan = TimeSpan.FromSeconds(iInt)
                Dim sHour As String = t.Hours.ToString()    ' will give hour
                Dim sMinute As String = t.Minutes.ToString  ' will give minute
                Dim sSecond As String = t.Seconds.ToString  ' will give second
                ' The date part of the prohibit time is all zero, so only the hour, minute and
                ' second fields carry the delay.
                .byteAPBProhibitDay = 0
                .byteAPBProhibitMonths = 0
                .ushortAPBProhibitYear = 0
                .byteAPBProhibitTimeReserved = 0
                .byteAPBProhibitTimeSecond = iDelayTime
                .byteAPBProhibitTimeMinutes = iMin
                .byteAPBProhibitTimeHour = iHour

                ' byteCountType 1 byte Door Model Count Type (0: Regists, 1: SD instant card form)
                .byteCountType = Trim(myDataReader("ReaderCountType").ToString)
                ' byteCountFlag 1 byte Set Flag (01H: ON, 02H: OFF)
                .byteCountFlag = Trim(myDataReader("ReaderCountEnable").ToString)
                ' uintCountValue 4 bytes Count Value (as Integer)
                .uintCountValue = Trim(myDataReader("ReaderCount").ToString)
                ' byteDuressSetFlag 1 byte Set Flag (01H: ON, 02H: OFF) 
                .byteDuressSetFlag = Trim(myDataReader("ReaderDuressEnable").ToString)
                ' bytetDuressCode 4 bytes Duress Password 
                strDuessData = Trim(myDataReader("ReaderDuressCode").ToString)
                ' The duress code is padded with "F" to four hex digits and split into two bytes.
                ' "12" becomes "12FF", giving &H12 and &HFF. A code of four or more characters is
                ' not padded, and only the pieces at offsets 0 and 2 are read.
                For i = 1 To 4 - (strDuessData.Length)
                    strDuessData = strDuessData & "F"
                Next
                .bytetDuressCode(0) = "&H" & StringMid(strDuessData, 0, 2)
                .bytetDuressCode(1) = "&H" & StringMid(strDuessData, 2, 2)
                ' byteVisitorLevel 1 byte Visitor Access Level TBD (Liftnum A2s)
                .byteVisitorLevel = Trim(myDataReader("ReaderVisitorLevel").ToString)
                ' byteControllerGlobalNo 1 byte Controlled Global ID NO. 0 ~ 127 (for DM-5000)
                .byteControllerGlobalNo = CInt(Trim(myDataReader("ReaderGlobalControllerID").ToString)) - 1
                ' byteReaderGlobalNo 1 byte Reader Global ID NO. 0 ~ 255 (for DM-5000)
                .byteReaderGlobalNo = CInt(Trim(myDataReader("ReaderGlobalReaderID").ToString)) - 1
            End With
        Loop
        End Using

        ' As in MakeRDD0, ParseCommon receives only the command code and runs whether or not any
        ' row was found.
        Dim strReturnCode As String = modParsePacket.ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnCode, strData1, strData2, strData3, strData4, strData5)
    End Sub

End Module
