' Builds outgoing controller command packets and records each command's reply. Each MakeXXXX
' routine fills fields of a shared module-level packet structure named after its command, either
' straight from the caller's string arguments or from database lookups. It then calls ParseCommon,
' or ParseDeviceInit for CTR5, with the command code and hands the reply to SaveReturnMessage,
' which marks the matching Comm_Send_Packet row SC or SE. Numbers that arrive 1-based, such as
' reader, input, output and controller numbers, are stored 0-based by subtracting one.
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions
Partial Module modMakePacket

#Region "ID Access Group Setting [IAG0]"


    ''' <summary>
    ''' Fills the ID access group packet for one access group (data1) and one reader (data2) on this
    ''' device. If a matching Data_AccessRight_Detail row exists, access is enabled and the row's
    ''' timeschedule and that schedule's three holidays are copied. With no row, access stays
    ''' disabled and every index is 0. When several rows match, the last one read wins.
    ''' </summary>
    Public Sub MakeIAG0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                ByVal strData4 As String, ByVal strData5 As String)

        Dim rdoRecordset As OleDb.OleDbDataReader
        Dim rdoRecordset1 As OleDb.OleDbDataReader
        Dim sqlCmd As String = ""
        Dim strReturnMessage As String
        ' CInt drops leading zeros before the ID goes into the packet, so "007" becomes "7". A
        ' non-numeric data1 throws here before any query runs.
        Dim strAGID As String = CInt(strData1)
        Dim strReaderID As String = CInt(strData2)
        ' These are the defaults when no access right row matches: access disabled, timeschedule 0
        ' and holidays 0.
        Dim strAccessEnable As String = "0"
        Dim strTSID As String = "0"
        Dim strHoliday1ID As String = "0"
        Dim strHoliday2ID As String = "0"
        Dim strHoliday3ID As String = "0"

        Dim myPacket As modPacketClass.PacketIDAccessGroup

        myPacket = myPacketIDAccessGroup

        sqlCmd = "SELECT           AccessRightID, SystemWorkID, DeviceID, ReaderID, TimescheduleID"
        sqlCmd += " FROM Data_AccessRight_Detail"
        sqlCmd += " WHERE AccessRightID = N'" & SqlText(strData1) & "'" & " AND DeviceID =N'" & SqlText(strDeviceID) & "'" _
                & " AND ReaderID = N'" & SqlText(strData2) & "'"
        rdoRecordset = cmdExcuteReader(sqlCmd)
        Do While rdoRecordset.Read()
            strAccessEnable = "1"
            strTSID = Trim(rdoRecordset("TimescheduleID").ToString)
            ' Holidays are reset for each access row so that a schedule with no master row does
            ' not inherit the previous row's holidays.
            strHoliday1ID = "0"
            strHoliday2ID = "0"
            strHoliday3ID = "0"

            sqlCmd = "SELECT * FROM System_Timeschedule_Master"
            sqlCmd += " WHERE TimescheduleID = N'" & SqlText(strTSID) & "'"
            rdoRecordset1 = cmdExcuteReader(sqlCmd)
            Do While rdoRecordset1.Read()
                strHoliday1ID = Trim(rdoRecordset1("HolidayID_1").ToString)
                strHoliday2ID = Trim(rdoRecordset1("HolidayID_2").ToString)
                strHoliday3ID = Trim(rdoRecordset1("HolidayID_3").ToString)
            Loop
            rdoRecordset1.Close()

        Loop
        rdoRecordset.Close()

        ' Blank holiday columns in the master row yield empty strings, which CInt cannot convert,
        ' so they become 0 here.
        If strHoliday1ID = "" Then strHoliday1ID = "0"
        If strHoliday2ID = "" Then strHoliday2ID = "0"
        If strHoliday3ID = "" Then strHoliday3ID = "0"

        myPacket.ushortAccessGroupNum = CUInt(strAGID)
        ' Reader IDs are 1-based in the database and 0-based in the packet, so reader "3" is sent
        ' as 2.
        myPacket.byteReaderIndex = CInt(strReaderID) - 1
        myPacket.byteAccessEnable = CByte(strAccessEnable)
        myPacket.ushortReserved0 = 0
        myPacket.byteTimescheduleIndex = CInt(strTSID)
        myPacket.byteHoliday1Index = CInt(strHoliday1ID)
        myPacket.byteHoliday2Index = CInt(strHoliday2ID)
        myPacket.byteHoliday3Index = CInt(strHoliday3ID)
        myPacket.ushortReserved1 = 0

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub

