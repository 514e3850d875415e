' Builds one time-attendance result row per person per day across a date range from device punch
' logs, then shows the rows in a grid. StartDataGeneration deletes the range's old rows, reads
' person and schedule pairs, and for each day picks a weekday or holiday time-rule ID from the
' schedule and passes it to GenerateDayData. GenerateDayData loads the rule and the person's
' details, checks for a registered exception, finds the first and last qualifying punch inside a
' one-day window, classifies arrival, departure, overtime and total time, and saves through
' GeneratedDataSave. The steps share data through module-level structures (DGTimeRuleInfo,
' DGWeekTimeRuleInfo, DGWorkDayResultInfo) instead of parameters, so each loader must run before
' the code that reads its structure, and GetSetupTaReaderInfo must fill sDeviceInfoTA before logs
' are queried if device filtering is wanted. Dates travel between queries as yyyyMMdd text and
' times as HHmmss text so they compare correctly in text order.
Imports CyteTecon
Imports System.Xml
Imports System.Data.OleDb
Module modWorkDataGeneration
   '==========================================================================================
   '   Date Created   : June 10 / 2008
   '   Description    : This function to generate Time Attendance Result
   '   Table Name     : Time_WorkData
   '==========================================================================================
    Structure DGTimeRule
        ''' <summary>
        ''' Filled from TimeRuleID through CInt, so a rule ID that is not numeric text raises a
        ''' conversion error inside GetTimeRuleFromDB.
        ''' </summary>
        Dim ID As Integer
        Dim strTimeRuleName As String
        ''' <summary>
        ''' True when the TimeRuleType column text converts to True with CBool.
        ''' </summary>
        Dim chkFixedTime As Boolean
        ''' <summary>
        ''' Start and end of the accepted arrival window as time text; GenerateDayData puts the
        ''' working date in front of each and converts the result to Date, so the text must be
        ''' something CDate accepts.
        ''' </summary>
        Dim strWorkStartTimeS As String
        Dim strWorkStartTimeE As String
        ''' <summary>
        ''' Start and end of the accepted departure window, turned into Date values the same way and
        ''' used to decide between a normal, early or late leave.
        ''' </summary>
        Dim strWorkEndTimeS As String
        Dim strWorkEndTimeE As String
        Dim strBasicWorkTime As String
        ''' <summary>
        ''' Time-of-day text read as a duration: HoursToMins turns a value such as 08:00 into 480
        ''' minutes, the least first-to-last punch span for the day-work flag and the total time.
        ''' </summary>
        Dim strMinWorkTime As String
        ''' <summary>
        ''' Day boundary time: the punch search runs from this time on the working date to the same
        ''' time on the next date, so punches after midnight before the boundary stay with the
        ''' previous working date.
        ''' </summary>
        Dim strDayTime As String
        ''' <summary>
        ''' Overtime window; a last punch inside it earns overtime minutes counted from
        ''' strOverTimeS.
        ''' </summary>
        Dim strOverTimeS As String
        Dim strOverTimeE As String
        ''' <summary>
        ''' Least overtime, as a time-of-day duration, needed for the night-work flag.
        ''' </summary>
        Dim strMinOverTime As String
        Dim strExceptTime1S As String
        Dim strExceptTime1E As String
        Dim strExceptTime2S As String
        Dim strExceptTime2E As String
        Dim strExceptTime3S As String
        Dim strExceptTime3E As String
        Dim strExceptTime4S As String
        Dim strExceptTime4E As String
        Dim strExceptTime5S As String
        Dim strExceptTime5E As String
    End Structure
    ''' <summary>
    ''' Current time rule shared by GetTimeRuleFromDB, which overwrites it, and GenerateDayData,
    ''' which reads it straight after; only one rule is held at a time.
    ''' </summary>
    Public DGTimeRuleInfo As DGTimeRule

    Structure DGHoliday
        Dim ID As Integer
        Dim strHolidayGroupName As String
        Dim strHolidayName As String
        Dim strHolidayDate As String
    End Structure
    Public DGHolidayInfo As DGHoliday

    ''' <summary>
    ''' Weekly schedule: one time-rule ID per weekday, a holiday rule ID and the work-off calendar
    ''' ID, all kept as text exactly as read.
    ''' </summary>
    Structure DGWeekTimeRule
        Dim ID As Integer
        Dim strWeekTimeRuleName As String
        ''' <summary>
        ''' Rule IDs per weekday; StartDataGeneration hands the matching one to GenerateDayData,
        ''' which treats "-1" as no work that day and writes no row.
        ''' </summary>
        Dim strMonRuleID As String
        Dim strTueRuleID As String
        Dim strWedRuleID As String
        Dim strThrRuleID As String
        Dim strFriRuleID As String
        Dim strSatRuleID As String
        Dim strSunRuleID As String
        ''' <summary>
        ''' Used in place of the weekday rule when the date is listed in Time_WorkOffDay under
        ''' strWorkOffID.
        ''' </summary>
        Dim strHolRuleID As String
        Dim strWorkOffID As String
    End Structure
    ''' <summary>
    ''' Current schedule loaded by GetWorkWeekRuleFromDB; when no schedule row matches, it keeps
    ''' whatever the previous load left in it.
    ''' </summary>
    Public DGWeekTimeRuleInfo As DGWeekTimeRule

    Structure DGWorkExceptionList
        Dim strPersonID As String
        Dim strStartDate As String
        Dim strEndDate As String
        Dim strExceptionWorkID As String
    End Structure
    Public DGWorkExceptionListInfo As DGWorkExceptionList

    ''' <summary>
    ''' One Time_WorkDayResult row under construction. Time fields hold whole-minute counts as text,
    ''' the in and out fields hold date-time text, and the WorkResult flag fields hold "O" for set,
    ''' "X" for not met, or an empty string.
    ''' </summary>
    Structure DGWorkDayResult
        Dim strPersonID As String
        Dim strPersonName As String
        Dim strPersonCompanyName As String
        Dim strPersonDepartmentName As String
        Dim strPersonTitleName As String
        Dim strWorkingDate As String
        Dim strWorkInDateTime As String
        Dim strWorkOutDateTime As String
        Dim strWorkEarlyTime As String
        Dim strWorkLateTime As String
        Dim strWorkEarlyLeaveTime As String
        Dim strWorkLateLeaveTime As String
        Dim strWorkOverTime As String
        Dim strWorkExceptionTime As String
        Dim strWorkTotalTime As String
        Dim strWorkResult As String
        Dim strWorkResultEarlyIn As String
        Dim strWorkResultEarlyOut As String
        Dim strWorkResultNormalOut As String
        Dim strWorkResultLateOut As String
        Dim strWorkResultDayWorkOK As String
        Dim strWorkResultNightWorkOK As String
        Dim strWorkResultLate As String
    End Structure
    ''' <summary>
    ''' Single result buffer written by GenerateDayData, GetPersonData and GetWorkExceptionFromDB
    ''' and read by GeneratedDataSave; it is never replaced between persons or days, which is why
    ''' GenerateDayData blanks the per-day fields before any branch can save.
    ''' </summary>
    Public DGWorkDayResultInfo As DGWorkDayResult

    ''' <summary>
    ''' Up to 30 device-plus-reader IDs, indexes 0 to 29, loaded by GetSetupTaReaderInfo. An empty
    ''' entry 0 turns device filtering off in both log queries, and entries never set are Nothing,
    ''' which VB compares as equal to "".
    ''' </summary>
    Public sDeviceInfoTA(29) As String

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its N'...' literal, e.g. ab'c becomes
    ''' ab''c; no other character is changed.
    ''' </summary>
    Private Function EscapeSql(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Start and end are yyyyMMdd strings and both are inclusive. Work runs person by person, and
    ''' within each person day by day; each day's rule comes from the person's weekly schedule, or
    ''' from its holiday rule when the date is a work-off day.
    ''' </summary>
    Public Sub StartDataGeneration(ByVal strDateS As String, ByVal strDateE As String)
        Dim intIndexPerson As Integer
        Dim intIndexCount As Integer
        Dim strPersonList(,) As String
        Dim strDeleteQuery As String
        Dim objWaitDialog As DevExpress.Utils.WaitDialogForm
        Dim Size As System.Drawing.Size
        Dim dateCurrent As Date
        Dim dateEnd As Date
        Dim intWeekDay As Integer
        Dim dateCurrent1 As Date

        ' Clears the whole range for all persons before generating, so GeneratedDataSave normally
        ' takes its insert path; the text comparison works because WorkingDateString is always
        ' written as yyyyMMdd.
        strDeleteQuery = "DELETE FROM Time_WorkDayResult"
        strDeleteQuery += " WHERE"
        strDeleteQuery += " WorkingDateString >= N'" & EscapeSql(strDateS) & "'"
        strDeleteQuery += " AND WorkingDateString <= N'" & EscapeSql(strDateE) & "'"
        Call DatabaseHelper.cmdExcuteNonQuery(strDeleteQuery)

        ' Row 0 of the returned array holds person IDs and row 1 the matching schedule IDs, one
        ' column per person.
        strPersonList = GetPersonWorkList()

        ' GetPersonWorkList returns a 1-by-1 array when nothing is found, so Length = 1 is the
        ' empty signal; one real person gives a 2-by-1 array of Length 2 and is processed.
        If strPersonList Is Nothing Or strPersonList.Length = 1 Then
            MsgBox(msg0101, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If

        Dim strWaitMessageTitle As String = msg0904
        Dim strWaitMessageContent As String = msg0901

        ' A wide dialog leaves room for the caption with its progress counter.
        Size = New System.Drawing.Size(1200, 80)

        ' The dialog is disposed in the Finally block even when a day's generation throws, but the
        ' cursor is reset only on the normal path below.
        objWaitDialog = New DevExpress.Utils.WaitDialogForm(strWaitMessageTitle, strWaitMessageContent, Size)
        Try
            Cursor.Current = Cursors.WaitCursor
            ' GetLength(1) is the person count because persons run along the second dimension.
            For intIndexPerson = 0 To strPersonList.GetLength(1) - 1
                Dim strPersonID As String = ""
                Dim strWorkScheduleID As String = ""

                strPersonID = strPersonList(0, intIndexPerson)
                strWorkScheduleID = strPersonList(1, intIndexPerson)
                ' Reset to the start date for each person because the inner loop moves it forward.
                dateCurrent1 = ConvertStringToDate(strDateS)

                dateEnd = ConvertStringToDate(strDateE)

                ' DateDiff counts whole days, so the loop runs end minus start plus one times; a
                ' range from the 1st to the 3rd gives indexes 0 to 2, three days.
                For intIndexCount = 0 To DateDiff(DateInterval.Day, dateCurrent1, dateEnd)
                    ' Reloaded into the shared schedule structure for every day, although the
                    ' schedule ID stays the same for the whole inner loop.
                    Call GetWorkWeekRuleFromDB(strWorkScheduleID)
                    ' A date found in the schedule's work-off calendar gets the marker 8, which is
                    ' not a weekday number and routes the day to the holiday rule.
                    If GetWorkOffDayFromDB(DGWeekTimeRuleInfo.strWorkOffID, dateCurrent1) = True Then
                        intWeekDay = 8
                    Else
                        ' Weekday with its default first day returns 1 for Sunday through 7 for
                        ' Saturday, matching the Case labels below.
                        intWeekDay = Weekday(dateCurrent1)
                    End If

                    Select Case intWeekDay
                        Case 1
                            'Sunday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strSunRuleID, strPersonID, dateCurrent1)
                        Case 2
                            'Monday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strMonRuleID, strPersonID, dateCurrent1)
                        Case 3
                            'Tuesday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strTueRuleID, strPersonID, dateCurrent1)
                        Case 4
                            'Wednesday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strWedRuleID, strPersonID, dateCurrent1)
                        Case 5
                            'Thursday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strThrRuleID, strPersonID, dateCurrent1)
                        Case 6
                            'Friday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strFriRuleID, strPersonID, dateCurrent1)
                        Case 7
                            'Staturday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strSatRuleID, strPersonID, dateCurrent1)
                        Case 8
                            'Holiday Rule
                            Call GenerateDayData(DGWeekTimeRuleInfo.strHolRuleID, strPersonID, dateCurrent1)
                    End Select

                    dateCurrent1 = dateCurrent1.AddDays(1)
                Next intIndexCount
                ' Arithmetic binds tighter than &, so the last index is computed before joining;
                ' with three persons the caption reads (0/2), (1/2), (2/2).
                objWaitDialog.Caption = msg0904 & "(" & intIndexPerson & "/" & strPersonList.GetLength(1) - 1 & ")"
            Next intIndexPerson
        Finally
            If objWaitDialog IsNot Nothing Then objWaitDialog.Dispose()
        End Try

        ' Reloads the grid from the database using the form's date pickers, not the strings passed
        ' to this method.
        Call DataPreviewInGrid()
        Cursor.Current = Cursors.Default

        MsgBox(msg0102, MsgBoxStyle.Information, "VantagePoint")

    End Sub

    ''' <summary>
    ''' Fills BrabeLix's result grid with Time_WorkDayResult rows whose WorkingDateString lies
    ''' within the date pickers' range, sorted by date, company, department and name, then sets
    ''' captions by column position.
    ''' </summary>
    Public Sub DataPreviewInGrid()
        Dim dsTAResult As New DataSet
        Dim strQuery As String = ""
        Dim strDateS As String
        Dim strDateE As String
        Dim strDateSIn As String
        Dim strDateEIn As String

        With BrabeLix
            .grdTAResult.DataSource = Nothing
            ' The picker text goes through CDate and back to yyyyMMdd so it matches
            ' WorkingDateString; text CDate cannot parse throws here.
            strDateS = ConvertDateToString(CDate(.dtWorkDataDateS.Text))
            strDateE = ConvertDateToString(CDate(.dtWorkDataDateE.Text))

            strDateSIn = .dtWorkDataDateS.Text
            strDateEIn = .dtWorkDataDateE.Text


            ' The column order in this SELECT fixes the grid column indexes used for captions
            ' below; adding or moving a column shifts every caption after it.
            strQuery = "SELECT WorkingDate, PersonID ,WorkPersonName,WorkCompanyName,WorkDepartmentName,WorkTitleName,"
            strQuery += "WorkInDateTime,WorkOutDateTime,WorkResult,WorkLateTime,WorkEarlyLeaveTime,WorkEarlyTime,WorkLateLeaveTime,WorkOverTime,WorkExceptionTime,WorkTotalTime,"
            strQuery += "WorkResultLate,WorkResultEarlyOut,WorkResultEarlyIn,WorkResultNormalOut,WorkResultLateOut,WorkResultNightWorkOK,WorkResultDayWorkOK"
            strQuery += " FROM Time_WorkDayResult"
            strQuery += " WHERE"
            strQuery += " WorkingDateString >= N'" & strDateS & "'"
            strQuery += " AND WorkingDateString <= N'" & strDateE & "'"
            strQuery += " ORDER BY WorkingDate, WorkCompanyName, WorkDepartmentName, WorkPersonName"
            dsTAResult = DatabaseHelper.cmdGetDataSet(strQuery, "TAResult")

            ' BeginUpdate holds repainting until EndUpdate, so rebinding and renaming columns
            ' redraw once.
            .gvTAResult.BeginUpdate()

            .grdTAResult.DataSource = dsTAResult.Tables(0).DefaultView

            With BrabeLix.gvTAResult
                .OptionsBehavior.Editable = False
                .Columns(0).Caption = col0401
                .Columns(1).Caption = col0402
                .Columns(2).Caption = col0403
                .Columns(3).Caption = col0404
                .Columns(4).Caption = col0405
                .Columns(5).Caption = col0406
                .Columns(6).Caption = col0407
                .Columns(7).Caption = col0408
                .Columns(8).Caption = col0416
                .Columns(9).Caption = col0410
                .Columns(10).Caption = col0411
                .Columns(11).Caption = col0409
                .Columns(12).Caption = col0412
                .Columns(13).Caption = col0413
                .Columns(14).Caption = col0414
                .Columns(15).Caption = col0415
                .Columns(16).Caption = itm0402
                .Columns(17).Caption = col0418
                .Columns(18).Caption = col0417
                .Columns(19).Caption = col0419
                .Columns(20).Caption = col0420
                .Columns(21).Caption = col0422
                .Columns(22).Caption = col0421
                ' In the SELECT order index 19 is WorkResultNormalOut and index 14 is
                ' WorkExceptionTime; both stay in the data but are hidden from view.
                .Columns(19).Visible = False
                .Columns(14).Visible = False
                ' Sizes the columns after the captions are set, so the widths fit the new
                ' captions.
                .BestFitColumns()
            End With

            .gvTAResult.EndUpdate()

        End With

    End Sub

    ''' <summary>
    ''' Reads every person-to-schedule pair into a 2-by-N string array. COUNT(*) sizes the array
    ''' before the rows are read; a count of zero leads to the no-rows branch, and both empty cases
    ''' return a 1-by-1 array, which the caller tests through Length = 1.
    ''' </summary>
    Public Function GetPersonWorkList() As String(,)
        Dim readerReader As OleDbDataReader
        Dim intIndex As Integer
        Dim objRowCount As Object
        Dim strDeleteQuery As String
        Dim strPersonList(,) As String
        strDeleteQuery = "SELECT COUNT(*) FROM Time_PersonWorkSch"

        objRowCount = DatabaseHelper.cmdExcuteScalar(strDeleteQuery)

        If IsDBNull(objRowCount) Then
            ReDim strPersonList(0, 0)
            GetPersonWorkList = strPersonList
            Exit Function
        Else
            ' Upper bounds 1 and count minus 1 give two rows and one column per person; four
            ' persons give a 2-by-4 array.
            ReDim strPersonList(1, CInt(objRowCount.ToString) - 1)
            Dim strQuery As String = "SELECT * FROM Time_PersonWorkSch"
            readerReader = DatabaseHelper.cmdExcuteReader(strQuery)
            If readerReader.HasRows Then
                intIndex = 0
                While readerReader.Read
                    strPersonList(0, intIndex) = readerReader.Item("PersonID").ToString
                    strPersonList(1, intIndex) = readerReader.Item("TimeWorkSchID").ToString
                    intIndex = intIndex + 1
                End While
                readerReader.Close()
                GetPersonWorkList = strPersonList
                Exit Function
            Else
                ReDim strPersonList(0, 0)
                GetPersonWorkList = strPersonList
                Exit Function
            End If
        End If

    End Function

    ''' <summary>
    ''' Looks up one person's schedule ID as text; when the value is missing or null, the Integer 0
    ''' is assigned to the String result, so the caller receives "0".
    ''' </summary>
    Public Function GetPersonWorkScheduleIDFromDB(ByVal strPersonelID As String) As String
        Dim strQuery As String
        Dim objRuleID As Object
        strQuery = "SELECT TimeWorkSchID FROM Time_PersonWorkSch"
        strQuery += " WHERE PersonID = N'" & EscapeSql(strPersonelID) & "'"

        objRuleID = DatabaseHelper.cmdExcuteScalar(strQuery)
        If IsDBNull(objRuleID) Or objRuleID Is Nothing Then

            GetPersonWorkScheduleIDFromDB = 0
            Exit Function
        End If

        GetPersonWorkScheduleIDFromDB = objRuleID.ToString
    End Function

    ''' <summary>
    ''' Loads one Time_WorkSch row into DGWeekTimeRuleInfo. Each column goes through ToString, so a
    ''' null rule ID becomes an empty string; with no matching row the loop body never runs and the
    ''' structure keeps its previous contents, and with several rows the last one wins.
    ''' </summary>
    Public Sub GetWorkWeekRuleFromDB(ByVal strWorkScheduleID As String)
        Dim readerTimeRuleInfo As OleDbDataReader
        Dim strQuery As String

        strQuery = "SELECT * FROM Time_WorkSch"
        strQuery += " WHERE TimeWorkSchID = N'" & EscapeSql(strWorkScheduleID) & "'"

        readerTimeRuleInfo = DatabaseHelper.cmdExcuteReader(strQuery)

        If Not readerTimeRuleInfo Is Nothing Then
            While readerTimeRuleInfo.Read
                ' CInt throws here if the schedule ID column is not numeric text.
                DGWeekTimeRuleInfo.ID = CInt(readerTimeRuleInfo.Item("TimeWorkSchID").ToString)
                DGWeekTimeRuleInfo.strWeekTimeRuleName = readerTimeRuleInfo.Item("TimeWorkSchName").ToString
                DGWeekTimeRuleInfo.strMonRuleID = readerTimeRuleInfo.Item("TimeRuleIDofMon").ToString
                DGWeekTimeRuleInfo.strTueRuleID = readerTimeRuleInfo.Item("TimeRuleIDofTue").ToString
                DGWeekTimeRuleInfo.strWedRuleID = readerTimeRuleInfo.Item("TimeRuleIDofWed").ToString
                DGWeekTimeRuleInfo.strThrRuleID = readerTimeRuleInfo.Item("TimeRuleIDofThr").ToString
                DGWeekTimeRuleInfo.strFriRuleID = readerTimeRuleInfo.Item("TimeRuleIDofFri").ToString
                DGWeekTimeRuleInfo.strSatRuleID = readerTimeRuleInfo.Item("TimeRuleIDofSat").ToString
                DGWeekTimeRuleInfo.strSunRuleID = readerTimeRuleInfo.Item("TimeRuleIDofSun").ToString
                DGWeekTimeRuleInfo.strHolRuleID = readerTimeRuleInfo.Item("TimeRuleIDofHol").ToString
                DGWeekTimeRuleInfo.strWorkOffID = readerTimeRuleInfo.Item("TimeWorkOffID").ToString

            End While
            readerTimeRuleInfo.Close()
        End If

    End Sub

    ''' <summary>
    ''' Loads one Time_TimeRule row into DGTimeRuleInfo under the same rules as the schedule loader:
    ''' no match leaves the previous rule in place, and several matches leave the last one.
    ''' </summary>
    Public Sub GetTimeRuleFromDB(ByVal strTimeRuleID As String)
        Dim readerTimeRuleInfo As OleDbDataReader
        Dim strQuery As String

        strQuery = "SELECT * FROM Time_TimeRule"
        strQuery += " WHERE TimeRuleID = N'" & EscapeSql(strTimeRuleID) & "'"

        readerTimeRuleInfo = DatabaseHelper.cmdExcuteReader(strQuery)

        If Not readerTimeRuleInfo Is Nothing Then
            While readerTimeRuleInfo.Read
                DGTimeRuleInfo.ID = CInt(readerTimeRuleInfo.Item("TimeRuleID").ToString)
                DGTimeRuleInfo.strTimeRuleName = readerTimeRuleInfo.Item("TimeRuleName").ToString
                ' CBool on the column text accepts True or False words and numeric text, where any
                ' nonzero number is True; other text throws. IIf then passes the Boolean through
                ' unchanged.
                DGTimeRuleInfo.chkFixedTime = IIf(CBool(readerTimeRuleInfo.Item("TimeRuleType").ToString), True, False)
                DGTimeRuleInfo.strWorkStartTimeS = readerTimeRuleInfo.Item("TimeRuleInStartTime").ToString
                DGTimeRuleInfo.strWorkStartTimeE = readerTimeRuleInfo.Item("TimeRuleInEndTime").ToString
                DGTimeRuleInfo.strWorkEndTimeS = readerTimeRuleInfo.Item("TimeRuleOutStartTime").ToString
                DGTimeRuleInfo.strWorkEndTimeE = readerTimeRuleInfo.Item("TimeRuleOutEndTime").ToString
                DGTimeRuleInfo.strBasicWorkTime = readerTimeRuleInfo.Item("TimeRuleBasicWorkTime").ToString
                DGTimeRuleInfo.strMinWorkTime = readerTimeRuleInfo.Item("TimeRuleMinWorkTime").ToString
                DGTimeRuleInfo.strDayTime = readerTimeRuleInfo.Item("TimeRuleOneDayTime").ToString
                DGTimeRuleInfo.strOverTimeS = readerTimeRuleInfo.Item("TimeRuleOverStartTime").ToString
                DGTimeRuleInfo.strOverTimeE = readerTimeRuleInfo.Item("TimeRuleOverEndTime").ToString
                DGTimeRuleInfo.strMinOverTime = readerTimeRuleInfo.Item("TimeRuleOverMinTime").ToString
                DGTimeRuleInfo.strExceptTime1S = readerTimeRuleInfo.Item("TimeRuleWorkExceptionStartTime1").ToString
                DGTimeRuleInfo.strExceptTime1E = readerTimeRuleInfo.Item("TimeRuleWorkExceptionEndTime1").ToString
                DGTimeRuleInfo.strExceptTime2S = readerTimeRuleInfo.Item("TimeRuleWorkExceptionStartTime2").ToString
                DGTimeRuleInfo.strExceptTime2E = readerTimeRuleInfo.Item("TimeRuleWorkExceptionEndTime2").ToString
                DGTimeRuleInfo.strExceptTime3S = readerTimeRuleInfo.Item("TimeRuleWorkExceptionStartTime3").ToString
                DGTimeRuleInfo.strExceptTime3E = readerTimeRuleInfo.Item("TimeRuleWorkExceptionEndTime3").ToString
                DGTimeRuleInfo.strExceptTime4S = readerTimeRuleInfo.Item("TimeRuleWorkExceptionStartTime4").ToString
                DGTimeRuleInfo.strExceptTime4E = readerTimeRuleInfo.Item("TimeRuleWorkExceptionEndTime4").ToString
                DGTimeRuleInfo.strExceptTime5S = readerTimeRuleInfo.Item("TimeRuleWorkExceptionStartTime5").ToString
                DGTimeRuleInfo.strExceptTime5E = readerTimeRuleInfo.Item("TimeRuleWorkExceptionEndTime5").ToString

            End While
            readerTimeRuleInfo.Close()
        End If

    End Sub

    ''' <summary>
    ''' Reports whether the date is listed for the given work-off calendar: True when the scalar
    ''' query returns anything, False when it returns Nothing. Declared without As, so the result is
    ''' an Object holding a Boolean that the caller compares with True. The Date is turned into text
    ''' implicitly when handed to EscapeSql, so it only matches rows stored in that same text form.
    ''' </summary>
    Public Function GetWorkOffDayFromDB(ByVal strWorkOffID As String, ByVal sDate As Date)
        Dim objData As Object
        Dim strQuery As String

        strQuery = "SELECT * FROM Time_WorkOffDay"
        strQuery += " WHERE TimeWorkOffID = N'" & EscapeSql(strWorkOffID) & "'"
        strQuery += " AND TimeWorkOffDate = N'" & EscapeSql(sDate) & "'"

        objData = DatabaseHelper.cmdExcuteScalar(strQuery)
        ' Only Nothing counts as no row; a found row whose first column is null gives DBNull,
        ' which is not Nothing, so that date still counts as a work-off day.
        If objData Is Nothing Then
            GetWorkOffDayFromDB = False
            Exit Function
        Else
            GetWorkOffDayFromDB = True
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Handles a registered exception for a person on a date. When a Time_ExceptionWork row has
    ''' ExceptionStartDate equal to the given text, it fills the result buffer from that row with
    ''' the exception code name as the result and saves it here. Only the start date is compared, so
    ''' a multi-day exception applies to its first day alone. Returning True tells GenerateDayData
    ''' the day is already saved.
    ''' </summary>
    Public Function GetWorkExceptionFromDB(ByVal strPersonelID As String, ByVal strDate As String) As Boolean
        Dim readerWorkExceptionInfo As OleDbDataReader
        Dim strQuery As String

        strQuery = "SELECT * FROM Time_ExceptionWork"
        strQuery += " WHERE PersonID = N'" & EscapeSql(strPersonelID) & "'"
        strQuery += " AND ExceptionStartDate = N'" & EscapeSql(strDate) & "'"


        readerWorkExceptionInfo = DatabaseHelper.cmdExcuteReader(strQuery)

        If readerWorkExceptionInfo.HasRows Then
            While readerWorkExceptionInfo.Read
                ' The exception row must also carry name, company, department and title columns;
                ' they overwrite what GetPersonData just loaded.
                DGWorkDayResultInfo.strPersonID = readerWorkExceptionInfo.Item("PersonID").ToString
                DGWorkDayResultInfo.strPersonName = readerWorkExceptionInfo.Item("PersonLastName").ToString
                DGWorkDayResultInfo.strPersonCompanyName = readerWorkExceptionInfo.Item("CompanyName").ToString
                DGWorkDayResultInfo.strPersonDepartmentName = readerWorkExceptionInfo.Item("DepartmentName").ToString
                DGWorkDayResultInfo.strPersonTitleName = readerWorkExceptionInfo.Item("TitleName").ToString
                DGWorkDayResultInfo.strWorkingDate = strDate

                DGWorkDayResultInfo.strWorkInDateTime = ""
                DGWorkDayResultInfo.strWorkOutDateTime = ""
                DGWorkDayResultInfo.strWorkEarlyTime = ""
                DGWorkDayResultInfo.strWorkLateTime = ""
                DGWorkDayResultInfo.strWorkEarlyLeaveTime = ""
                DGWorkDayResultInfo.strWorkLateLeaveTime = ""
                DGWorkDayResultInfo.strWorkExceptionTime = ""
                DGWorkDayResultInfo.strWorkTotalTime = ""
                DGWorkDayResultInfo.strWorkResult = readerWorkExceptionInfo.Item("ExceptionCodeName").ToString
                ' An exception day counts as fulfilled for the day-work flag.
                DGWorkDayResultInfo.strWorkResultDayWorkOK = "O"

            End While
            readerWorkExceptionInfo.Close()
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Call GeneratedDataSave()
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            GetWorkExceptionFromDB = True

        Else
            ' Closed on this path too, and False lets GenerateDayData go on to punch processing.
            readerWorkExceptionInfo.Close()
            GetWorkExceptionFromDB = False
        End If

    End Function

    ''' <summary>
    ''' Finds the earliest valid punch for a person inside a window. Both bounds are yyyyMMddHHmmss
    ''' text; LogDate + LogTime joins the stored columns so Between compares text, which orders
    ''' correctly only for fixed-width, zero-padded values. Only rows with LogType and LogStatus "0"
    ''' count, optionally limited to the configured devices. Returns "date time" text, or a
    ''' far-future sentinel date as text when no punch is found.
    ''' </summary>
    Public Function GetFirstDateTimeFromDB(ByVal strPersonelID As String, ByVal strDateTimeS As String, ByVal strDateTimeE As String) As String
        Dim readerFirstTime As OleDbDataReader
        Dim strQuery As String
        Dim strDateTime As String = ""

        strQuery = "SELECT * FROM Log_Device_Normal"
        strQuery += " WHERE LogPersonID = N'" & EscapeSql(strPersonelID) & "'"
        ' Between includes both ends, so a punch exactly at the boundary time falls in this day's
        ' window and also in the next day's.
        strQuery += " AND LogDate + LogTime Between N'" & EscapeSql(strDateTimeS) & "'"
        strQuery += " AND N'" & EscapeSql(strDateTimeE) & "'"
        strQuery += " AND LogType = N'0'"
        strQuery += " AND LogStatus = N'0'"

        ' The device filter is built only when entry 0 is set; later empty entries are skipped,
        ' and when entry 0 is empty all later entries are ignored. The OR terms sit inside one
        ' parenthesis so the person, window, type and status conditions still apply to every
        ' device.
        If Not sDeviceInfoTA(0) = "" Then
            strQuery += " AND (LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(0)) & "'"
            If Not sDeviceInfoTA(1) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(1)) & "'"
            End If
            If Not sDeviceInfoTA(2) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(2)) & "'"
            End If
            If Not sDeviceInfoTA(3) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(3)) & "'"
            End If
            If Not sDeviceInfoTA(4) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(4)) & "'"
            End If
            If Not sDeviceInfoTA(5) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(5)) & "'"
            End If
            If Not sDeviceInfoTA(6) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(6)) & "'"
            End If
            If Not sDeviceInfoTA(7) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(7)) & "'"
            End If
            If Not sDeviceInfoTA(8) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(8)) & "'"
            End If
            If Not sDeviceInfoTA(9) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(9)) & "'"
            End If
            If Not sDeviceInfoTA(10) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(10)) & "'"
            End If
            If Not sDeviceInfoTA(11) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(11)) & "'"
            End If
            If Not sDeviceInfoTA(12) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(12)) & "'"
            End If
            If Not sDeviceInfoTA(13) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(13)) & "'"
            End If
            If Not sDeviceInfoTA(14) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(14)) & "'"
            End If
            If Not sDeviceInfoTA(15) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(15)) & "'"
            End If
            If Not sDeviceInfoTA(16) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(16)) & "'"
            End If
            If Not sDeviceInfoTA(17) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(17)) & "'"
            End If
            If Not sDeviceInfoTA(18) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(18)) & "'"
            End If
            If Not sDeviceInfoTA(19) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(19)) & "'"
            End If
            If Not sDeviceInfoTA(20) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(20)) & "'"
            End If
            If Not sDeviceInfoTA(21) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(21)) & "'"
            End If
            If Not sDeviceInfoTA(22) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(22)) & "'"
            End If
            If Not sDeviceInfoTA(23) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(23)) & "'"
            End If
            If Not sDeviceInfoTA(24) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(24)) & "'"
            End If
            If Not sDeviceInfoTA(25) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(25)) & "'"
            End If
            If Not sDeviceInfoTA(26) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(26)) & "'"
            End If
            If Not sDeviceInfoTA(27) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(27)) & "'"
            End If
            If Not sDeviceInfoTA(28) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(28)) & "'"
            End If
            If Not sDeviceInfoTA(29) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(29)) & "'"
            End If
        End If
        ' The closing parenthesis is added only when the group was opened, so the SQL stays
        ' balanced in both cases.
        If Not sDeviceInfoTA(0) = "" Then
            strQuery += ") ORDER BY LogDate, LogTime ASC"
        Else
            strQuery += " ORDER BY LogDate, LogTime ASC"
        End If

        readerFirstTime = DatabaseHelper.cmdExcuteReader(strQuery)

        ' Ascending order puts the earliest punch first, and the loop leaves after reading that
        ' one row.
        If readerFirstTime.HasRows Then
            While readerFirstTime.Read
                ' LogDate (yyyyMMdd) and LogTime (HHmmss) are parsed to Date and joined with a
                ' space; & turns them into text in the current culture, and GenerateDayData parses
                ' that text back with CDate.
                strDateTime = ConvertStringToDate(readerFirstTime.Item("LogDate").ToString) & " " & ConvertStringToTime(readerFirstTime.Item("LogTime").ToString)
                GetFirstDateTimeFromDB = strDateTime
                Exit While
            End While
            readerFirstTime.Close()
        Else
            readerFirstTime.Close()
            ' Sentinel for no punch: a far-future date converted to text; GenerateDayData compares
            ' against the same expression to recognise it.
            GetFirstDateTimeFromDB = CDate(Format("2500-01-01", "Short Date"))
        End If

    End Function

    ''' <summary>
    ''' Mirror of GetFirstDateTimeFromDB with descending order, so the first row read is the latest
    ''' punch in the window; filters and sentinel are the same. A person with a single punch gets
    ''' the same moment from both functions.
    ''' </summary>
    Public Function GetLastDateTimeFromDB(ByVal strPersonelID As String, ByVal strDateTimeS As String, ByVal strDateTimeE As String) As String
        Dim readerLastTime As OleDbDataReader
        Dim strQuery As String
        Dim strDateTime As String = ""

        strQuery = "SELECT * FROM Log_Device_Normal"
        strQuery += " WHERE LogPersonID = N'" & EscapeSql(strPersonelID) & "'"
        strQuery += " AND LogDate + LogTime Between N'" & EscapeSql(strDateTimeS) & "'"
        strQuery += " AND N'" & EscapeSql(strDateTimeE) & "'"
        strQuery += " AND LogType = N'0'"
        strQuery += " AND LogStatus = N'0'"

        If Not sDeviceInfoTA(0) = "" Then
            strQuery += " AND (LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(0)) & "'"
            If Not sDeviceInfoTA(1) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(1)) & "'"
            End If
            If Not sDeviceInfoTA(2) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(2)) & "'"
            End If
            If Not sDeviceInfoTA(3) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(3)) & "'"
            End If
            If Not sDeviceInfoTA(4) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(4)) & "'"
            End If
            If Not sDeviceInfoTA(5) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(5)) & "'"
            End If
            If Not sDeviceInfoTA(6) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(6)) & "'"
            End If
            If Not sDeviceInfoTA(7) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(7)) & "'"
            End If
            If Not sDeviceInfoTA(8) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(8)) & "'"
            End If
            If Not sDeviceInfoTA(9) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(9)) & "'"
            End If
            If Not sDeviceInfoTA(10) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(10)) & "'"
            End If
            If Not sDeviceInfoTA(11) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(11)) & "'"
            End If
            If Not sDeviceInfoTA(12) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(12)) & "'"
            End If
            If Not sDeviceInfoTA(13) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(13)) & "'"
            End If
            If Not sDeviceInfoTA(14) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(14)) & "'"
            End If
            If Not sDeviceInfoTA(15) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(15)) & "'"
            End If
            If Not sDeviceInfoTA(16) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(16)) & "'"
            End If
            If Not sDeviceInfoTA(17) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(17)) & "'"
            End If
            If Not sDeviceInfoTA(18) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(18)) & "'"
            End If
            If Not sDeviceInfoTA(19) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(19)) & "'"
            End If
            If Not sDeviceInfoTA(20) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(20)) & "'"
            End If
            If Not sDeviceInfoTA(21) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(21)) & "'"
            End If
            If Not sDeviceInfoTA(22) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(22)) & "'"
            End If
            If Not sDeviceInfoTA(23) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(23)) & "'"
            End If
            If Not sDeviceInfoTA(24) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(24)) & "'"
            End If
            If Not sDeviceInfoTA(25) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(25)) & "'"
            End If
            If Not sDeviceInfoTA(26) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(26)) & "'"
            End If
            If Not sDeviceInfoTA(27) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(27)) & "'"
            End If
            If Not sDeviceInfoTA(28) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(28)) & "'"
            End If
            If Not sDeviceInfoTA(29) = "" Then
                strQuery += " OR LogDeviceID + LogReaderID = N'" & EscapeSql(sDeviceInfoTA(29)) & "'"
            End If
        End If

        If Not sDeviceInfoTA(0) = "" Then
            ' Both columns descend, so the latest date and, within it, the latest time come first.
            strQuery += ") ORDER BY LogDate DESC, LogTime DESC"
        Else
            strQuery += " ORDER BY LogDate DESC, LogTime DESC"
        End If

        readerLastTime = DatabaseHelper.cmdExcuteReader(strQuery)

        If readerLastTime.HasRows Then
            While readerLastTime.Read
                strDateTime = ConvertStringToDate(readerLastTime.Item("LogDate").ToString) & " " & ConvertStringToTime(readerLastTime.Item("LogTime").ToString)
                GetLastDateTimeFromDB = strDateTime
                Exit While
            End While
            readerLastTime.Close()
        Else
            readerLastTime.Close()
            GetLastDateTimeFromDB = CDate(Format("2500-01-01", "Short Date"))
        End If

    End Function

    ''' <summary>
    ''' Copies the person's name, company, department and title into the result buffer from the
    ''' first matching row; with no row they are blanked so the previous person's details do not
    ''' carry over.
    ''' </summary>
    Public Sub GetPersonData(ByVal strPersonID As String)
        Dim readerPersonInfo As OleDbDataReader
        Dim strQuery As String

        strQuery = "SELECT * FROM Data_Person"
        strQuery += " WHERE PersonID = N'" & EscapeSql(strPersonID) & "'"

        readerPersonInfo = DatabaseHelper.cmdExcuteReader(strQuery)
        If readerPersonInfo.HasRows Then
            While readerPersonInfo.Read
                DGWorkDayResultInfo.strPersonName = readerPersonInfo.Item("PersonLastName").ToString
                DGWorkDayResultInfo.strPersonCompanyName = readerPersonInfo.Item("CompanyName").ToString
                DGWorkDayResultInfo.strPersonDepartmentName = readerPersonInfo.Item("DepartmentName").ToString
                DGWorkDayResultInfo.strPersonTitleName = readerPersonInfo.Item("TitleName").ToString
                Exit While
            End While
            readerPersonInfo.Close()
        Else
            DGWorkDayResultInfo.strPersonName = ""
            DGWorkDayResultInfo.strPersonCompanyName = ""
            DGWorkDayResultInfo.strPersonDepartmentName = ""
            DGWorkDayResultInfo.strPersonTitleName = ""
        End If

    End Sub

    ''' <summary>
    ''' Computes and saves one person's result for one day under the given time rule. The rule's
    ''' time texts become Date values on the working date; punches come from a window starting at
    ''' the rule's day boundary time and ending at that time on the next date. Arrival is checked
    ''' against the arrival window, departure against the departure window, the first-to-last span
    ''' against the minimum work time, and a departure inside the overtime window gives overtime
    ''' minutes. Each exit saves the buffer except the "-1" exit.
    ''' </summary>
    Public Sub GenerateDayData(ByVal strTimeRuleID As String, ByVal strPersonelID As String, ByVal sDate As Date)

        If strTimeRuleID = "-1" Then Exit Sub

        Call GetTimeRuleFromDB(strTimeRuleID)

        Dim dateWorkS As Date
        Dim dateWorkE As Date
        Dim dateWorkOutS As Date
        Dim dateWorkOutE As Date
        Dim dateMinWorkTime As Date
        Dim dateOverTimeS As Date
        Dim dateOverTimeE As Date
        Dim dateMinOverTime As Date
        Dim datetime1 As Date
        Dim datetime2 As Date
        Dim datetime3 As Date

        ' Joining a Date, a space and time text and assigning to a Date forces CDate parsing; an
        ' arrival window start of 08:00 becomes 08:00 on the working date.
        dateWorkS = sDate & " " & DGTimeRuleInfo.strWorkStartTimeS
        dateWorkE = sDate & " " & DGTimeRuleInfo.strWorkStartTimeE

        dateWorkOutS = sDate & " " & DGTimeRuleInfo.strWorkEndTimeS
        dateWorkOutE = sDate & " " & DGTimeRuleInfo.strWorkEndTimeE

        ' Time-only text becomes a Date holding that time of day; only its hour and minute matter,
        ' through HoursToMins.
        dateMinWorkTime = DGTimeRuleInfo.strMinWorkTime

        dateOverTimeS = sDate & " " & DGTimeRuleInfo.strOverTimeS
        dateOverTimeE = sDate & " " & DGTimeRuleInfo.strOverTimeE

        dateMinOverTime = DGTimeRuleInfo.strMinOverTime

        ' Holds the day boundary time; only its hours, minutes and seconds are used, through
        ' ConvertTimeToString.
        datetime3 = DGTimeRuleInfo.strDayTime

        DGWorkDayResultInfo.strPersonID = strPersonelID

        ' Runs before the exception check, which may replace these fields with values from its own
        ' row.
        Call GetPersonData(strPersonelID)

        ' A Date assigned to a String gives the current culture's short date text;
        ' GeneratedDataSave keys rows on this text and parses it back with CDate.
        DGWorkDayResultInfo.strWorkingDate = sDate

        'SET DEFAULT DATA
        DGWorkDayResultInfo.strWorkEarlyLeaveTime = ""
        ' These resets clear the previous day's values before any save; the exception path writes
        ' only some fields, so the rest must already be blank here. The day-work flag starts as
        ' "X".
        DGWorkDayResultInfo.strWorkEarlyTime = ""
        DGWorkDayResultInfo.strWorkOverTime = ""
        DGWorkDayResultInfo.strWorkExceptionTime = ""
        DGWorkDayResultInfo.strWorkLateLeaveTime = ""
        DGWorkDayResultInfo.strWorkLateTime = ""
        DGWorkDayResultInfo.strWorkTotalTime = ""
        DGWorkDayResultInfo.strWorkResultEarlyIn = ""
        DGWorkDayResultInfo.strWorkResultEarlyOut = ""
        DGWorkDayResultInfo.strWorkResultNormalOut = ""
        DGWorkDayResultInfo.strWorkResultLateOut = ""
        DGWorkDayResultInfo.strWorkResultDayWorkOK = "X"
        DGWorkDayResultInfo.strWorkResultNightWorkOK = ""
        DGWorkDayResultInfo.strWorkResultLate = ""

        'Kiem tra xem CN dang ky ngay NGHI nao se khong LUU DU LIEU vao CSDL
        'Hien tai la cho phep Dang ky nghi phep tren 1 ngay bat ky

        If GetWorkExceptionFromDB(strPersonelID, sDate) = True Then
            ' The exception path has already saved its row, so leaving here avoids a second save
            ' with punch data.
            Exit Sub
        End If

        'Get InOut Time
        DGWorkDayResultInfo.strWorkInDateTime = GetFirstDateTimeFromDB(strPersonelID, ConvertDateToString(sDate) & ConvertTimeToString(datetime3), ConvertDateToString(sDate.AddDays(1)) & ConvertTimeToString(datetime3))
        ' Both lookups use the same window; with a boundary of 05:00 it runs from yyyyMMdd050000
        ' on the working date to 050000 on the next date, so a 01:30 punch belongs to the earlier
        ' working date. Sharing one filter, the two lookups find punches together or both return
        ' the sentinel.
        DGWorkDayResultInfo.strWorkOutDateTime = GetLastDateTimeFromDB(strPersonelID, ConvertDateToString(sDate) & ConvertTimeToString(datetime3), ConvertDateToString(sDate.AddDays(1)) & ConvertTimeToString(datetime3))

        ' The returned texts are parsed back into Date values for the comparisons below.
        datetime1 = DGWorkDayResultInfo.strWorkInDateTime
        datetime2 = DGWorkDayResultInfo.strWorkOutDateTime

        ' Both values equal to the sentinel mean no punch in the window: the row is saved with
        ' result itm0403 and empty times.
        If datetime1 = CDate(Format("2500-01-01", "Short Date")) And datetime2 = CDate(Format("2500-01-01", "Short Date")) Then

            'Set Default Data
            DGWorkDayResultInfo.strWorkInDateTime = ""
            DGWorkDayResultInfo.strWorkOutDateTime = ""
            DGWorkDayResultInfo.strWorkResult = itm0403
            DGWorkDayResultInfo.strWorkEarlyLeaveTime = ""
            DGWorkDayResultInfo.strWorkEarlyTime = ""
            DGWorkDayResultInfo.strWorkOverTime = ""
            DGWorkDayResultInfo.strWorkExceptionTime = ""
            DGWorkDayResultInfo.strWorkLateLeaveTime = ""
            DGWorkDayResultInfo.strWorkLateTime = ""
            DGWorkDayResultInfo.strWorkTotalTime = ""

            Call GeneratedDataSave()
            Exit Sub
        End If

        ' Default result before the checks; a late arrival or an early leave replaces it below,
        ' and an early leave wins over a late arrival because it is checked later.
        DGWorkDayResultInfo.strWorkResult = itm0401

        'Get data information
        'Check InDateTime
        If dateWorkS <= datetime1 And dateWorkE >= datetime1 Then
            ' A first punch inside the arrival window, both ends included, records nothing extra.
            DGWorkDayResultInfo.strWorkResult = itm0401
        Else
            ' Before the window: minutes from punch to window start, e.g. a window opening at
            ' 08:00 and a first punch at 07:45 give 15; the result text stays as it is.
            If dateWorkS > datetime1 Then
                DGWorkDayResultInfo.strWorkEarlyTime = DateDiff(DateInterval.Minute, datetime1, dateWorkS)
                DGWorkDayResultInfo.strWorkResultEarlyIn = "O"
            Else
                ' After the window: minutes from window end to punch, e.g. a window closing at
                ' 09:00 and a first punch at 09:20 give 20.
                If dateWorkE < datetime1 Then
                    DGWorkDayResultInfo.strWorkLateTime = DateDiff(DateInterval.Minute, dateWorkE, datetime1)
                    DGWorkDayResultInfo.strWorkResult = itm0402
                    DGWorkDayResultInfo.strWorkResultLate = "O"
                End If
            End If
        End If

        'Check OutDateTime
        If dateWorkOutS <= datetime2 And dateWorkOutE >= datetime2 Then
            ' A last punch inside the departure window, both ends included, counts as a normal
            ' leave.
            DGWorkDayResultInfo.strWorkResultNormalOut = "O"
        Else
            ' Requiring the first and last punch to differ keeps a lone punch, which is both
            ' arrival and departure, from being reported as an early leave. A departure window
            ' opening at 17:00 and a last punch at 16:30 give 30 minutes.
            If dateWorkOutS > datetime2 And Not datetime1 = datetime2 Then
                DGWorkDayResultInfo.strWorkEarlyLeaveTime = DateDiff(DateInterval.Minute, datetime2, dateWorkOutS)
                DGWorkDayResultInfo.strWorkResult = itm0404
                DGWorkDayResultInfo.strWorkResultEarlyOut = "O"
            Else
                ' After the departure window: minutes from window end to last punch, e.g. a window
                ' closing at 18:00 and a last punch at 18:45 give 45.
                If dateWorkOutE < datetime2 Then
                    DGWorkDayResultInfo.strWorkLateLeaveTime = DateDiff(DateInterval.Minute, dateWorkOutE, datetime2)
                    DGWorkDayResultInfo.strWorkResultLateOut = "O"
                End If
            End If
        End If

        'Check Min Total Working Hours for Getting OK
        If DateDiff(DateInterval.Minute, datetime1, datetime2) >= HoursToMins(dateMinWorkTime) Then
            ' The first-to-last span is compared with the minimum; punches at 08:10 and 17:20 span
            ' 550 minutes, and a minimum of 08:00 is 480, so the flag becomes "O".
            DGWorkDayResultInfo.strWorkResultDayWorkOK = "O"
        Else
            DGWorkDayResultInfo.strWorkResultDayWorkOK = "X"
        End If

        'Check OverTime
        If dateOverTimeS <= datetime2 And dateOverTimeE >= datetime2 Then
            ' Overtime counts from the overtime window start; a window opening at 18:00 and a last
            ' punch at 19:30 give 90, and with a minimum of 01:00, which is 60, the night-work
            ' flag is set. A last punch outside the window leaves overtime empty.
            DGWorkDayResultInfo.strWorkOverTime = DateDiff(DateInterval.Minute, dateOverTimeS, datetime2)
            If DateDiff(DateInterval.Minute, dateOverTimeS, datetime2) >= HoursToMins(dateMinOverTime) Then
                DGWorkDayResultInfo.strWorkResultNightWorkOK = "O"
            Else
                DGWorkDayResultInfo.strWorkResultNightWorkOK = ""
            End If
        End If

        'Calculate Total Working Hours
        If DateDiff(DateInterval.Minute, datetime1, datetime2) >= HoursToMins(dateMinWorkTime) Then
            ' When the minimum is met the total is the whole first-to-last span in minutes with
            ' nothing deducted; otherwise the Integer 0 is stored as the text "0".
            DGWorkDayResultInfo.strWorkTotalTime = DateDiff(DateInterval.Minute, datetime1, datetime2)
        Else
            DGWorkDayResultInfo.strWorkTotalTime = 0
        End If

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Call GeneratedDataSave()
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    End Sub

    ''' <summary>
    ''' Writes DGWorkDayResultInfo as one Time_WorkDayResult row keyed on PersonID and the
    ''' WorkingDate text: a SELECT on that pair chooses between INSERT and UPDATE. Every value is
    ''' escaped and quoted as N'...', so minute counts and flags are stored from their text form,
    ''' and the reader is closed before the write is sent.
    ''' </summary>
    Public Sub GeneratedDataSave()

        Dim blnAdd As Boolean
        Dim strQuery As String
        Dim readerGeneratedData As OleDbDataReader
        Dim strErrorMsg As String = ""
        Dim strDateForSort As String
        strQuery = "SELECT PersonID, WorkingDate FROM Time_WorkDayResult"
        strQuery += " WHERE WorkingDate = N'" & EscapeSql(DGWorkDayResultInfo.strWorkingDate) & "'"
        strQuery += " AND PersonID = N'" & EscapeSql(DGWorkDayResultInfo.strPersonID) & "'"
        readerGeneratedData = DatabaseHelper.cmdExcuteReader(strQuery)
        ' No existing row for this person and date means a new row is inserted.
        If Not readerGeneratedData.HasRows Then
            blnAdd = True
        Else
            blnAdd = False
        End If
        readerGeneratedData.Close()

        ' WorkingDateString is derived from the same date as yyyyMMdd, the form the range delete
        ' and the grid query compare as text; a date with month 3 and day 7 ends in 0307.
        strDateForSort = ConvertDateToString(CDate(DGWorkDayResultInfo.strWorkingDate))

        If blnAdd Then
            'Insert new Generated data
            strQuery = "INSERT INTO Time_WorkDayResult(WorkingDate, PersonID, WorkPersonName, WorkCompanyName, WorkDepartmentName, WorkTitleName, WorkInDateTime, WorkOutDateTime, WorkEarlyTime,WorkLateTime, WorkEarlyLeaveTime, WorkLateLeaveTime, WorkOverTime,WorkExceptionTime, WorkTotalTime, WorkResult, WorkResultLate, WorkResultEarlyIn, WorkResultEarlyOut, WorkResultNormalOut, WorkResultLateOut, WorkResultDayWorkOK, WorkResultNightWorkOK,WorkingDateString,LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)VALUES ("
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkingDate) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strPersonID) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strPersonName) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strPersonCompanyName) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strPersonDepartmentName) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strPersonTitleName) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkInDateTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkOutDateTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkEarlyTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkLateTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkEarlyLeaveTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkLateLeaveTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkOverTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkExceptionTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkTotalTime) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResult) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultLate) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultEarlyIn) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultEarlyOut) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultNormalOut) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultLateOut) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultDayWorkOK) & "',"
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultNightWorkOK) & "',"
            strQuery += "N'" & strDateForSort & "',"
            ' The update timestamp uses a fixed sortable format that does not depend on the
            ' culture.
            strQuery += "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strQuery += "N'" & EscapeSql(Common.gLoginID) & "',"
            strQuery += "N'127.0.0.1')"

            Call DatabaseHelper.cmdExcuteNonQuery(strQuery)

        Else
            'Update generated data
            strQuery = "UPDATE Time_WorkDayResult"
            ' Every column is rewritten, including the two key columns with the same values they
            ' are matched on.
            strQuery += " SET PersonID = N'" & EscapeSql(DGWorkDayResultInfo.strPersonID) & "',"
            strQuery += " WorkingDate = N'" & EscapeSql(DGWorkDayResultInfo.strWorkingDate) & "',"
            strQuery += " WorkPersonName = N'" & EscapeSql(DGWorkDayResultInfo.strPersonName) & "',"
            strQuery += " WorkCompanyName = N'" & EscapeSql(DGWorkDayResultInfo.strPersonCompanyName) & "',"
            strQuery += " WorkDepartmentName = N'" & EscapeSql(DGWorkDayResultInfo.strPersonDepartmentName) & "',"
            strQuery += " WorkTitleName = N'" & EscapeSql(DGWorkDayResultInfo.strPersonTitleName) & "',"
            strQuery += " WorkInDateTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkInDateTime) & "',"
            strQuery += " WorkOutDateTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkOutDateTime) & "',"
            strQuery += " WorkEarlyTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkEarlyTime) & "',"
            strQuery += " WorkLateTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkLateTime) & "',"
            strQuery += " WorkEarlyLeaveTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkEarlyLeaveTime) & "',"
            strQuery += " WorkLateLeaveTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkLateLeaveTime) & "',"
            strQuery += " WorkOverTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkOverTime) & "',"
            strQuery += " WorkExceptionTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkExceptionTime) & "',"
            strQuery += " WorkTotalTime = N'" & EscapeSql(DGWorkDayResultInfo.strWorkTotalTime) & "',"
            strQuery += " WorkResult = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResult) & "',"
            strQuery += " WorkResultLate = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultLate) & "',"
            strQuery += " WorkResultEarlyIn = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultEarlyIn) & "',"
            strQuery += " WorkResultEarlyOut = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultEarlyOut) & "',"
            strQuery += " WorkResultNormalOut = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultNormalOut) & "',"
            strQuery += " WorkResultLateOut = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultLateOut) & "',"
            strQuery += " WorkResultDayWorkOK = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultDayWorkOK) & "',"
            strQuery += " WorkResultNightWorkOK = N'" & EscapeSql(DGWorkDayResultInfo.strWorkResultNightWorkOK) & "',"
            strQuery += " WorkingDateString = N'" & strDateForSort & "',"
            strQuery += " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strQuery += " LastUpdateLoginID  = N'" & EscapeSql(Common.gLoginID) & "',"
            strQuery += "LastUpdateIP = N'192.0.0.1'"
            ' The WHERE uses the same key pair as the existence check above, so it updates exactly
            ' the rows that check found.
            strQuery += " WHERE PersonID ="
            strQuery += "N'" & EscapeSql(DGWorkDayResultInfo.strPersonID) & "'"
            strQuery += " AND WorkingDate ="
            strQuery += " N'" & EscapeSql(DGWorkDayResultInfo.strWorkingDate) & "'"


            Call DatabaseHelper.cmdExcuteNonQuery(strQuery)

        End If

    End Sub

    ''' <summary>
    ''' Parses yyyyMMdd text: the first four characters, the two from position 5 and the last two
    ''' are joined with dashes before CDate. Text of another length is split at the wrong places.
    ''' </summary>
    Public Function ConvertStringToDate(ByVal strDate As String) As Date
        '-----------------------------------------------------------------------------------------------
        ' Convert string to date
        ' Param: strDate - string contains date
        ' Return: a valid date
        '-----------------------------------------------------------------------------------------------
        ConvertStringToDate = CDate(Left(strDate, 4) & "-" & Mid(strDate, 5, 2) & "-" & Right(strDate, 2))
    End Function

    ''' <summary>
    ''' Inverse of ConvertStringToDate: builds yyyyMMdd text with month and day zero-padded to two
    ''' digits, so month 3 and day 7 become 03 and 07.
    ''' </summary>
    Public Function ConvertDateToString(ByVal datDate As Date) As String
        '-----------------------------------------------------------------------------------------------
        ' Convert date to string
        ' Param: datDate - a date
        ' Return: a string contains date
        '-----------------------------------------------------------------------------------------------

        Dim strYear As String
        Dim strMonth As String
        Dim strDay As String

        'Xu ly phan nam
        strYear = datDate.Year

        'Xu ly phan thang
        strMonth = datDate.Month
        ' An Integer assigned to a String gives its digits, so a one-character month gets a
        ' leading zero.
        strMonth = IIf(strMonth.Length = 1, "0" & strMonth, strMonth)

        'Xu ly phan ngay
        strDay = datDate.Day
        ' Same padding for the day, keeping the result at eight characters so text comparisons
        ' order dates correctly.
        strDay = IIf(strDay.Length = 1, "0" & strDay, strDay)

        'Tra ve chuoi hoan chinh
        ConvertDateToString = strYear & strMonth & strDay

    End Function

    ''' <summary>
    ''' Reads only the time-of-day part of a Date as a duration: hours times 60 plus minutes, with
    ''' seconds and the date dropped; 08:30 gives 510.
    ''' </summary>
    Public Function HoursToMins(ByVal datDate As Date) As Long
        '-----------------------------------------------------------------------------------------------
        ' Convert date hour to minutes
        ' Param: datDate - a date hour present times
        ' Return: a value of minutes
        '-----------------------------------------------------------------------------------------------

        Dim lngMins As Long
        'Xy ly phan gio
        lngMins = datDate.Hour * 60 + datDate.Minute

        Return lngMins

    End Function

    ''' <summary>
    ''' Formats the time part as six-digit HHmmss text, e.g. 7:05:09 gives 070509, the form the log
    ''' window bounds append after the yyyyMMdd date.
    ''' </summary>
    Public Function ConvertTimeToString(ByVal tTime As Date) As String
        '-----------------------------------------------------------------------------------------------
        ' Convert Time to string
        ' Param: tTime - Time
        ' Return: strTime - a string contains time
        '-----------------------------------------------------------------------------------------------

        Dim strHour As String
        Dim strMinute As String

        'Xu ly phan gio
        strHour = tTime.Hour
        strHour = IIf(strHour.Length = 1, "0" & strHour, strHour)

        'Xu ly phan phut
        strMinute = tTime.Minute
        strMinute = IIf(strMinute.Length = 1, "0" & strMinute, strMinute)

        'Xu ly phan giay
        Dim strSecond As String
        strSecond = tTime.Second
        ' Seconds are padded like hours and minutes so the result is always six characters.
        strSecond = IIf(strSecond.Length = 1, "0" & strSecond, strSecond)

        'Tra ve chuoi hoan chinh
        ConvertTimeToString = strHour & strMinute & strSecond

    End Function

    ''' <summary>
    ''' Parses six-character HHmmss text by taking two characters each from the left, middle and
    ''' right and joining them with colons, so 073015 becomes 07:30:15.
    ''' </summary>
    Public Function ConvertStringToTime(ByVal strTime As String) As Date
        '-----------------------------------------------------------------------------------------------
        ' Convert string to Time
        ' Param: strTime - String contains time
        ' Return: datTime - a valid time
        '-----------------------------------------------------------------------------------------------
        ConvertStringToTime = CDate(Left(strTime, 2) & ":" & Mid(strTime, 3, 2) & ":" & Right(strTime, 2))
    End Function

    ''' <summary>
    ''' Sets both date pickers to today's short date, so the default range is a single day, then
    ''' applies the grid options.
    ''' </summary>
    Public Sub InitControl()
        With BrabeLix
            .dtWorkDataDateS.Text = Format(Now, "Short Date")
            .dtWorkDataDateE.Text = Format(Now, "Short Date")
        End With
        Call InitGridStyle()
    End Sub

    ''' <summary>
    ''' Makes the result grid read-only while allowing filtering, sorting, column moving, an
    ''' always-visible find panel and the group panel.
    ''' </summary>
    Public Sub InitGridStyle()
        With BrabeLix.gvTAResult
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .OptionsBehavior.Editable = False
            .OptionsCustomization.AllowFilter = True
            .OptionsCustomization.AllowSort = True
            .OptionsCustomization.AllowColumnMoving = True
            .OptionsFind.AlwaysVisible = True
            .OptionsView.ShowGroupPanel = True
        End With
    End Sub

    ''' <summary>
    ''' Loads the device filter list from TAReaderInfo.xml in the application folder. Only the table
    ''' named TAInfo is read; its columns TADeviceInfo1 to TADeviceInfo30 fill indexes 0 to 29,
    ''' trimmed, and with several rows the last one wins. Any error, such as a missing file or
    ''' column, is shown in a message box and leaves the array as filled so far.
    ''' </summary>
    Public Sub GetSetupTaReaderInfo()
        Dim strTAReaderInfoXMLFileName As String = ""
        Dim dtsXMLResultTA As New DataSet
        Dim dtbXMLResultTA1 As New DataTable
        Dim drwXMLResultTA As DataRow
        Dim intIndex As Integer = 0
        Try
            strTAReaderInfoXMLFileName = Application.StartupPath & "/TAReaderInfo.xml"
            dtsXMLResultTA = XmlHelper.ReadXMLFile(strTAReaderInfoXMLFileName)
            For Each dtbXMLResultTA1 In dtsXMLResultTA.Tables
                For Each drwXMLResultTA In dtbXMLResultTA1.Rows
                    Select Case dtbXMLResultTA1.TableName
                        Case "TAInfo"
                            sDeviceInfoTA(0) = drwXMLResultTA.Item("TADeviceInfo1").ToString.Trim
                            sDeviceInfoTA(1) = drwXMLResultTA.Item("TADeviceInfo2").ToString.Trim
                            sDeviceInfoTA(2) = drwXMLResultTA.Item("TADeviceInfo3").ToString.Trim
                            sDeviceInfoTA(3) = drwXMLResultTA.Item("TADeviceInfo4").ToString.Trim
                            sDeviceInfoTA(4) = drwXMLResultTA.Item("TADeviceInfo5").ToString.Trim
                            sDeviceInfoTA(5) = drwXMLResultTA.Item("TADeviceInfo6").ToString.Trim
                            sDeviceInfoTA(6) = drwXMLResultTA.Item("TADeviceInfo7").ToString.Trim
                            sDeviceInfoTA(7) = drwXMLResultTA.Item("TADeviceInfo8").ToString.Trim
                            sDeviceInfoTA(8) = drwXMLResultTA.Item("TADeviceInfo9").ToString.Trim
                            sDeviceInfoTA(9) = drwXMLResultTA.Item("TADeviceInfo10").ToString.Trim
                            sDeviceInfoTA(10) = drwXMLResultTA.Item("TADeviceInfo11").ToString.Trim
                            sDeviceInfoTA(11) = drwXMLResultTA.Item("TADeviceInfo12").ToString.Trim
                            sDeviceInfoTA(12) = drwXMLResultTA.Item("TADeviceInfo13").ToString.Trim
                            sDeviceInfoTA(13) = drwXMLResultTA.Item("TADeviceInfo14").ToString.Trim
                            sDeviceInfoTA(14) = drwXMLResultTA.Item("TADeviceInfo15").ToString.Trim
                            sDeviceInfoTA(15) = drwXMLResultTA.Item("TADeviceInfo16").ToString.Trim
                            sDeviceInfoTA(16) = drwXMLResultTA.Item("TADeviceInfo17").ToString.Trim
                            sDeviceInfoTA(17) = drwXMLResultTA.Item("TADeviceInfo18").ToString.Trim
                            sDeviceInfoTA(18) = drwXMLResultTA.Item("TADeviceInfo19").ToString.Trim
                            sDeviceInfoTA(19) = drwXMLResultTA.Item("TADeviceInfo20").ToString.Trim
                            sDeviceInfoTA(20) = drwXMLResultTA.Item("TADeviceInfo21").ToString.Trim
                            sDeviceInfoTA(21) = drwXMLResultTA.Item("TADeviceInfo22").ToString.Trim
                            sDeviceInfoTA(22) = drwXMLResultTA.Item("TADeviceInfo23").ToString.Trim
                            sDeviceInfoTA(23) = drwXMLResultTA.Item("TADeviceInfo24").ToString.Trim
                            sDeviceInfoTA(24) = drwXMLResultTA.Item("TADeviceInfo25").ToString.Trim
                            sDeviceInfoTA(25) = drwXMLResultTA.Item("TADeviceInfo26").ToString.Trim
                            sDeviceInfoTA(26) = drwXMLResultTA.Item("TADeviceInfo27").ToString.Trim
                            sDeviceInfoTA(27) = drwXMLResultTA.Item("TADeviceInfo28").ToString.Trim
                            sDeviceInfoTA(28) = drwXMLResultTA.Item("TADeviceInfo29").ToString.Trim
                            sDeviceInfoTA(29) = drwXMLResultTA.Item("TADeviceInfo30").ToString.Trim
                    End Select
                Next
            Next
        Catch exp As Exception
            MsgBox(exp.ToString, MsgBoxStyle.Exclamation, "VantagePoint")
        End Try
    End Sub

End Module
