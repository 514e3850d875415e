' Loads, validates, inserts, updates and deletes work-time rules in the Time_TimeRule table, and
' moves them between that table and the controls of the BrabeLix form. Each rule travels as a
' TimeRule structure whose string fields hold times as text. NewData and SaveData write each field
' to one column in a fixed order, and ShowDataInControl reads the columns back into the controls.
' Three module-level variables track which row the form shows and whether it is unsaved;
' ShowDataInControl or NewData sets them, and SaveData relies on gTimeRuleGlobalID to find the row
' it rewrites.
Imports System.Data.OleDb
Imports CyteTecon
Module modWorkTimeRule

    ''' <summary>
    ''' True while the form holds a rule that has no row yet. NewData and SaveData set it False,
    ''' DeleteData sets it True, and ShowDataInControl sets it True only when its lookup matched no
    ''' row.
    ''' </summary>
    Public bTimeRuleNew As Boolean
    ''' <summary>
    ''' TimeRuleID of the row the form currently shows. SaveData uses this value, not the
    ''' structure's ID, in its WHERE clause, so ShowDataInControl or NewData must set it before an
    ''' update.
    ''' </summary>
    Public gTimeRuleGlobalID As Integer
    Public gTimeRuleGlobalName As String

#Region "Struct"
    ''' <summary>
    ''' One rule as entered on the form. Field pairs ending in S and E hold a start and end time as
    ''' text such as "09:00", and chkFixedTime is stored in the TimeRuleType column.
    ''' </summary>
    Public Structure TimeRule
        Public ID As Integer
        Public strTimeRuleName As String

        ''' <summary>
        ''' When concatenated into SQL this becomes the text "True" or "False", which
        ''' ShowDataInControl turns back into a Boolean with CBool.
        ''' </summary>
        Public chkFixedTime As Boolean

        Public strWorkStartTimeS As String
        Public strWorkStartTimeE As String

        Public strWorkEndTimeS As String
        Public strWorkEndTimeE As String

        Public strBasicWorkTime As String
        Public strMinWorkTime As String
        Public strDayTime As String

        Public strOverTimeS As String
        Public strOverTimeE As String
        Public strMinOverTime As String

        ''' <summary>
        ''' The five exception periods map one to one to the TimeRuleWorkExceptionStartTime1..5 and
        ''' TimeRuleWorkExceptionEndTime1..5 columns.
        ''' </summary>
        Public strExceptTime1S As String
        Public strExceptTime1E As String
        Public strExceptTime2S As String
        Public strExceptTime2E As String
        Public strExceptTime3S As String
        Public strExceptTime3E As String
        Public strExceptTime4S As String
        Public strExceptTime4E As String
        Public strExceptTime5S As String
        Public strExceptTime5E As String
    End Structure
#End Region

