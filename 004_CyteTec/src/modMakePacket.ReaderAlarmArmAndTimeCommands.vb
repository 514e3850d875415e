' Builds three device command payloads: the reader try-out alarm settings, the reader arm/disarm
' settings and the controller clock setting. Each Make routine fills a shared module-level packet
' structure (myPacketReaderAlarmSetting, myPacketArmDisarmSetting or myPacketTimeSetting). It then
' calls modParsePacket.ParseCommon with the command and passes the result to SaveReturnMessage.
' The structure must therefore be filled before ParseCommon runs.
Imports CyteTecon
Imports CyteTec.modPacketClass

Partial Module modMakePacket

    ''' <summary>
    ''' Reads alarm settings for one reader; strData1 carries the reader number and strDeviceID the
    ''' device.
    ''' </summary>
    Public Sub MakeRDD2(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strSQL As String = ""
        Dim dataRd As OleDb.OleDbDataReader
        Dim retString As String


        strSQL = ""
        strSQL = "SELECT            System_Device_Reader.SystemWorkID, System_Device_Reader.DeviceID, System_Device_Reader.ReaderID,"
        strSQL &= "         System_Device_Reader_Function.ReaderTryOutAlarmEnable, System_Device_Reader_Function.ReaderTryOutAlarmCount,"
        strSQL &= "         System_Device_Reader_Function.ReaderTryOutAlarmResetTime"
        strSQL &= " FROM System_Device_Reader INNER JOIN"
        ' The join matches all three key columns, so function rows belonging to another work ID or
        ' device are excluded.
        strSQL &= "         System_Device_Reader_Function ON System_Device_Reader.SystemWorkID = System_Device_Reader_Function.SystemWorkID AND"
        strSQL &= "         System_Device_Reader.DeviceID = System_Device_Reader_Function.DeviceID AND"
        strSQL &= "         System_Device_Reader.ReaderID = System_Device_Reader_Function.ReaderID"

        ' Single quotes are doubled so the values stay inside the N'...' literals.
        strSQL &= " WHERE System_Device_Reader.DeviceID =N'" & Replace(strDeviceID, "'", "''") & "'"
        strSQL &= "      AND System_Device_Reader.ReaderID = N'" & Replace(strData1, "'", "''") & "'"

        dataRd = DatabaseHelper.cmdExcuteReader(strSQL)
        Try
        ' If several rows match, the last one wins; if none match, the structure keeps whatever
        ' values it already held.
        While dataRd.Read
            With myPacketReaderAlarmSetting
                ' Stored reader numbers are one-based and the packet index is zero-based, e.g.
                ' ReaderID "3" gives index 2.
                .byteReaderIndex = Trim(dataRd("ReaderID").ToString()) - 1
                .byteAliveFlag = Trim(dataRd("ReaderTryOutAlarmEnable").ToString())
                .byteAlarmCount = Trim(dataRd("ReaderTryOutAlarmCount").ToString())
                ' Appending "0" multiplies the stored value by ten, e.g. "5" becomes 50; an empty
                ' value becomes "0", which gives 0.
                .ushortAlarmErrorTime = Trim(dataRd("ReaderTryOutAlarmResetTime").ToString() & "0")
            End With
        End While
        Finally
            ' Closing in Finally releases the reader even when a conversion above throws.
            dataRd.Close()
        End Try

        ' The message is built and saved even if no row was found.
        retString = modParsePacket.ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, retString, strData1, strData2, strData3, strData4, strData5)
    End Sub
    Public Sub MakeRDD3(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strSQL As String = ""
        Dim dataRd As OleDb.OleDbDataReader
        Dim retString As String
        Dim i As Integer

        strSQL = ""
        strSQL = "SELECT * FROM System_Device_Reader_Function"

        strSQL &= " WHERE DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        strSQL &= "      AND ReaderID = N'" & Replace(strData1, "'", "''") & "'"

        dataRd = DatabaseHelper.cmdExcuteReader(strSQL)
        Try
        While dataRd.Read
            With myPacketArmDisarmSetting
                .byteReaderIndex = Trim(dataRd("ReaderID").ToString()) - 1
                ' The arm status is always set to 1 here, whatever the database holds.
                .byteArmStatus = 1
                .byteArmLevel = Trim(dataRd("ReaderArmDisarmLevel").ToString())
                .ushortArmDelay = Trim(dataRd("ReaderArmDisarmDelayTime").ToString())
                ' All 200 entries are set to 1 rather than taken from the database.
                For i = 0 To 200 - 1
                    .byteGlobalControllerNoAndReaderNo(i) = 1
                Next
            End With
        End While
        Finally
            dataRd.Close()
        End Try

        retString = modParsePacket.ParseCommon(strCommand)
        SaveReturnMessage(strDeviceIP, strCommand, retString, strData1, strData2, strData3, strData4, strData5)
    End Sub
    Public Sub MakeCTR4(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim retString As String
        ' The literal "ServerTime" makes the command use the server's current clock instead of
        ' caller-supplied values.
        If strData1 = "ServerTime" Then
            strData1 = Format(Date.Now, "yyyyMMdd")
            strData2 = Format(Date.Now, "HHmmss")
            ' With Sunday as the first day, the value minus one gives 0 for Sunday through 6 for
            ' Saturday.
            strData3 = Weekday(Date.Now, FirstDayOfWeek.Sunday) - 1

            With myPacketTimeSetting
                ' The offsets assume yyyyMMdd: year at 0 for 4 characters, month at 4, day at 6.
                .byteDay = modParsePacket.StringMid(strData1, 6, 2)
                .byteMonth = modParsePacket.StringMid(strData1, 4, 2)
                .ushortYear = modParsePacket.StringMid(strData1, 0, 4)
                .byteWeekCode = strData3
                .byteSecond = modParsePacket.StringMid(strData2, 4, 2)
                .byteMinute = modParsePacket.StringMid(strData2, 2, 2)
                .byteHour = modParsePacket.StringMid(strData2, 0, 2)
            End With

            retString = modParsePacket.ParseCommon(strCommand)
            ' The marker "ServerTime" is saved rather than the resolved date and time.
            SaveReturnMessage(strDeviceIP, strCommand, retString, "ServerTime", "", "", "", "")
        Else
            ' The caller must supply strData1 as yyyyMMdd, strData2 as HHmmss and strData3 as a
            ' numeric week code.
            With myPacketTimeSetting
                .byteDay = modParsePacket.StringMid(strData1, 6, 2)
                .byteMonth = modParsePacket.StringMid(strData1, 4, 2)
                .ushortYear = modParsePacket.StringMid(strData1, 0, 4)
                .byteWeekCode = strData3
                .byteSecond = modParsePacket.StringMid(strData2, 4, 2)
                .byteMinute = modParsePacket.StringMid(strData2, 2, 2)
                .byteHour = modParsePacket.StringMid(strData2, 0, 2)
            End With

            retString = modParsePacket.ParseCommon(strCommand)
            SaveReturnMessage(strDeviceIP, strCommand, retString, strData1, strData2, strData3, strData4, strData5)
        End If
    End Sub

End Module
