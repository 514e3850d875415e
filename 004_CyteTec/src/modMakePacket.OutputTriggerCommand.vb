' Builds the shared myPacketRISOutputTriggerSetting structure for one device event from database
' rows, then parses the command and logs the outcome. It holds up to eight local output slots and
' ten global output slots, each with a mode, on time, off time and count. When strData1 is not
' "4", the slots come from the per-event local and global output time tables. When it is "4", they
' come from the output group set-up list, with rows flagged L for local and G for global. Every
' identifier is put into the SQL text through EscapeSqlLiteral.
Imports System.Data.OleDb

Partial Module modMakePacket
#Region "RIS"

    'RIS ==========================================================================
    Public Sub MakeIOD0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        ' Serves as the loop counter for the slot resets and as the next free global slot index
        ' while rows are read.
        Dim i As Integer

        Dim myPath As String = ""
        Dim myReturn As String
        ' Holds the global device ID looked up for each global row in the event type 4 path.
        Dim myData1 As String

        Dim rd As OleDbDataReader

        ' Event type "4" takes its outputs from an output group whose set-up ID is strData3. Any
        ' other type reads outputs tied to the exact EventType/EventID/EventNo combination.
        If strData1 <> "4" Then
            myPath = "SELECT *" & _
                        " FROM System_Device_Event_Local_Output_Time"
            ' Each value is escaped so that it stays inside its N'...' literal.
            myPath = myPath & " WHERE DeviceID = N'" & EscapeSqlLiteral(strDeviceID) & "'"
            myPath = myPath & "      AND EventType=N'" & EscapeSqlLiteral(strData1) & "'"
            myPath = myPath & "      AND EventID=N'" & EscapeSqlLiteral(strData2) & "'"
            myPath = myPath & "      AND EventNo=N'" & EscapeSqlLiteral(strData3) & "'"

            rd = CyteTecon.DatabaseHelper.cmdExcuteReader(myPath)

            ' Each row fills the one local slot picked by LocalOutputID "1" to "8", and any other
            ' ID matches no branch and is ignored. Local slots are not reset in this path, so a
            ' slot with no row keeps what the shared structure already held. The header fields are
            ' rewritten from every row, so the last row's values remain.
            Do While rd.Read
                With myPacketRISOutputTriggerSetting
                    .byteType = Trim(rd("EventType").ToString)
                    ' EventID is stored zero-based: "3" becomes 2.
                    .byteIndex = CDbl(Trim(rd("EventID").ToString)) - 1
                    .byteEventIndex = Trim(rd("EventNo").ToString)

                    If Trim(rd("LocalOutputID").ToString) = "1" Then
                        .byteOutputMode(0) = Trim(rd("LocalOutputMode").ToString)
                        ' 65535 passes through unchanged, while any other time gets a "0" appended
                        ' to its text, which multiplies it by ten: 25 becomes "250".
                        .ushortOutputOnTime(0) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(0) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        ' The operation count is copied without scaling.
                        .ushortOutputCount(0) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "2" Then
                        .byteOutputMode(1) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(1) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(1) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(1) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "3" Then
                        .byteOutputMode(2) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(2) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(2) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(2) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "4" Then
                        .byteOutputMode(3) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(3) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(3) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(3) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "5" Then
                        .byteOutputMode(4) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(4) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(4) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(4) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "6" Then
                        .byteOutputMode(5) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(5) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(5) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(5) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "7" Then
                        .byteOutputMode(6) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(6) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(6) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(6) = Trim(rd("LocalOutputOperationCount").ToString)
                    ElseIf Trim(rd("LocalOutputID").ToString) = "8" Then
                        .byteOutputMode(7) = Trim(rd("LocalOutputMode").ToString)
                        .ushortOutputOnTime(7) = IIf(CInt(rd("LocalOutputONTime")) = 65535, 65535, Trim(rd("LocalOutputONTime").ToString) & "0")
                        .ushortOutputOffTime(7) = IIf(CInt(rd("LocalOutputOFFTime")) = 65535, 65535, Trim(rd("LocalOutputOFFTime").ToString) & "0")
                        .ushortOutputCount(7) = Trim(rd("LocalOutputOperationCount").ToString)
                    End If
                End With
            Loop

            ' Closed before rd is reassigned to the next query.
            rd.Close()

            'RISDevice/Global Local Output
            For i = 0 To 10 - 1
                ' Reset all ten global slots to 255/255 with zero timing. Slots beyond the rows
                ' read then carry these values and not ones left from an earlier call.
                With myPacketRISOutputTriggerSetting
                    .byteGlobalConNo(i) = 255
                    .byteGlobalOutputNo(i) = 255

                    .byteGlobalOutputMode(i) = "0"
                    .ushortGlobalOutputOnTime(i) = "0"
                    .ushortGlobalOutputOffTime(i) = "0"
                    .ushortGlobalOutputCount(i) = "0"
                End With
            Next

            myPath = "SELECT *" & _
                        " FROM System_Device_Event_Global_Output_Time"
            myPath = myPath & " WHERE DeviceID = N'" & EscapeSqlLiteral(strDeviceID) & "'"
            myPath = myPath & " AND EventType=N'" & EscapeSqlLiteral(strData1) & "'"
            myPath = myPath & " AND EventID=N'" & EscapeSqlLiteral(strData2) & "'"
            myPath = myPath & " AND EventNo=N'" & EscapeSqlLiteral(strData3) & "'" 'event No 정보 추가
            ' The sort fixes which slot each global output lands in, filling from slot 0 upward.
            myPath = myPath & " ORDER BY GlobalDeviceID, GlobalOutputID"

            rd = CyteTecon.DatabaseHelper.cmdExcuteReader(myPath)

            ' Restart at slot 0 so the first global row fills the first slot.
            i = 0
            Do While rd.Read
                With myPacketRISOutputTriggerSetting
                    ' Device and output IDs are stored zero-based: GlobalDeviceID 2 becomes 1.
                    .byteGlobalConNo(i) = CDbl(Trim(rd("GlobalDeviceID").ToString)) - 1
                    .byteGlobalOutputNo(i) = CDbl(Trim(rd("GlobalOutputID").ToString)) - 1

                    .byteGlobalOutputMode(i) = Trim(rd("GlobalOutputMode").ToString)
                    .ushortGlobalOutputOnTime(i) = IIf(CInt(rd("GlobalOutputONTime")) = 65535, 65535, Trim(rd("GlobalOutputONTime").ToString) & "0")
                    .ushortGlobalOutputOffTime(i) = IIf(CInt(rd("GlobalOutputOFFTime")) = 65535, 65535, Trim(rd("GlobalOutputOFFTime").ToString) & "0")
                    .ushortGlobalOutputCount(i) = Trim(rd("GlobalOutputOperationCount").ToString)
                End With
                i = i + 1
            Loop

            rd.Close()
        Else
            ' Starts from a fully cleared structure, so group outputs not listed in the set-up
            ' rows go out with zero timing and 255 global numbers.
            With myPacketRISOutputTriggerSetting
                .byteType = "4"                    'EventType 1(), 2(), 3(), 4(On-Time), 5(Off-Time)
                .byteIndex = "0"                  'EventID
                ' strData3 must be numeric or CInt throws. A value of "5" gives 4.
                .byteEventIndex = CInt(strData3) - 1   'EventNo: ON Time / OFF Time, Group ID: 65535 - All

                'Local Output Mode
                For i = 0 To 8 - 1
                    .byteOutputMode(i) = "0"
                    .ushortOutputOnTime(i) = "0"
                    .ushortOutputOffTime(i) = "0"
                    .ushortOutputCount(i) = "0"
                Next i

                'Global Output
                For i = 0 To 10 - 1
                    .byteGlobalConNo(i) = 255
                    .byteGlobalOutputNo(i) = 255

                    .byteGlobalOutputMode(i) = "0"
                    .ushortGlobalOutputOnTime(i) = "0"
                    .ushortGlobalOutputOffTime(i) = "0"
                    .ushortGlobalOutputCount(i) = "0"
                Next i
            End With

            'Local Output
            myPath = "SELECT *" & _
                        " FROM System_Device_Output_Group_Set_Up_List"
            ' The group set-up ID is the same strData3 that set byteEventIndex above.
            myPath = myPath & " WHERE DeviceID = N'" & EscapeSqlLiteral(strDeviceID) & "' AND OutputGroupSetUpID = N'" & EscapeSqlLiteral(strData3) & "'"
            myPath = myPath & "                AND OutputGroupSetUpLocalGlobal = N'L'"
            myPath = myPath & " ORDER BY OutputID"

            rd = CyteTecon.DatabaseHelper.cmdExcuteReader(myPath)


            ' With no local rows, the header stays at type 4, index 0.
            If rd.HasRows Then
                Do While rd.Read
                    With myPacketRISOutputTriggerSetting
                        ' Each local row rewrites the header from the caller's strData1/strData2
                        ' in place of the defaults set above.
                        .byteType = CByte(strData1)
                        .byteIndex = CByte(strData2)
                        .byteEventIndex = CInt(strData3) - 1   'EventNo: ON Time / OFF Time, Group ID: 65535 - All

                        ' OutputID picks the slot directly: OutputID 3 fills slot 2. Sorting by
                        ' OutputID therefore does not change the local result.
                        .byteOutputMode(CInt(rd("OutputID").ToString) - 1) = Trim(rd("OutputMode").ToString)
                        .ushortOutputOnTime(CInt(rd("OutputID").ToString) - 1) = IIf(CInt(rd("OutputONTime")) = 65535, 65535, Trim(rd("OutputONTime").ToString) & "0")
                        .ushortOutputOffTime(CInt(rd("OutputID").ToString) - 1) = IIf(CInt(rd("OutputOFFTime")) = 65535, 65535, Trim(rd("OutputOFFTime").ToString) & "0")
                        .ushortOutputCount(CInt(rd("OutputID").ToString) - 1) = Trim(rd("OutputOperationCount").ToString)
                    End With
                Loop
            End If

            ' Closed before the global query reuses rd.
            rd.Close()

            'RISDevice/Global Local Output
            myPath = "SELECT *" & _
                        " FROM System_Device_Output_Group_Set_Up_List"
            myPath = myPath & " WHERE DeviceID = N'" & EscapeSqlLiteral(strDeviceID) & "' AND OutputGroupSetUpID = N'" & EscapeSqlLiteral(strData3) & "'"
            ' Same group, but only the rows flagged as global outputs.
            myPath = myPath & "                AND OutputGroupSetUpLocalGlobal = N'G'"
            myPath = myPath & " ORDER BY OutputID"

            rd = CyteTecon.DatabaseHelper.cmdExcuteReader(myPath)

            i = 0
            Do While rd.Read
                With myPacketRISOutputTriggerSetting
                    ' The row gives the output's device by DeviceID. Its DeviceGlobalID from
                    ' System_Device is what the packet needs.
                    myData1 = CyteTecon.CommonFunctions.getFieldValue("DeviceGlobalID", "System_Device", "DeviceID", rd("OutputDeviceID").ToString)
                    ' DeviceGlobalID 1 becomes connection number 0.
                    .byteGlobalConNo(i) = CInt(myData1) - 1
                    .byteGlobalOutputNo(i) = CDbl(Trim(rd("OutputID").ToString)) - 1

                    .byteGlobalOutputMode(i) = Trim(rd("OutputMode").ToString)
                    .ushortGlobalOutputOnTime(i) = IIf(CInt(rd("OutputONTime")) = 65535, 65535, Trim(rd("OutputONTime").ToString) & "0")
                    .ushortGlobalOutputOffTime(i) = IIf(CInt(rd("OutputOFFTime")) = 65535, 65535, Trim(rd("OutputOFFTime").ToString) & "0")
                    .ushortGlobalOutputCount(i) = Trim(rd("OutputOperationCount").ToString)
                End With
                ' Global rows fill slots in OutputID order, so a row's slot is its position in
                ' that order, not its ID.
                i = i + 1
            Loop

            rd.Close()
        End If

        '======================== Make Log Common Function ================================
        myReturn = modParsePacket.ParseCommon(strCommand)

        'Save Log
        SaveReturnMessage(strDeviceIP, strCommand, myReturn, strData1, strData2, strData3, strData4, strData5)
    End Sub

    ''' <summary>
    ''' Doubles every single quote so that a value can sit inside a quoted SQL literal: O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function EscapeSqlLiteral(ByVal value As String) As String
        ' Nothing is returned as is, so the concatenation in the caller treats it as empty text.
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
#End Region

End Module