#Region "Fuction"
    'Clear control
    Public Sub InitControl()
        ' Resets every rule control to fixed defaults. ShowDataInControl calls it before filling
        ' the controls, and DeleteData calls it after removing a row.
        With BrabeLix
            .tbTimeRuleName.Text = ""
            ' CheckState 1 is Checked and 0 is Unchecked, so a blank form starts in regular mode,
            ' with the two mode boxes kept opposite as ShowDataInControl also does.
            .chkRegularWorkMode.CheckState = 1
            .chkFreeWorkMode.CheckState = 0

            .tmStartWorkS.Time = "09:00"
            .tmStartWorkE.Time = "09:00"

            .tmLeaveWorkS.Time = "18:00"
            .tmLeaveWorkE.Time = "18:00"

            .tmBasicWorkingHour.Time = "08:00"
            ' The basic working hour shows 08:00 and is disabled, so it cannot be edited on a
            ' reset form.
            .tmBasicWorkingHour.Enabled = False

            .tmMinimunWorkingHour.Time = "04:00"
            .tmOneDayHour.Time = "03:00"

            .tmOvertimeHourS.Time = "19:00"
            .tmOvertimeHourE.Time = "22:00"

            .tmMinimumOverTimeHour.Time = "01:00"

            ' All five exception periods default to 00:00 through 00:00.
            .tmExceptionTimeS1.Time = "00:00"
            .tmExceptionTimeE1.Time = "00:00"

            .tmExceptionTimeS2.Time = "00:00"
            .tmExceptionTimeE2.Time = "00:00"

            .tmExceptionTimeS3.Time = "00:00"
            .tmExceptionTimeE3.Time = "00:00"

            .tmExceptionTimeS4.Time = "00:00"
            .tmExceptionTimeE4.Time = "00:00"

            .tmExceptionTimeS5.Time = "00:00"
            .tmExceptionTimeE5.Time = "00:00"

            ' Limits the name to 50 characters at input time; the SQL statements below do not
            ' check its length themselves.
            .tbTimeRuleName.Properties.MaxLength = 50
        End With
    End Sub

    ''' <summary>
    ''' Only the rule name is checked. An empty name focuses the box, marks it with msg0501 through
    ''' the error provider and returns False; any other input returns True.
    ''' </summary>
    Public Function CheckValidation(ByVal timeruleinfo As TimeRule) As Boolean
        ' The function name acts as the result variable, so the Exit Function below returns this
        ' False.
        CheckValidation = False
        With BrabeLix
            ' Clears markers from an earlier attempt so that a now-valid name does not stay
            ' flagged.
            .DxErrorProvider1.ClearErrors()

            '----- Check Input
            If timeruleinfo.strTimeRuleName = "" Then
                .tbTimeRuleName.Focus()
                .DxErrorProvider1.SetError(.tbTimeRuleName, msg0501)
                Exit Function
            End If
            CheckValidation = True
        End With
    End Function

    ''' <summary>
    ''' Returns the largest stored TimeRuleID, or 0 when the table is empty, because MAX over no
    ''' rows yields DBNull.
    ''' </summary>
    Public Function GetMaxID() As Integer
        Dim Sqls As String
        Dim obj As Object
        Dim newID As Integer

        Sqls = "SELECT MAX(TimeRuleID) FROM Time_TimeRule"
        obj = DatabaseHelper.cmdExcuteScalar(Sqls)
        If IsDBNull(obj) Then
            newID = 0
        Else
            ' The text is converted to Integer on assignment; for example, a scalar 7 becomes "7"
            ' and then 7.
            newID = obj.ToString()
        End If

        Return newID
    End Function

    ''' <summary>
    ''' Reports whether any row already has exactly this name. ExecuteScalar gives Nothing when no
    ''' row matches, so Nothing means the name is free and any value means it is taken.
    ''' </summary>
    Public Function CheckNameDuplicate(ByVal strT As String) As Boolean
        Dim Sqls As String
        Dim obj As Object

        ' Single quotes are doubled so the name stays one literal; for example, a'b becomes
        ' N'a''b'.
        Sqls = "SELECT TimeRuleName FROM Time_TimeRule WHERE TimeRuleName = N'" & Replace(strT, "'", "''") & "'"
        obj = DatabaseHelper.cmdExcuteScalar(Sqls)

        If (obj Is Nothing) Then
            Return False
        Else
            Return True
        End If
    End Function

    'Insert new record
    Public Function NewData(ByVal timeruleinfo As TimeRule) As Boolean
        Dim strSQLs As String

        ' The 27 column names here must stay in the same order as the 27 values appended below.
        ' Adding a column means adding its value at the same position.
        strSQLs = "INSERT INTO Time_TimeRule(" _
                  + "TimeRuleID, " _
                  + "TimeRuleName, " _
                  + "TimeRuleType, " _
                  + "TimeRuleInStartTime, " _
                  + "TimeRuleInEndTime," _
                  + "TimeRuleOutStartTime, " _
                  + "TimeRuleOutEndTime, " _
                  + "TimeRuleBasicWorkTime, " _
                  + "TimeRuleMinWorkTime," _
                  + "TimeRuleOneDayTime, " _
                  + "TimeRuleOverStartTime, " _
                  + "TimeRuleOverEndTime, " _
                  + "TimeRuleOverMinTime," _
                  + "TimeRuleInOutException, " _
                  + "TimeRuleWorkExceptionStartTime1, " _
                  + "TimeRuleWorkExceptionEndTime1," _
                  + "TimeRuleWorkExceptionStartTime2, " _
                  + "TimeRuleWorkExceptionEndTime2, " _
                  + "TimeRuleWorkExceptionStartTime3," _
                  + "TimeRuleWorkExceptionEndTime3, " _
                  + "TimeRuleWorkExceptionStartTime4, " _
                  + " TimeRuleWorkExceptionEndTime4," _
                  + "TimeRuleWorkExceptionStartTime5, " _
                  + "TimeRuleWorkExceptionEndTime5, " _
                  + "LastUpdateDateTime, " _
                  + "LastUpdateLoginID, " _
                  + "LastUpdateIP" _
                  + ")" _
                  + "VALUES ("

        ' Every value, including the integer ID, is written as a Unicode string literal.
        strSQLs = strSQLs & "N'" & timeruleinfo.ID & "',"
        strSQLs = strSQLs & "N'" & Replace(timeruleinfo.strTimeRuleName, "'", "''") & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.chkFixedTime & "',"

        strSQLs = strSQLs & "N'" & timeruleinfo.strWorkStartTimeS & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strWorkStartTimeE & "',"

        strSQLs = strSQLs & "N'" & timeruleinfo.strWorkEndTimeS & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strWorkEndTimeE & "',"

        strSQLs = strSQLs & "N'" & timeruleinfo.strBasicWorkTime & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strMinWorkTime & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strDayTime & "',"

        strSQLs = strSQLs & "N'" & timeruleinfo.strOverTimeS & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strOverTimeE & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strMinOverTime & "',"

        ' TimeRuleInOutException is always stored as 1; no field of TimeRule feeds it.
        strSQLs = strSQLs & "N'1',"

        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime1S & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime1E & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime2S & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime2E & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime3S & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime3E & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime4S & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime4E & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime5S & "',"
        strSQLs = strSQLs & "N'" & timeruleinfo.strExceptTime5E & "',"

        ' The timestamp is written year first with a 24-hour clock.
        strSQLs = strSQLs & "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"

        strSQLs = strSQLs & "N'" & gLoginID & "',"

        strSQLs = strSQLs & "N'127.0.0.1')"

        DatabaseHelper.cmdExcuteNonQuery(strSQLs)

        ' After the insert, the module treats the new row as the one on display, so a following
        ' SaveData updates it instead of inserting again.
        gTimeRuleGlobalName = timeruleinfo.strTimeRuleName
        gTimeRuleGlobalID = timeruleinfo.ID
        bTimeRuleNew = False

        ' Shows msg0008 and returns True on every path that reaches the end.
        MsgBox(msg0008, vbInformation, "VantagePoint")
        Return True
    End Function

    'Update record
    Public Function SaveData(ByVal timeruleinfo As TimeRule) As Boolean
        Dim strSQLs As String

        ' Rewrites every column of the row whose ID is gTimeRuleGlobalID, including TimeRuleID
        ' itself. The old ID selects the row, and afterwards the globals move to the structure's
        ' ID and name.
        strSQLs = "UPDATE Time_TimeRule"
        strSQLs = strSQLs & " SET TimeRuleID = N'" & timeruleinfo.ID & "',"
        strSQLs = strSQLs & " TimeRuleName = N'" & Replace(timeruleinfo.strTimeRuleName, "'", "''") & "',"
        strSQLs = strSQLs & " TimeRuleType = N'" & timeruleinfo.chkFixedTime & "',"

        strSQLs = strSQLs & " TimeRuleInStartTime = N'" & timeruleinfo.strWorkStartTimeS & "',"
        strSQLs = strSQLs & " TimeRuleInEndTime = N'" & timeruleinfo.strWorkStartTimeE & "',"
        strSQLs = strSQLs & " TimeRuleOutStartTime = N'" & timeruleinfo.strWorkEndTimeS & "',"
        strSQLs = strSQLs & " TimeRuleOutEndTime = N'" & timeruleinfo.strWorkEndTimeE & "',"
        strSQLs = strSQLs & " TimeRuleBasicWorkTime = N'" & timeruleinfo.strBasicWorkTime & "',"
        strSQLs = strSQLs & " TimeRuleMinWorkTime = N'" & timeruleinfo.strMinWorkTime & "',"
        strSQLs = strSQLs & " TimeRuleOneDayTime = N'" & timeruleinfo.strDayTime & "',"
        strSQLs = strSQLs & " TimeRuleOverStartTime = N'" & timeruleinfo.strOverTimeS & "',"
        strSQLs = strSQLs & " TimeRuleOverEndTime = N'" & timeruleinfo.strOverTimeE & "',"
        strSQLs = strSQLs & " TimeRuleOverMinTime = N'" & timeruleinfo.strMinOverTime & "',"

        ' Uses the same fixed value as NewData.
        strSQLs = strSQLs & " TimeRuleInOutException = N'1',"

        strSQLs = strSQLs & " TimeRuleWorkExceptionStartTime1 = N'" & timeruleinfo.strExceptTime1S & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionEndTime1 = N'" & timeruleinfo.strExceptTime1E & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionStartTime2 = N'" & timeruleinfo.strExceptTime2S & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionEndTime2  = N'" & timeruleinfo.strExceptTime2E & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionStartTime3  = N'" & timeruleinfo.strExceptTime3S & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionEndTime3 = N'" & timeruleinfo.strExceptTime3E & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionStartTime4 = N'" & timeruleinfo.strExceptTime4S & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionEndTime4 = N'" & timeruleinfo.strExceptTime4E & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionStartTime5 = N'" & timeruleinfo.strExceptTime5S & "',"
        strSQLs = strSQLs & " TimeRuleWorkExceptionEndTime5 = N'" & timeruleinfo.strExceptTime5E & "',"

        strSQLs = strSQLs & " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
        strSQLs = strSQLs & " LastUpdateLoginID  = N'" & gLoginID & "',"
        ' LastUpdateIP is written here as a fixed value that differs from the one NewData writes.
        strSQLs = strSQLs & "LastUpdateIP = N'192.0.0.1'"

        strSQLs = strSQLs & " WHERE TimeRuleID ="
        strSQLs = strSQLs & "N'" & gTimeRuleGlobalID & "'"

        DatabaseHelper.cmdExcuteNonQuery(strSQLs)

        gTimeRuleGlobalName = timeruleinfo.strTimeRuleName
        gTimeRuleGlobalID = timeruleinfo.ID
        bTimeRuleNew = False
        MsgBox(msg0008, vbInformation, "VantagePoint")
        Return True
    End Function

    'Delete record
    Public Function DeleteData(ByVal ID As Integer) As Boolean
        Dim Ans As MsgBoxResult
        Dim strSQLs As String

        ' Asks for confirmation with msg0502. Answering No returns True without deleting, so the
        ' result is True whether or not a row was removed.
        Ans = MsgBox(msg0502, vbQuestion + vbYesNo, "VantagePoint")
        If Ans = vbNo Then
            Return True
        End If
        strSQLs = "DELETE FROM Time_TimeRule WHERE TimeRuleID = N'" & ID & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQLs)

        MsgBox(msg0009, vbInformation, "VantagePoint")

        ' After the delete, the form is reset and marked new, so the next save goes through
        ' insertion.
        InitControl()
        bTimeRuleNew = True

        Return True
    End Function

    Public Sub ShowDataInControl(ByVal Name As String)
        Dim Sqls As String
        Dim dataRead As OleDbDataReader
        Dim bFound As Boolean = False
        ' Looks the rule up by name rather than by ID, with quotes doubled as in
        ' CheckNameDuplicate.
        Sqls = "SELECT * FROM Time_TimeRule WHERE TimeRuleName = N'" & Replace(Name, "'", "''") & "'"
        dataRead = DatabaseHelper.cmdExcuteReader(Sqls)

        ' When the reader is Nothing, the form and the module state, including bTimeRuleNew, are
        ' left as they were.
        If Not dataRead Is Nothing Then
            ' Resetting first means that when no row matches, the form shows defaults instead of
            ' the previous rule.
            InitControl()
            ' Each matching row overwrites the controls and the globals, so when names are
            ' duplicated the last row read wins.
            While dataRead.Read
                With BrabeLix
                    gTimeRuleGlobalID = dataRead("TimeRuleID").ToString()
                    bFound = True
                    gTimeRuleGlobalName = dataRead("TimeRuleName").ToString()
                    .tbTimeRuleName.Text = dataRead("TimeRuleName").ToString()

                    ' TimeRuleType holds the "True" or "False" text written by NewData. CBool
                    ' parses it, so "True" checks regular mode (1) and clears free mode (0), and
                    ' "False" does the reverse.
                    .chkRegularWorkMode.CheckState = IIf(CBool(dataRead("TimeRuleType").ToString()), 1, 0)
                    .chkFreeWorkMode.CheckState = IIf(Not CBool(dataRead("TimeRuleType").ToString()), 1, 0)

                    .tmStartWorkS.Time = dataRead("TimeRuleInStartTime").ToString()
                    .tmStartWorkE.Time = dataRead("TimeRuleInEndTime").ToString()

                    .tmLeaveWorkS.Time = dataRead("TimeRuleOutStartTime").ToString()
                    .tmLeaveWorkE.Time = dataRead("TimeRuleOutEndTime").ToString()

                    .tmBasicWorkingHour.Time = dataRead("TimeRuleBasicWorkTime").ToString()
                    .tmMinimunWorkingHour.Time = dataRead("TimeRuleMinWorkTime").ToString()
                    .tmOneDayHour.Time = dataRead("TimeRuleOneDayTime").ToString()

                    .tmOvertimeHourS.Time = dataRead("TimeRuleOverStartTime").ToString()
                    .tmOvertimeHourE.Time = dataRead("TimeRuleOverEndTime").ToString()
                    .tmMinimumOverTimeHour.Time = dataRead("TimeRuleOverMinTime").ToString()

                    .tmExceptionTimeS1.Time = dataRead("TimeRuleWorkExceptionStartTime1").ToString()
                    .tmExceptionTimeE1.Time = dataRead("TimeRuleWorkExceptionEndTime1").ToString()

                    .tmExceptionTimeS2.Time = dataRead("TimeRuleWorkExceptionStartTime2").ToString()
                    .tmExceptionTimeE2.Time = dataRead("TimeRuleWorkExceptionEndTime2").ToString()

                    .tmExceptionTimeS3.Time = dataRead("TimeRuleWorkExceptionStartTime3").ToString()
                    .tmExceptionTimeE3.Time = dataRead("TimeRuleWorkExceptionEndTime3").ToString()

                    .tmExceptionTimeS4.Time = dataRead("TimeRuleWorkExceptionStartTime4").ToString()
                    .tmExceptionTimeE4.Time = dataRead("TimeRuleWorkExceptionEndTime4").ToString()

                    .tmExceptionTimeS5.Time = dataRead("TimeRuleWorkExceptionStartTime5").ToString()
                    .tmExceptionTimeE5.Time = dataRead("TimeRuleWorkExceptionEndTime5").ToString()
                End With
            End While
            ' Closes the reader only after every row has been consumed.
            dataRead.Close()
            ' The form counts as a new record when no row matched.
            bTimeRuleNew = Not bFound
        End If
    End Sub
#End Region
End Module