#End Region

#Region "Controller Information Setting [CTR0]"

    ''' <summary>
    ''' Fills the controller information packet for this device. The alive flag is fixed at &amp;HFE
    ''' and the event overwrite flag comes from the DeviceEventOverwrite column. If no System_Device
    ''' row matches, both fields keep whatever values an earlier call left in the shared packet.
    ''' </summary>
    Public Sub MakeCTR0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                 ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                 ByVal strData4 As String, ByVal strData5 As String)
        Dim rdoRecordset As OleDb.OleDbDataReader
        Dim strReturnMessage As String
        Dim sqlCmd As String = ""

        sqlCmd = "SELECT * FROM System_Device"
        sqlCmd += " WHERE DeviceID = N'" & SqlText(strDeviceID) & "'"

        rdoRecordset = cmdExcuteReader(sqlCmd)
        Do While rdoRecordset.Read()

            With myPacketControllerInfoSetting
                .byteEventAliveFlag = &HFE
                ' The column text is converted implicitly to a byte, so it must be a number from 0
                ' to 255.
                .byteEventOverwriteFlag = Trim(rdoRecordset("DeviceEventOverwrite").ToString)
            End With

        Loop
        rdoRecordset.Close()

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)
    End Sub
#End Region

#Region "Controller Global Information Setting [CTR1]"
    ''' <summary>
    ''' Fills the global controller table from every System_Device row, with one five-byte slot per
    ''' controller for up to 100 controllers. A filled slot holds &amp;HFF followed by the four
    ''' octets of the device's IP address. Slots with no device stay all &amp;HFF.
    ''' </summary>
    Public Sub MakeCTR1(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                     ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                     ByVal strData4 As String, ByVal strData5 As String)
        Dim rdoRecordset As OleDb.OleDbDataReader
        Dim ControllerID As Integer
        Dim strReturnMessage As String
        Dim sqlCmd As String = ""
        Dim resultIP As String()
        Dim iLoop As Integer

        ' Every slot is cleared first so that no slot keeps a value from an earlier call on the
        ' shared packet.
        For iLoop = 0 To 99
            With myPacketControllerGlobalInfoSetting
                .byteBoardIDAndIP(iLoop, 0) = &HFF
                .byteBoardIDAndIP(iLoop, 1) = &HFF
                .byteBoardIDAndIP(iLoop, 2) = &HFF
                .byteBoardIDAndIP(iLoop, 3) = &HFF
                .byteBoardIDAndIP(iLoop, 4) = &HFF
            End With
        Next

        sqlCmd = "SELECT * FROM System_Device"
        sqlCmd += " ORDER BY DeviceID"

        rdoRecordset = cmdExcuteReader(sqlCmd)
        Do While rdoRecordset.Read()
            ControllerID = CInt(rdoRecordset("DeviceGlobalID").ToString) - 1

            ' The address must have four dot-separated numeric parts, each from 0 to 255, or the
            ' conversions below fail.
            resultIP = rdoRecordset("DeviceIP").ToString.Split("."c)

            ' A row with a global ID above 100 is skipped; later rows are still read.
            If ControllerID > 99 Then Continue Do

            With myPacketControllerGlobalInfoSetting
                .byteBoardIDAndIP(ControllerID, 0) = &HFF
                .byteBoardIDAndIP(ControllerID, 1) = CInt(resultIP(0))
                .byteBoardIDAndIP(ControllerID, 2) = CInt(resultIP(1))
                .byteBoardIDAndIP(ControllerID, 3) = CInt(resultIP(2))
                .byteBoardIDAndIP(ControllerID, 4) = CInt(resultIP(3))
            End With

        Loop
        rdoRecordset.Close()

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)
    End Sub
#End Region

