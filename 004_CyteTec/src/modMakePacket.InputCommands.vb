' Fills shared, module-level packet structures for two input-point commands from database rows,
' then passes the outcome to SaveReturnMessage. Each routine selects rows by device, input ID and
' input status type, and copies their columns into its structure. While copying, it turns 1-based
' IDs into 0-based indexes and scales stored times by ten by appending a "0" character. MakeITO0
' also reads two link tables: a local table for up to eight outputs and a global table for ten
' slots. The structures persist between calls, so any field a call does not write keeps its
' earlier value. Whether the input row exists decides if the parsed common header or "LE0000" is
' saved.
Partial Module modMakePacket
    '====================================================
    '輸入點狀態時間設定命令  MakeITO0()
    '====================================================
    ''' <summary>
    ''' Builds the ITO0 input status setting into myPacketInput4StatusSetting from the input,
    ''' local-link and global-link tables, then saves the return message. strData1 is the status
    ''' type and strData2 the input ID. strData3 to strData5 are only passed on to
    ''' SaveReturnMessage.
    ''' </summary>
    Sub MakeITO0(ByVal strDeviceIP As String, _
                 ByVal strDeviceID As String, _
                 ByVal strCommand As String, _
                 ByVal strData1 As String, _
                 ByVal strData2 As String, _
                 ByVal strData3 As String, _
                 ByVal strData4 As String, _
                 ByVal strData5 As String)

        '----------------------------------------------------
        'ITO0: 0000 0F00 0000 30303030 01
        Dim strSQL As String = ""
        ' One reader variable serves all three queries in turn; each reader is closed before the
        ' next query opens a new one.
        Dim objExcuteReader As System.Data.OleDb.OleDbDataReader
        Dim strParseCommon As String
        ' Used first to walk the ten global slots while resetting them, then as the next free
        ' global slot while rows are read.
        Dim i As Integer

        ' All three tables use the same three keys: device, input ID (strData2) and status type
        ' (strData1). Doubling single quotes keeps each value inside its N'...' literal.
        strSQL = "SELECT * FROM System_Device_Input"
        strSQL = strSQL + " WHERE DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        strSQL = strSQL + "      AND InputID=N'" & Replace(strData2, "'", "''") & "'"
        strSQL = strSQL + "      AND InputStatusType=N'" & Replace(strData1, "'", "''") & "'"
        objExcuteReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        ' Each matching row overwrites the same fields, so the last row wins. With no row, the
        ' fields keep whatever the previous call left in this shared structure, so it is not sent.
        Dim bFound As Boolean = objExcuteReader.HasRows
        While objExcuteReader.Read()
            With myPacketInput4StatusSetting
                .byteInputStatusType = Trim(objExcuteReader("InputStatusType").ToString())
                ' The stored InputID is 1-based and the packet index is 0-based, so a stored "3"
                ' becomes index 2.
                .byteInputIndex = Trim(objExcuteReader("InputID").ToString()) - 1
                .byteInputActType = Trim(objExcuteReader("InputOPType").ToString())
                .byteInputType = Trim(objExcuteReader("InputType").ToString())
                .byteInputMode = Trim(objExcuteReader("InputNONC").ToString())
                ' A stored 0 is kept as 0. Any other output number n becomes n - 1, so output 2 is
                ' written as 1.
                .byteDoorRelayNo = IIf(Trim(objExcuteReader("InputDoorContactOutput").ToString()) = "0", "0", (Trim(objExcuteReader("InputDoorContactOutput").ToString()) - 1))
                .byteDoorAlarmFlag = Trim(objExcuteReader("InputDoorOpenAlarmEnable").ToString())
                ' The reserve byte is always set to 1, whatever the row holds.
                .byteDoorAlarmRev = 1
                ' Appending "0" to the stored text multiplies it by ten before conversion, so a
                ' stored 3 becomes "30", which is 30.
                .ushortDoorAlarmTime = Trim(objExcuteReader("InputDoorOpenAlarmDelayTime").ToString() & "0")
                .byteDoorForcedAlarmFlag = Trim(objExcuteReader("InputDoorForcedOpenAlarmEnable").ToString())
                ' Set to the same fixed value of 1 as the door alarm reserve byte.
                .byteDoorForcedAlarmRev = 1
                .ushortDoorForcedAlarmTime = Trim(objExcuteReader("InputDoorForcedOpenAlarmDelayTime").ToString() & "0")
                ' The schedule value is copied as stored and also serves as the key for the three
                ' holiday lookups below.
                .byteTimescheduleIndex = Trim(objExcuteReader("InputTimeschedule").ToString())
                ' Three holiday slots come from the same schedule, asked for with slot keys "1",
                ' "2" and "3" in order.
                .byteHolidayIndex(0) = getHolidayID(Trim(objExcuteReader("InputTimeschedule").ToString()), "1")
                .byteHolidayIndex(1) = getHolidayID(Trim(objExcuteReader("InputTimeschedule").ToString()), "2")
                .byteHolidayIndex(2) = getHolidayID(Trim(objExcuteReader("InputTimeschedule").ToString()), "3")
            End With
        End While
        objExcuteReader.Close()
        '本機連結動作
        strSQL = "SELECT * FROM System_Device_Event_Input_Local_Link_Output_Time"
        strSQL = strSQL + " WHERE DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        strSQL = strSQL + " AND InputID=N'" & Replace(strData2, "'", "''") & "'"
        strSQL = strSQL + " AND InputStatusType=N'" & Replace(strData1, "'", "''") & "'"
        objExcuteReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        While objExcuteReader.Read()
            With myPacketInput4StatusSetting
                ' LocalOutputID values "1" to "8" map to array slots 0 to 7. A row with any other
                ' ID matches no branch and is ignored.
                If Trim(objExcuteReader("LocalOutputID").ToString()) = "1" Then
                    .byteOutputMode(0) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    ' A stored 65535 is written unchanged. Any other value is scaled by ten
                    ' through the appended "0", so 12 becomes 120 and 65535 does not become
                    ' 655350.
                    .ushortOutputOnTime(0) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(0) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    ' The operation count is copied without scaling.
                    .ushortOutputCount(0) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "2" Then
                    .byteOutputMode(1) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(1) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(1) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(1) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "3" Then
                    .byteOutputMode(2) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(2) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(2) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(2) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "4" Then
                    .byteOutputMode(3) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(3) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(3) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(3) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "5" Then
                    .byteOutputMode(4) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(4) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(4) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(4) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "6" Then
                    .byteOutputMode(5) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(5) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(5) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(5) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "7" Then
                    .byteOutputMode(6) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(6) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(6) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(6) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                ElseIf Trim(objExcuteReader("LocalOutputID").ToString()) = "8" Then
                    ' Unlike the global slots, the eight local slots are not reset first. An
                    ' output with no row keeps whatever an earlier call stored.
                    .byteOutputMode(7) = Trim(objExcuteReader("LocalOutputMode").ToString())
                    .ushortOutputOnTime(7) = IIf(CInt(objExcuteReader("LocalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputONTime").ToString()) & "0")
                    .ushortOutputOffTime(7) = IIf(CInt(objExcuteReader("LocalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("LocalOutputOFFTime").ToString()) & "0")
                    .ushortOutputCount(7) = Trim(objExcuteReader("LocalOutputOperationCount").ToString())
                End If
            End With
        End While
        ' Each local output is matched by its ID rather than by row order, so the order of the
        ' rows does not matter here.
        objExcuteReader.Close()

        'Reset 連結位置255:表示無連結Output
        For i = 0 To 9
            ' All ten global slots are cleared before the query. 255 in the connection and output
            ' numbers marks a slot as unused, and its mode, times and count are zeroed.
            With myPacketInput4StatusSetting
                .byteGlobalConNo(i) = 255
                .byteGlobalOutputNo(i) = 255
                .byteGlobalOutputMode(i) = "0"
                .ushortGlobalOutputOnTime(i) = "0"
                .ushortGlobalOutputOffTime(i) = "0"
                .ushortGlobalOutputCount(i) = "0"
            End With
        Next
        '全域連結動作
        strSQL = "SELECT * FROM System_Device_Event_Input_Global_Link_Output_Time"
        strSQL = strSQL + " WHERE DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        strSQL = strSQL + " AND InputID=N'" & Replace(strData2, "'", "''") & "'"
        strSQL = strSQL + " AND InputStatusType=N'" & Replace(strData1, "'", "''") & "'"
        objExcuteReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        ' Global rows fill slots from 0 upward in the order the reader returns them. Slots after
        ' the last row keep the reset values.
        i = 0
        While objExcuteReader.Read()
            With myPacketInput4StatusSetting
                ' Device and output IDs are stored 1-based. Device 3, output 2 is written as
                ' connection 2, output 1.
                .byteGlobalConNo(i) = Trim(objExcuteReader("GlobalDeviceID").ToString()) - 1
                .byteGlobalOutputNo(i) = Trim(objExcuteReader("GlobalOutputID").ToString()) - 1
                .byteGlobalOutputMode(i) = Trim(objExcuteReader("GlobalOutputMode").ToString())
                ' The same 65535 rule as the local outputs applies: the value passes unchanged,
                ' and other values are multiplied by ten.
                .ushortGlobalOutputOnTime(i) = IIf(CInt(objExcuteReader("GlobalOutputONTime")) = 65535, 65535, Trim(objExcuteReader("GlobalOutputONTime").ToString()) & "0")
                .ushortGlobalOutputOffTime(i) = IIf(CInt(objExcuteReader("GlobalOutputOFFTime")) = 65535, 65535, Trim(objExcuteReader("GlobalOutputOFFTime").ToString()) & "0")
                .ushortGlobalOutputCount(i) = Trim(objExcuteReader("GlobalOutputOperationCount").ToString())
            End With
            ' Moves to the next slot only after a row has been written, so the slots are packed
            ' with no gaps.
            i = i + 1
        End While
        ' The header choice that follows uses only bFound from the input table. Empty local or
        ' global link results still allow ParseCommon to run.
        objExcuteReader.Close()

        'Parse the Common Message Header
        strParseCommon = If(bFound, ParseCommon(strCommand), "LE0000")
        '---------------------------------------------------------------
        '儲存回傳訊息 
        SaveReturnMessage(strDeviceIP, strCommand, strParseCommon, strData1, strData2, strData3, strData4, strData5)

    End Sub


    '====================================================
    '輸入點設定命令  MakeIIO0()
    '====================================================
    ''' <summary>
    ''' Builds the IIO0 input setting into myPacketInputBoardSetting0. strData1 chooses the main or
    ''' expansion board, strData2 holds board type then board index, strData3 is the status type,
    ''' strData4 the port and strData5 the 1-based input ID.
    ''' </summary>
    Sub MakeIIO0(ByVal strDeviceIP As String, _
                 ByVal strDeviceID As String, _
                 ByVal strCommand As String, _
                 ByVal strData1 As String, _
                 ByVal strData2 As String, _
                 ByVal strData3 As String, _
                 ByVal strData4 As String, _
                 ByVal strData5 As String)

        '----------------------------------------------------------------
        'IIO0: 0000 0F00 0000 30303030 01
        Dim strSQL As String = ""
        ' Used for a single query, the main-board or expansion table chosen by strData1.
        Dim objExcuteReader As System.Data.OleDb.OleDbDataReader
        ' Holds either the ParseCommon result or "LE0000"; this is decided after the rows are
        ' read.
        Dim strParseCommon As String

        ' strData1 is compared as a number here. "0" selects the main input table and "1" selects
        ' the expansion table.
        If strData1 = 0 Then
            ' The main board filter ignores strData2 and strData4. Only device, input ID
            ' (strData5) and status type (strData3) are used.
            strSQL = "SELECT * FROM System_Device_Input"
            strSQL = strSQL + " WHERE DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
            strSQL = strSQL + "      AND InputID=N'" & Replace(strData5, "'", "''") & "'"
            strSQL = strSQL + "      AND InputStatusType=N'" & Replace(strData3, "'", "''") & "'"
        ElseIf strData1 = 1 Then
            ' For expansion boards, strData2 gives two more keys. For "23", the board type is "2"
            ' (first character) and the board index is "3" (last character).
            strSQL = "SELECT * FROM System_Device_Input_Exp"
            strSQL = strSQL + " WHERE DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
            strSQL = strSQL + "      AND ExpBoardType=N'" & Replace(Left(strData2, 1), "'", "''") & "'"
            strSQL = strSQL + "      AND ExpBoardIndex=N'" & Replace(Right(strData2, 1), "'", "''") & "'"
            strSQL = strSQL + "      AND InputID=N'" & Replace(strData5, "'", "''") & "'"
            strSQL = strSQL + "      AND InputStatusType=N'" & Replace(strData3, "'", "''") & "'"
        Else
            ' Any other board selector saves "LE0000" straight away and returns. No query is run
            ' and the packet is left untouched.
            SaveReturnMessage(strDeviceIP, strCommand, "LE0000", strData1, strData2, strData3, strData4, strData5)
            Return
        End If

        ' Unlike MakeITO0, no link tables are read here. This one query is the only source of row
        ' data.
        objExcuteReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)
        ' With no input row the shared packet still holds an earlier input, so it is not sent.
        Dim bFound As Boolean = objExcuteReader.HasRows
        While objExcuteReader.Read()
            With myPacketInputBoardSetting0
                ' Only "0" or "1" reach this point, so the board field is always one of those two
                ' values.
                .byteInputBoard = strData1
                ' An empty strData2 gives board type and index "0". Otherwise the same first and
                ' last characters used in the query are copied.
                .byteInputBoardType = IIf(strData2 = "", "0", Left(strData2, 1))
                .byteInputBoardIndex = IIf(strData2 = "", "0", Right(strData2, 1))
                ' Main board status types are copied as given. Expansion values "10" and "20" are
                ' renumbered to 0 and 1, and other values pass through.
                If strData1 = "0" Then
                    .byteInputStatusType = strData3
                Else
                    Select Case strData3
                        Case "10"
                            .byteInputStatusType = 0            'ExtA Disconnect
                        Case "20"
                            .byteInputStatusType = 1            'ExtB Disconnect
                        Case Else
                            .byteInputStatusType = strData3
                    End Select
                End If
                ' The port comes straight from the caller and is not checked against the row.
                .byteInputPort = strData4
                ' The input ID is 1-based, so strData5 "4" becomes index 3.
                .byteInputIndex = CInt(strData5) - 1
                ' Reserve and lock-out board bytes are written as fixed zeros on every row.
                .byteRev0(0) = "0"
                .byteRev0(1) = "0"
                .byteInputOPType = Trim(objExcuteReader("InputOPType").ToString())
                .byteInputType = Trim(objExcuteReader("InputType").ToString())
                .byteInputMode = Trim(objExcuteReader("InputNONC").ToString())
                .byteLockOutBoardType = "0"     '保留
                .byteLockOutBoardIndex = "0"     '保留
                ' Same mapping as the door relay in MakeITO0: 0 stays 0, and output n becomes n -
                ' 1.
                .byteLockOutNumber = IIf(Trim(objExcuteReader("InputDoorContactOutput").ToString()) = "0", "0", (Trim(objExcuteReader("InputDoorContactOutput").ToString()) - 1))
                .byteRev1(0) = "0"
                .byteRev1(1) = "0"
                .byteDoorAlarmFlag = Trim(objExcuteReader("InputDoorOpenAlarmEnable").ToString())
                .byteDoorAlarmRev = 1
                ' As in MakeITO0, the appended "0" scales the stored delay by ten, so 5 becomes
                ' 50.
                .ushortDoorAlarmTime = Trim(objExcuteReader("InputDoorOpenAlarmDelayTime").ToString() & "0")
                .byteDoorForcedAlarmFlag = Trim(objExcuteReader("InputDoorForcedOpenAlarmEnable").ToString())
                .byteDoorForcedAlarmRev = 1
                .ushortDoorForcedAlarmTime = Trim(objExcuteReader("InputDoorForcedOpenAlarmDelayTime").ToString() & "0")
                .byteTimescheduleIndex = Trim(objExcuteReader("InputTimeschedule").ToString())
                ' Holiday slots 0 to 2 are looked up with keys "1" to "3" from the row's schedule
                ' value.
                .byteHolidayIndex(0) = getHolidayID(Trim(objExcuteReader("InputTimeschedule").ToString()), "1")
                .byteHolidayIndex(1) = getHolidayID(Trim(objExcuteReader("InputTimeschedule").ToString()), "2")
                .byteHolidayIndex(2) = getHolidayID(Trim(objExcuteReader("InputTimeschedule").ToString()), "3")
            End With
        End While
        ' bFound was read before this loop. An input found in the selected table gives a
        ' ParseCommon header, and no match gives "LE0000".
        objExcuteReader.Close()

        'Parse the Common Message Header
        strParseCommon = If(bFound, ParseCommon(strCommand), "LE0000")
        '---------------------------------------------------------------
        '儲存回傳訊息 
        SaveReturnMessage(strDeviceIP, strCommand, strParseCommon, strData1, strData2, strData3, strData4, strData5)

    End Sub

End Module
