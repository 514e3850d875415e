Imports System.Data.OleDb
Imports CyteTecon.DatabaseHelper
Imports System.Drawing
Imports System.Linq
Imports System.IO.Ports
Partial Module modMakePacket
#Region "MakeTimeSchedule "

    ''' <summary>
    ''' Fills the time schedule packet for the schedule whose ID is in strData1, one weekday or
    ''' holiday block per detail row. It then parses the device reply for strCommand and records it
    ''' with the data arguments.
    ''' </summary>
    Public Sub MakeTSD0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strsql As String = ""
        Dim myDataReader As OleDbDataReader
        strsql = "SELECT System_Timeschedule_Master.TimescheduleID, System_Timeschedule_Master.HolidayID_1, System_Timeschedule_Master.HolidayID_2,"
        strsql = strsql & " System_Timeschedule_Master.HolidayID_3, System_Timeschedule_Detail.TimescheduleWeekID, System_Timeschedule_Detail.TimescheduleTime1S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime1E, System_Timeschedule_Detail.TimescheduleTime2S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime2E, System_Timeschedule_Detail.TimescheduleTime3S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime3E, System_Timeschedule_Detail.TimescheduleTime4S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime4E, System_Timeschedule_Detail.TimescheduleTime5S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime5E, System_Timeschedule_Detail.TimescheduleTime6S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime6E, System_Timeschedule_Detail.TimescheduleTime7S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime7E, System_Timeschedule_Detail.TimescheduleTime8S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime8E, System_Timeschedule_Detail.TimescheduleTime9S,"
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime9E, System_Timeschedule_Detail.TimescheduleTime10S,"
        ' The columns run from Time1S/Time1E through Time10S/Time10E, one start and end pair for
        ' each of the ten slots that the loops below fill in every block.
        strsql = strsql & " System_Timeschedule_Detail.TimescheduleTime10E"
        strsql = strsql & " FROM System_Timeschedule_Master INNER JOIN"
        strsql = strsql & " System_Timeschedule_Detail ON System_Timeschedule_Master.TimescheduleID = System_Timeschedule_Detail.TimescheduleID"


        ' Single quotes are doubled so the ID stays inside the N'' Unicode literal. Other
        ' characters pass through unchanged.
        strsql = strsql & " WHERE System_Timeschedule_Master.TimescheduleID =N'" & Replace(strData1, "'", "''") & "'"
        ' The inner join yields one row per detail record, so a schedule with no detail rows reads
        ' nothing.
        myDataReader = cmdExcuteReader(strsql)

        ' Each row overwrites one whole block of the shared packet setting. This method does not
        ' clear blocks whose WeekID has no row, so they keep whatever values they held before the
        ' call, and a caller that needs an empty block must reset it first.
        While myDataReader.Read()
            ' y walks the ten time slots of a block and x walks the eight entries of a slot. Both
            ' are reset by their For statements, so values left from an earlier row have no
            ' effect.
            Dim y As Integer
            Dim x As Integer
            ' All writes go to the module-level packet setting named here. Its contents are
            ' therefore state that outlives this call, and each row replaces them piece by piece.
            With myPacketTimescheduleInfoSetting
                ' Every row carries the same schedule ID because of the WHERE filter, so this is
                ' rewritten with the same value each pass.
                .byteTimescheduleIndex = Trim(myDataReader.Item("TimescheduleID").ToString)
                ' TimescheduleWeekID selects the target block: 1 to 7 go to Sunday through
                ' Saturday, and 8 to 10 go to Holiday1 to Holiday3. Any other value, or a
                ' duplicate, is skipped or overwrites silently, and the last duplicate row wins.
                If Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "1" Then
                    ' Row y of the block takes columns TimescheduleTime(y+1)S and (y+1)E, so y = 0
                    ' reads Time1S/Time1E and y = 9 reads Time10S/Time10E. All ten slots are
                    ' always written.
                    For y = 0 To 9
                        ' Worked trace: for y = 3 the slot reads TimescheduleTime4S into entries 2
                        ' and 3 and TimescheduleTime4E into entries 6 and 7, while entries (3,0),
                        ' (3,1), (3,4) and (3,5) get zero.
                        For x = 0 To 7
                            ' Each slot is eight entries. Entries 0, 1, 4 and 5 are always 0.
                            ' Entries 2 and 3 hold the start time, and entries 6 and 7 hold the
                            ' end time.
                            If x = 0 Then
                                ' 00 is the integer literal zero. The extra digit has no meaning,
                                ' and the same literal fills entries 1, 4 and 5.
                                .byteTimescheduleSunday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleSunday(y, x) = 00
                            ElseIf x = 2 Then
                                ' The piece at offset 2 goes before the piece at offset 0. Keep
                                ' this order, and the matching order at entries 6 and 7, identical
                                ' across all ten blocks.
                                .byteTimescheduleSunday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                ' Entry 3 reads the same start column as entry 2 but takes the
                                ' piece at offset 0, so the two entries split one stored value
                                ' into two two-character pieces. Swapping these two lines would
                                ' swap the pieces in the packet.
                                .byteTimescheduleSunday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleSunday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleSunday(y, x) = 00
                            ElseIf x = 6 Then
                                ' The end time uses the same offsets and order as the start time
                                ' at entries 2 and 3.
                                .byteTimescheduleSunday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                ' Entry 7 mirrors entry 3 for the end column, so a slot's start
                                ' and end pieces sit at the same relative positions, 2-3 and 6-7.
                                .byteTimescheduleSunday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "2" Then
                    ' Same slot layout and offsets as the Sunday block; a change to one block must
                    ' be made to all ten.
                    For y = 0 To 9
                        ' WeekID 2 fills Monday with the same trace as Sunday, so for y = 0 the
                        ' slot reads TimescheduleTime1S and TimescheduleTime1E.
                        For x = 0 To 7
                            If x = 0 Then
                                ' Every block is indexed as (slot, entry), so (y, x) addresses
                                ' entry x of slot y, and each block array must accept y up to 9
                                ' and x up to 7.
                                .byteTimescheduleMonday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleMonday(y, x) = 00
                            ElseIf x = 2 Then
                                ' The column name is built at run time from y + 1, so y = 9 yields
                                ' TimescheduleTime10S. A misspelled or missing column therefore
                                ' surfaces as an exception from the reader's Item lookup, not at
                                ' compile time.
                                .byteTimescheduleMonday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleMonday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleMonday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleMonday(y, x) = 00
                            ElseIf x = 6 Then
                                ' The end column for slot y is TimescheduleTime(y+1)E, so the end
                                ' of slot 9 comes from TimescheduleTime10E.
                                .byteTimescheduleMonday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleMonday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "3" Then
                    ' WeekID is compared as trimmed text, so a stored value with surrounding
                    ' spaces still matches. A form such as "03" matches no branch, and that row
                    ' changes nothing.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleTuesday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleTuesday(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleTuesday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleTuesday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleTuesday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleTuesday(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleTuesday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleTuesday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "4" Then
                    ' Each WeekID writes exactly one block, so the order of detail rows only
                    ' matters when two rows share a WeekID.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleWedensday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleWedensday(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleWedensday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleWedensday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleWedensday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleWedensday(y, x) = 00
                            ElseIf x = 6 Then
                                ' A NULL time column becomes an empty string through ToString and
                                ' Trim before it reaches StringMid.
                                .byteTimescheduleWedensday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleWedensday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "5" Then
                    ' A NULL WeekID becomes an empty string through ToString, so it matches no
                    ' branch and the row is skipped.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleThursday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleThursday(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleThursday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleThursday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleThursday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleThursday(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleThursday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleThursday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "6" Then
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleFriday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleFriday(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleFriday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                ' Each pass rewrites all eight entries of all ten slots, so no
                                ' value from an earlier WeekID 6 row survives when a later row
                                ' with the same WeekID arrives.
                                .byteTimescheduleFriday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleFriday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleFriday(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleFriday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleFriday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "7" Then
                    ' WeekID 7 is the last weekday. The values 8 to 10 in the branches below fill
                    ' the three holiday blocks with the same layout.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleSaturday(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleSaturday(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleSaturday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleSaturday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleSaturday(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleSaturday(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleSaturday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleSaturday(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "8" Then
                    ' Holiday1 takes its times from the detail row whose WeekID is 8, using the
                    ' same numbered time columns as the weekday blocks.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleHoliday1(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleHoliday1(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleHoliday1(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleHoliday1(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleHoliday1(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleHoliday1(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleHoliday1(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleHoliday1(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "9" Then
                    ' WeekID 9 fills Holiday2. A schedule with no row for it leaves that block as
                    ' it was before the call.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleHoliday2(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleHoliday2(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleHoliday2(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleHoliday2(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleHoliday2(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleHoliday2(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleHoliday2(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleHoliday2(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                ElseIf Trim(myDataReader.Item("TimescheduleWeekID").ToString) = "10" Then
                    ' "10" needs its own branch because the tests are whole-string equality, so
                    ' the earlier "1" test does not catch it. A WeekID outside 1 to 10 falls past
                    ' every branch and leaves the packet unchanged, apart from the schedule index
                    ' set above.
                    For y = 0 To 9
                        For x = 0 To 7
                            If x = 0 Then
                                .byteTimescheduleHoliday3(y, x) = 00
                            ElseIf x = 1 Then
                                .byteTimescheduleHoliday3(y, x) = 00
                            ElseIf x = 2 Then
                                .byteTimescheduleHoliday3(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 2, 2)
                            ElseIf x = 3 Then
                                .byteTimescheduleHoliday3(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "S").ToString), 0, 2)
                            ElseIf x = 4 Then
                                .byteTimescheduleHoliday3(y, x) = 00
                            ElseIf x = 5 Then
                                .byteTimescheduleHoliday3(y, x) = 00
                            ElseIf x = 6 Then
                                .byteTimescheduleHoliday3(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 2, 2)
                            ElseIf x = 7 Then
                                .byteTimescheduleHoliday3(y, x) = modParsePacket.StringMid(Trim(myDataReader.Item("TimescheduleTime" & y + 1 & "E").ToString), 0, 2)
                            End If
                        Next x
                    Next y
                End If

            End With
        End While
        ' The reader is closed once every row has been copied into the packet setting. Nothing
        ' after this reads it, and it is released before ParseCommon and SaveReturnMessage run.
        myDataReader.Close()
        Dim strSuccess As String
        ' The reply is parsed and saved even when the query returned no rows, so a recorded
        ' success does not mean any schedule data was loaded.
        strSuccess = ParseCommon(strCommand)
        ''save message
        SaveReturnMessage(strDeviceIP, strCommand, strSuccess, strData1, strData2, strData3, strData4, strData5)
    End Sub
#End Region
#Region "MakeHoliday"
    ''' <summary>
    ''' Fills the holiday packet for the holiday group whose ID is in strData1. Up to 200 dates are
    ''' stored as day and month entries, and the rest are padded with 255. It then parses and
    ''' records the device reply.
    ''' </summary>
    Public Sub MakeHOL0(ByVal strDeviceIP As String, ByVal strDeviceID As String, ByVal strCommand As String, ByVal strData1 As String, ByVal strData2 As String, ByVal strData3 As String, ByVal strData4 As String, ByVal strData5 As String)
        Dim strsql As String = ""
        ' The reader is read forward once over the filtered query, and the padding loop after it
        ' needs no database access.
        Dim myDataReader As OleDbDataReader
        ' index is the next day and month entry to write. After the read loop it equals the number
        ' of dates found, which is also the first entry the padding loop fills.
        Dim index As Integer
        ' There is no ORDER BY, so the date entries follow whatever order the reader returns.
        strsql = "SELECT HolidayID, HolidayDate FROM System_Holiday_Detail"
        ' Quotes are doubled for the same reason as in the schedule query.
        strsql = strsql & " WHERE HolidayID =N'" & Replace(strData1, "'", "''") & "'"
        ' Each returned row contributes one date, stored at the position given by index.
        myDataReader = cmdExcuteReader(strsql)
        ' Starting at zero puts the first date in entry 0, so entries 0 through n-1 hold the n
        ' dates read.
        index = 0
        ' Example: three rows fill entries 0, 1 and 2 in reader order, leaving index at 3.
        While myDataReader.Read()
            With myPacketHolidaySetting
                ' The index comes from the argument, not the row, so it is only set when at least
                ' one date exists.
                .byteHolidayIndex = strData1
                ' Mid is 1-based. Characters 3-4 of the trimmed date give the day and characters
                ' 1-2 give the month, so "1225" yields day "25" and month "12".
                .byteHolidayDay(index) = Mid(Trim(myDataReader.Item("HolidayDate").ToString), 3, 2)
                ' Only characters 1 to 4 of the trimmed date are read, so anything after them is
                ' ignored. A value shorter than four characters yields a short or empty day piece,
                ' because Mid returns only what remains.
                .byteHolidayMonth(index) = Mid(Trim(myDataReader.Item("HolidayDate").ToString), 1, 2)
            End With
            ' Incrementing after both writes keeps the day and month of one date at the same
            ' index.
            index += 1
        End While
        ' The reader is closed before padding, which uses only index and the packet setting.
        myDataReader.Close()
        ' Entries from the first unfilled index through 199 are padded, giving 200 entries in all.
        ' With no rows, all 200 entries become 255.
        If index <= 199 Then
            ' Worked trace: with 3 dates, index starts at 3 and the loop pads entries 3 through
            ' 199, 197 entries in all, stopping when index reaches 200. With 200 dates index is
            ' already 200, and nothing is padded.
            While index <= 199
                With myPacketHolidaySetting
                    ' 255 fills both day and month of every entry with no date from the database.
                    .byteHolidayDay(index) = 255
                    .byteHolidayMonth(index) = 255
                End With
                ' Whenever this loop runs, it leaves index at 200.
                index += 1
            End While
        End If
        Dim strSuccess As String
        ' The reply is parsed after the packet is filled and padded, even when the group had no
        ' dates and every entry is 255.
        strSuccess = ParseCommon(strCommand)
        ''save message
        SaveReturnMessage(strDeviceIP, strCommand, strSuccess, strData1, strData2, strData3, strData4, strData5)

    End Sub
#End Region
End Module