#Region "Controller Antipassback Information Setting [CTR3]"
    ''' <summary>
    ''' Fills the anti-passback packet for one reader. paData1 is the system work ID, paData2 the
    ''' device ID, paData3 the reader ID and paData4 the controller global number. Each matching
    ''' System_Device_Global_AntiPassback row becomes one entry that pairs a target controller with
    ''' an encoded reader byte, and unused entries up to index 99 are &amp;HFF. Passing "FF" as
    ''' paData1 sends controller and reader 255 with all 100 entries cleared.
    ''' </summary>
    Public Sub MakeCTR3(ByVal paDeviceIP As String, ByVal paDeviceID As String, ByVal paCommand As String, _
                                   ByVal paData1 As String, ByVal paData2 As String, ByVal paData3 As String, _
                                   ByVal paData4 As String, ByVal paData5 As String)

        Dim rdoRecordset As OleDb.OleDbDataReader
        Dim arraySize As Integer
        Dim strReturnMessage As String
        Dim sqlCmd As String = ""
        Dim strAPBSystemWorkID As String
        Dim strAPBDeviceID As String
        Dim strAPBDeviceGlobalID As String
        Dim strAPBReaderID As String
        Dim strAPBPermitDeny As String
        Dim strAPBSetting As String
        ' Counts the filled entries and also marks where the &HFF padding starts.
        Dim iLoop As Integer = 0

        ' With "FF" no query runs, so iLoop stays 0 and the padding loop clears every entry.
        If paData1 = "FF" Then
            myPacketControllerAntipassbackSetting.byteControllerNo = 255
            myPacketControllerAntipassbackSetting.byteReaderNo = 255
        Else
            sqlCmd = "SELECT APBSystemWorkID, APBDeviceID, APBReaderID, APBPermitDeny"
            sqlCmd += " FROM System_Device_Global_AntiPassback"
            sqlCmd += " WHERE SystemWorkID = N'" & SqlText(paData1) & "'" & " AND DeviceID = N'" & SqlText(paData2) & "'" _
                    & " AND ReaderID = N'" & SqlText(paData3) & "'"
            ' The ordering keeps the entries in the same order between calls for the same reader.
            sqlCmd += " ORDER BY APBSystemWorkID, APBDeviceID, APBReaderID"

            myPacketControllerAntipassbackSetting.byteControllerNo = (CDbl(paData4) - 1)
            myPacketControllerAntipassbackSetting.byteReaderNo = (CDbl(paData3) - 1)

            rdoRecordset = cmdExcuteReader(sqlCmd)
            Do While rdoRecordset.Read()
                strAPBSystemWorkID = rdoRecordset("APBSystemWorkID").ToString
                strAPBDeviceID = rdoRecordset("APBDeviceID").ToString
                strAPBReaderID = rdoRecordset("APBReaderID").ToString

                ' The target device's 1-based global number is looked up separately because the
                ' anti-passback row holds only its work ID and device ID.
                strAPBDeviceGlobalID = getFieldValueWhere("DeviceGlobalID", "System_Device", "SystemWorkID = N'" & SqlText(strAPBSystemWorkID) & "'" & " AND DeviceID = N'" & SqlText(strAPBDeviceID) & "'")
                strAPBPermitDeny = rdoRecordset("APBPermitDeny").ToString
                With myPacketControllerAntipassbackSetting
                    ' paData4 and paData3 are the 1-based controller global number and reader ID.
                    ' They are also set before the read, so they hold this call's values even if
                    ' no row matches.
                    .byteControllerNo = (CDbl(paData4) - 1)
                    .byteReaderNo = (CDbl(paData3) - 1)
                    .byteAPBControllerNo(iLoop) = CDbl(strAPBDeviceGlobalID) - 1
                    ' The reader byte is built as eight binary digits: a permit flag (0 for "P", 1
                    ' otherwise), three zero bits, then the 0-based reader number in four bits.
                    ' Example: a deny row for reader 3 gives "1" + "000" + "0010" = "10000010",
                    ' which BinToDec turns into 130. A permit row for reader 1 gives 0.
                    strAPBSetting = IIf(strAPBPermitDeny = "P", "0", "1")
                    strAPBSetting += "000"
                    ' Right keeps only the last four binary digits, so reader 17 (binary 10000) is
                    ' kept as 0000.
                    strAPBSetting += Right("0000" + Convert.ToString(CInt(strAPBReaderID) - 1, 2), 4)
                    .byteAPBReaderNo(iLoop) = BinToDec(strAPBSetting)
                End With

                iLoop += 1  'Current Reader Counter

            Loop
            rdoRecordset.Close()

        End If
        ' Entries from the first unused index through 99 are padded with &HFF.
        For arraySize = iLoop To 99
            With myPacketControllerAntipassbackSetting
                .byteAPBControllerNo(arraySize) = &HFF
                .byteAPBReaderNo(arraySize) = &HFF
            End With
        Next

        strReturnMessage = ParseCommon(paCommand)
        SaveReturnMessage(paDeviceIP, paCommand, strReturnMessage, paData1, paData2, paData3, paData4, paData5)
    End Sub
#End Region

#Region "Output Timeschedule Setting [OPT0]"
    ''' <summary>
    ''' Fills the output timeschedule packet from the System_Device_Output row for this device and
    ''' output data1. The 1-based OutputID is stored 0-based, followed by the output's timeschedule,
    ''' its start option and that schedule's three holiday IDs. If no row matches, the shared packet
    ''' keeps its earlier values.
    ''' </summary>
    Public Sub MakeOPT0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                ByVal strData4 As String, ByVal strData5 As String)

        Dim rdoRecordset As OleDb.OleDbDataReader
        Dim strReturnMessage As String
        Dim sqlCmd As String = ""

        sqlCmd = "SELECT * FROM System_Device_Output"
        sqlCmd += " WHERE DeviceID = N'" & SqlText(strDeviceID) & "'"
        sqlCmd += "      AND OutputID = N'" & SqlText(strData1) & "'"

        rdoRecordset = cmdExcuteReader(sqlCmd)
        Do While rdoRecordset.Read()

            With myPacketOutputTimescheduleSetting
                .byteOutputIndex = CDbl(Trim(rdoRecordset("OutputID").ToString)) - 1
                .byteTimescheduleIndex = Trim(rdoRecordset("OutputTimeschedule").ToString)
                ' A blank option is sent as 0. Any other value is converted implicitly and must
                ' fit in a byte.
                .byteTimescheduleStartOption = IIf(Trim(rdoRecordset("OutputTimescheduleOption").ToString) = "", 0, Trim(rdoRecordset("OutputTimescheduleOption").ToString))
                ' Each holiday slot runs its own query on System_Timeschedule_Master. getHolidayID
                ' gives "0" when the connection is closed or the query returns Nothing.
                .byteHolidayIndex(0) = getHolidayID(Trim(rdoRecordset("OutputTimeschedule").ToString), "1")
                .byteHolidayIndex(1) = getHolidayID(Trim(rdoRecordset("OutputTimeschedule").ToString), "2")
                .byteHolidayIndex(2) = getHolidayID(Trim(rdoRecordset("OutputTimeschedule").ToString), "3")
            End With

        Loop
        rdoRecordset.Close()

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)
    End Sub
#End Region

#Region "Flash Write [FLW0]"
    ''' <summary>
    ''' Copies data1 character by character into the flash write packet's command field; nothing is
    ''' read from the database.
    ''' </summary>
    Public Sub MakeFLW0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                 ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                 ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketFlashWrite.chrCommand = strData1.ToCharArray

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)
    End Sub
#End Region

#Region "Controller Device Initialize [CTR5]"
    ''' <summary>
    ''' Sets the initialization code from data1. Unlike the other commands, it parses the reply with
    ''' ParseDeviceInit.
    ''' </summary>
    Public Sub MakeCTR5(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketDeviceInitialize.byteInitCode = CByte(strData1)

        strReturnMessage = ParseDeviceInit(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

#Region "Controller Operation Status Setting [CTR6]"
    ''' <summary>
    ''' Sets no packet fields. Only the command code is passed to ParseCommon, and the reply is
    ''' recorded.
    ''' </summary>
    Public Sub MakeCTR6(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                 ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                 ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)
    End Sub
#End Region

#Region "Arm/Disarm Control [RDD4]"
    ''' <summary>
    ''' Sets the arm/disarm packet from the caller's values. data1 is a 1-based reader number sent
    ''' 0-based, data2 the range and data3 the command, each converted to a byte.
    ''' </summary>
    Public Sub MakeRDD4(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                 ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                 ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketArmDisarmControl.byteReaderIndex = CDbl(strData1) - 1
        myPacketArmDisarmControl.byteArmDisamRange = CByte(strData2)
        myPacketArmDisarmControl.byteArmDisarmCommand = CByte(strData3)
        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

#Region "Input Mode 0 [IPM0]"
    ''' <summary>
    ''' Sets input mode 0 from data1 (status type), data2 (1-based input number, sent 0-based) and
    ''' data3 (mode).
    ''' </summary>
    Public Sub MakeIPM0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                 ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                 ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketInputMode0.byteInputStatusType = CByte(strData1)
        myPacketInputMode0.byteInputIndex = CDbl(strData2) - 1
        myPacketInputMode0.byteInputMode = CByte(strData3)
        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)


    End Sub
#End Region

#Region "Input Mode 1 [IPM1]"

    ''' <summary>
    ''' Sets input mode 1 by slicing data1 at fixed positions: character 1 board, 2 board type, 3
    ''' board index, 4-5 status type, 6 port, 7-8 input number (1-based, sent 0-based), and 9 and 10
    ''' reserved bytes. data2 is the mode. Example: "1203101200" gives board 1, type 2, index 0,
    ''' status type 31, port 0, input 11 and reserved 0, 0. data1 needs at least ten digits, because
    ''' Mid returns an empty string past the end and CByte cannot convert it.
    ''' </summary>
    Public Sub MakeIPM1(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketInputMode1.byteInputBoard = CByte(Mid(strData1, 1, 1))
        myPacketInputMode1.byteInputBoardType = CByte(Mid(strData1, 2, 1))
        myPacketInputMode1.byteInputBoardIndex = CByte(Mid(strData1, 3, 1))
        myPacketInputMode1.byteInputStatusType = CByte(Mid(strData1, 4, 2))
        myPacketInputMode1.byteInputPort = CByte(Mid(strData1, 6, 1))
        myPacketInputMode1.byteInputNumber = CDbl(Mid(strData1, 7, 2)) - 1
        myPacketInputMode1.byteREV(0) = CByte(Mid(strData1, 9, 1))
        myPacketInputMode1.byteREV(1) = CByte(Mid(strData1, 10, 1))
        myPacketInputMode1.byteInputMode = CByte(strData2)

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

#Region "Output Mode 0 [OPM0]"

    ''' <summary>
    ''' Sets output mode 0: data1 is the 1-based output number, sent 0-based, and data2 is the mode.
    ''' </summary>
    Public Sub MakeOPM0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketOutputMode0.byteOutputIndex = CDbl(strData1) - 1
        myPacketOutputMode0.byteOutputMode = CByte(strData2)
        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)


    End Sub
#End Region

#Region "Output Mode 1 [OPM1]"

    ''' <summary>
    ''' Uses the same ten-character data1 layout as MakeIPM1, with characters 4-5 as the output type
    ''' and 7-8 as the 1-based output number.
    ''' </summary>
    Public Sub MakeOPM1(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketOutputMode1.byteOutputBoard = CByte(Mid(strData1, 1, 1))
        myPacketOutputMode1.byteOutputBoardType = CByte(Mid(strData1, 2, 1))
        myPacketOutputMode1.byteOutputBoardIndex = CByte(Mid(strData1, 3, 1))
        myPacketOutputMode1.byteOutputType = CByte(Mid(strData1, 4, 2))
        myPacketOutputMode1.byteOutputPort = CByte(Mid(strData1, 6, 1))
        myPacketOutputMode1.byteOutputNumber = CDbl(Mid(strData1, 7, 2)) - 1
        myPacketOutputMode1.byteREV(0) = CByte(Mid(strData1, 9, 1))
        myPacketOutputMode1.byteREV(1) = CByte(Mid(strData1, 10, 1))
        myPacketOutputMode1.byteOutputMode = CByte(strData2)
        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

#Region "Output Control 0 [OPC0]"

    ''' <summary>
    ''' Sets output control 0. data1 is the 1-based output number sent 0-based and data2 the mode.
    ''' The on time, off time and count come from data3 to data5 as unsigned 16-bit values, so each
    ''' must be from 0 to 65535.
    ''' </summary>
    Public Sub MakeOPC0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketOutputControl0.byteOutputIndex = CDbl(strData1) - 1
        myPacketOutputControl0.byteOutputMode = CByte(strData2)
        myPacketOutputControl0.ushortOutputOnTime = CUShort(strData3)
        myPacketOutputControl0.ushortOutputOffTime = CUShort(strData4)
        myPacketOutputControl0.ushortOutputCount = CUShort(strData5)

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

#Region "Output Control 1 [OPC1]"

    ''' <summary>
    ''' Combines the ten-character data1 layout of MakeOPM1 with the mode, on time, off time and
    ''' count handling of MakeOPC0.
    ''' </summary>
    Public Sub MakeOPC1(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        myPacketOutputControl1.byteOutputBoard = CByte(Mid(strData1, 1, 1))
        myPacketOutputControl1.byteOutputBoardType = CByte(Mid(strData1, 2, 1))
        myPacketOutputControl1.byteOutputBoardIndex = CByte(Mid(strData1, 3, 1))
        myPacketOutputControl1.byteOutputType = CByte(Mid(strData1, 4, 2))
        myPacketOutputControl1.byteOutputPort = CByte(Mid(strData1, 6, 1))
        myPacketOutputControl1.byteOutputNumber = CDbl(Mid(strData1, 7, 2)) - 1
        myPacketOutputControl1.byteREV(0) = CByte(Mid(strData1, 9, 1))
        myPacketOutputControl1.byteREV(1) = CByte(Mid(strData1, 10, 1))
        myPacketOutputControl1.byteOutputMode = CByte(strData2)
        myPacketOutputControl1.ushortOutputOnTime = CUShort(strData3)
        myPacketOutputControl1.ushortOutputOffTime = CUShort(strData4)
        myPacketOutputControl1.ushortOutputCount = CUShort(strData5)

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

#Region "Expansion Board Information Setting [EBI0]"

    ''' <summary>
    ''' Sets the expansion board packet from data1 (type), data2 (index), data4 (board ID) and data5
    ''' (baud rate, unsigned 32-bit). Both reserved fields are set to 0.
    ''' </summary>
    Public Sub MakeEBI0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, _
                                  ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                  ByVal strData4 As String, ByVal strData5 As String)
        Dim strReturnMessage As String

        With myPacketExpansionBoardSetting
            .byteBoardType = CByte(strData1)
            .byteBoardIndex = CByte(strData2)
            .byteRev = CByte("0")
            .byteBoardID = CByte(strData4)
            .uintegerBaudRate = CUInt(strData5)
            .ushortRev = 0
        End With

        strReturnMessage = ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, strReturnMessage, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region

    ''' <summary>
    ''' Records a command's outcome on its Comm_Send_Packet row. The reply is read as six-character
    ''' records whose first two characters must be "OK"; if any record differs the status is SE,
    ''' otherwise SC. The row is found by the global work and device IDs, the command and each
    ''' non-empty data value, so an empty data argument matches any stored value in that column.
    ''' </summary>
    Public Sub SaveReturnMessage(ByVal strDeviceIP As String, ByVal strCommand As String, _
                                             ByVal strReturnMessage As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, _
                                             ByVal strData4 As String, ByVal strData5 As String)
        Dim sqlCmd As String = ""
        Dim intPacketCount As Integer
        Dim iLoop As Integer
        Dim strPacketStatus As String

        ' The division gives a Double that is rounded on assignment. A 12-character reply gives 2
        ' records, checked at positions 1 and 7. An empty reply gives 0 records and leaves the
        ' status SC.
        intPacketCount = strReturnMessage.Length / 6

        strPacketStatus = "SC"
        For iLoop = 0 To intPacketCount - 1
            If Mid(strReturnMessage, 1 + iLoop * 6, 2) <> "OK" Then
                strPacketStatus = "SE"
            End If
        Next

        Try
            ' Only a single six-character reply is stored as the result. Longer or shorter replies
            ' leave PacketResult blank, and only the status shows the outcome.
            If Len(strReturnMessage) <> 6 Then
                strReturnMessage = ""
            End If
        Catch ex As Exception
            strReturnMessage = ""
        End Try

        sqlCmd = "UPDATE Comm_Send_Packet"
        sqlCmd += " SET PacketStatus = N'" & strPacketStatus & "',"
        sqlCmd += " PacketResult =  N'" & SqlText(strReturnMessage) & "'"
        ' The row is matched on the module globals gSystemWorkID and gDeviceID, not on
        ' strDeviceIP, which is used here only for logging.
        sqlCmd += " WHERE SystemWorkID = N'" & SqlText(gSystemWorkID) & "'"
        sqlCmd += " AND DeviceID = N'" & SqlText(gDeviceID) & "'"
        sqlCmd += " AND PacketCommand = N'" & SqlText(strCommand) & "'"
        If strData1 = "" Then
        Else
            sqlCmd += " AND PacketData1 = N'" & SqlText(strData1) & "'"
        End If
        If strData2 = "" Then
        Else
            sqlCmd += " AND PacketData2 = N'" & SqlText(strData2) & "'"
        End If

        If strData3 = "" Then
        Else
            sqlCmd += " AND PacketData3 = N'" & SqlText(strData3) & "'"
        End If

        If strData4 = "" Then
        Else
            sqlCmd += " AND PacketData4 = N'" & SqlText(strData4) & "'"
        End If
        If strData5 = "" Then
        Else
            sqlCmd += " AND PacketData5 = N'" & SqlText(strData5) & "'"
        End If

        ' On SE the full UPDATE text is logged against the device IP before it runs.
        If strPacketStatus = "SE" Then
            SaveCommLog(strDeviceIP, sqlCmd)
        End If

        cmdExcuteNonQuery(sqlCmd)

    End Sub

    ''' <summary>
    ''' Returns holiday 1, 2 or 3 of a timeschedule as text. A closed connection, a strHolidayNo
    ''' other than "1" to "3", or a query that returns Nothing all give "0".
    ''' </summary>
    Public Function getHolidayID(ByVal strTSID As String, ByVal strHolidayNo As String) As String
        Dim objValue As Object

        If gDatabaseConnection.State = ConnectionState.Closed Then
            getHolidayID = "0"
            Exit Function
        End If


        If strHolidayNo = "1" Then
            objValue = cmdExcuteScalar("SELECT HolidayID_1 FROM System_Timeschedule_Master WHERE TimescheduleID = N'" & SqlText(strTSID) & "'")
        ElseIf strHolidayNo = "2" Then
            objValue = cmdExcuteScalar("SELECT HolidayID_2 FROM System_Timeschedule_Master WHERE TimescheduleID = N'" & SqlText(strTSID) & "'")
        ElseIf strHolidayNo = "3" Then
            objValue = cmdExcuteScalar("SELECT HolidayID_3 FROM System_Timeschedule_Master WHERE TimescheduleID = N'" & SqlText(strTSID) & "'")
        End If
        If objValue = Nothing Then
            getHolidayID = "0"
        Else
            getHolidayID = objValue.ToString
        End If

    End Function

    ''' <summary>
    ''' Doubles each single quote so that the value stays inside the N'...' literal it is placed in.
    ''' For example, a'b becomes a''b.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Reads the string from its last character backwards and adds 2^(i-1) for each non-zero digit,
    ''' so any non-zero character counts as a 1. Example: "10000010" adds 2 and 128 for 130. The
    ''' result is a Double returned as Object.
    ''' </summary>
    Private Function BinToDec(ByVal Bin As String)
        ' PURPOSE:  Convert a binary value to a decimal value
        Dim iCount As Double
        Dim nCurVal As Integer
        Dim lenBin As Integer
        Dim i As Integer

        iCount = 0                          ' Initialize count
        lenBin = Len(Bin)
        nCurVal = 0
        For i = 1 To lenBin     ' Start at the low end of the number
            ' Obtain the current value to be operated on.
            nCurVal = Val(Mid(Bin, lenBin, 1))
            lenBin = lenBin - 1
            If nCurVal <> 0 Then    ' If value = 0, don't bother with calculations
                ' Accrue the total by calculating the powers of two
                iCount = iCount + 2 ^ (i - 1)
            End If
        Next i
        BinToDec = iCount
    End Function
    ''' <summary>
    ''' Builds the binary digits of num by prepending each remainder, so 6 gives "110". Zero gives
    ''' "0" because the loop body runs at least once.
    ''' </summary>
    Private Function DecToBin(ByVal num As Integer) As String
        Dim builder As New System.Text.StringBuilder()
        Do
            builder.Insert(0, num Mod 2)
            num = num \ 2
        Loop While num <> 0
        Return builder.ToString()
    End Function
End Module
