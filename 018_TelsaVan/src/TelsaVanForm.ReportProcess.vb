' Builds and shows one of four meal-consumption reports, chosen by the report-type radio group: by
' date, per person by meal type, per person by date, or by meal type. The routine first reads the
' date range and the four checked lists, and turns the checked items into SQL filter fragments. It
' then runs three aggregate queries through CyteTecon.DatabaseHelper.cmdGetDataTable: a
' whole-period summary, a first-level breakdown and a second-level breakdown. These tables go into
' one DataSet linked by two DataRelations, and the summary table is bound to the matching grid,
' whose three views get field names, captions, currency formats and hidden key columns. A wait
' dialog stays up during the work and is disposed in a Finally block.
Imports System.Data.SqlClient
Imports System.Math

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls

Imports CyteTecon

Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Reports..."

    '--->>> Reports Process ********** Start
    'Preview report
    Private Sub PreviewMealReport()
        ' An IsAll flag is True when item 0 of its checked list is checked; item 0 stands for the
        ' whole list, so no filter is built for that list.
        Dim lMealPersonIsAll As Boolean
        Dim lMealCompanyIsAll As Boolean
        Dim lMealDeprtmentIsAll As Boolean
        Dim lMealMealTypeIsAll As Boolean

        ' An IsChecked flag is True when at least one item of its list is checked. A filter is
        ' built only when IsChecked is True and IsAll is False, so a list with nothing checked
        ' also leaves its column unfiltered.
        Dim lMealPersonIsChecked As Boolean
        Dim lMealCompanyIsChecked As Boolean
        Dim lMealDeprtmentIsChecked As Boolean
        Dim lMealMealTypeIsChecked As Boolean

        ' Each IndexItem array receives the list positions, all 1 or higher and in list order, of
        ' the checked items in its list. These positions are later used to read the item text back
        ' when the OR clauses are built.
        Dim lMealPersonIndexItem() As Integer
        Dim lMealCompanyIndexItem() As Integer
        Dim lMealDeprtmentIndexItem() As Integer
        Dim lMealMealTypeIndexItem() As Integer

        'DataSet
        Dim dsEventLogs As New DataSet
        ' These New instances are replaced by query results before they are used. In every branch
        ' the tables are added in the same order: summary, first-level detail, second-level
        ' detail. The grid binding relies on Tables(0) being the summary.
        Dim dtHeader As New DataTable
        Dim dtDetail_1 As New DataTable
        Dim dtDetail_2 As New DataTable

        ' strMealReportParamByDate holds the start date and strMealReportParamByPerson holds the
        ' end date, both as yyyyMMdd text for the LogDate range test.
        Dim strMealReportName As String
        Dim strMealReportParamByDate As String
        Dim strMealReportParamByPerson As String = ""
        Dim strCondition As String = ""

        ' Each strWhereFor string stays empty when its list does not filter. Otherwise it holds a
        ' complete " AND (...)" fragment that is appended after the fixed WHERE head.
        Dim strWhereForPerson As String = ""
        Dim strWhereForCompany As String = ""
        Dim strWhereForDepartment As String = ""
        Dim strWhereForMealType As String = ""
        strWhereForPerson = ""
        strWhereForDepartment = ""
        strWhereForCompany = ""
        strWhereForMealType = ""

        Dim strGroupByMealReportSort As String
        Dim strReportType As String = ""
        ' strCond1 is the fixed WHERE head shared by every query. strCond2 is rebuilt from scratch
        ' for each of the three queries in a branch, and each table is fetched before the string
        ' is reused.
        Dim strCond1 As String = ""
        Dim strCond2 As String = ""

        ' At most one of these flags becomes True, set from the radio group index, and it selects
        ' the If/ElseIf branch that builds and shows the report.
        Dim lByDate As Boolean = False
        Dim lIndi_MealType As Boolean = False
        Dim lIndi_Date As Boolean = False
        Dim lByMealType As Boolean = False

        ' intCounter is the next free slot in whichever IndexItem array is being filled. It is
        ' reset to 0 before each list's loop so that every array starts filling at slot 0.
        Dim intCounter As Integer = 0

        'Init status of meal checkcheckedlistbox
        lMealPersonIsAll = False
        lMealCompanyIsAll = False
        lMealDeprtmentIsAll = False
        lMealMealTypeIsAll = False

        lMealPersonIsChecked = False
        lMealCompanyIsChecked = False
        lMealDeprtmentIsChecked = False
        lMealMealTypeIsChecked = False

        strGroupByMealReportSort = ""

        ' Each array starts with a single element, so it exists even when its list does not
        ' filter. Its contents are read only when the matching filter is built, and by then it has
        ' been resized to the checked count.
        ReDim lMealPersonIndexItem(0)
        ReDim lMealCompanyIndexItem(0)
        ReDim lMealDeprtmentIndexItem(0)
        ReDim lMealMealTypeIndexItem(0)

        'waiting message
        Cursor.Current = Cursors.WaitCursor
        ' msg0902 and msg0901 supply the title and description text of the wait dialog.
        Dim sTitle As String = msg0902
        Dim sDescription As String = msg0901
        Dim _waitForm As DevExpress.Utils.WaitDialogForm
        Dim tmpSizeA As New System.Drawing.Size(1200, 80)

        ' The dialog is created before the Try, so the Finally block below always has it to
        ' dispose, whichever branch runs or fails.
        _waitForm = New DevExpress.Utils.WaitDialogForm(sTitle, sDescription, tmpSizeA)
        Try
            ' Both dates become fixed-width yyyyMMdd text, so comparing them as strings gives the
            ' same order as comparing the dates. Both ends of the range are inclusive in the
            ' queries below.
            strMealReportParamByDate = Format(dtMealReportStartDate.DateTime, "yyyyMMdd")
            strMealReportParamByPerson = Format(dtMealReportEndDate.DateTime, "yyyyMMdd")
            ' Only indices 0 to 3 set a flag. Any other value, such as -1 when nothing is
            ' selected, leaves all four flags False: no branch runs, no query is issued, and the
            ' grids keep what they showed before.
            Select Case rgMealReportType.SelectedIndex
                Case 0
                    lByDate = True
                    strReportType = "ByDate"
                Case 1
                    lIndi_MealType = True
                    strReportType = "ByIndi_MealType"
                Case 2
                    lIndi_Date = True
                    strReportType = "ByIndi_Date"
                Case 3
                    lByMealType = True
                    strReportType = "ByMealType"
            End Select

            'GET MEAL TYPE CONDITION 
            If Me.clbMealType.Items.Count <> 0 Then
                lMealMealTypeIsAll = IIf(Me.clbMealType.Items.Item(0).CheckState = CheckState.Checked, True, False)
                lMealMealTypeIsChecked = IIf(Me.clbMealType.CheckedItemsCount <> 0, True, False)
                If Not lMealMealTypeIsAll And lMealMealTypeIsChecked Then
                    ' The array is sized to CheckedItemsCount. Item 0 is known to be unchecked in
                    ' this path, so the count equals the number of positions the loop stores.
                    ReDim lMealMealTypeIndexItem(Me.clbMealType.CheckedItemsCount - 1)
                    intCounter = 0
                    For i As Integer = 1 To Me.clbMealType.ItemCount - 1
                        ' Check if the item is checked.
                        If Me.clbMealType.Items.Item(i).CheckState = CheckState.Checked Then
                            lMealMealTypeIndexItem(intCounter) = i
                            intCounter = intCounter + 1
                        End If
                    Next
                End If
            End If

            'GET COMPANY CONDITION 
            If Me.clbMealCompany.Items.Count <> 0 Then
                lMealCompanyIsAll = IIf(Me.clbMealCompany.Items.Item(0).CheckState = CheckState.Checked, True, False)
                lMealCompanyIsChecked = IIf(Me.clbMealCompany.CheckedItemsCount <> 0, True, False)
                If Not lMealCompanyIsAll And lMealCompanyIsChecked Then
                    ReDim lMealCompanyIndexItem(Me.clbMealCompany.CheckedItemsCount - 1)
                    intCounter = 0
                    For i As Integer = 1 To Me.clbMealCompany.ItemCount - 1
                        ' Check if the item is checked.
                        If Me.clbMealCompany.Items.Item(i).CheckState = CheckState.Checked Then
                            lMealCompanyIndexItem(intCounter) = i
                            intCounter = intCounter + 1
                        End If
                    Next
                End If
            End If


            'GET DEPARTMENT CONDITION 
            If Me.clbMealDepartment.Items.Count <> 0 Then
                lMealDeprtmentIsAll = IIf(Me.clbMealDepartment.Items.Item(0).CheckState = CheckState.Checked, True, False)
                lMealDeprtmentIsChecked = IIf(Me.clbMealDepartment.CheckedItemsCount <> 0, True, False)
                If Not lMealDeprtmentIsAll And lMealDeprtmentIsChecked Then
                    ReDim lMealDeprtmentIndexItem(Me.clbMealDepartment.CheckedItemsCount - 1)
                    intCounter = 0
                    For i As Integer = 1 To Me.clbMealDepartment.ItemCount - 1
                        ' Check if the item is checked.
                        If Me.clbMealDepartment.Items.Item(i).CheckState = CheckState.Checked Then
                            lMealDeprtmentIndexItem(intCounter) = i
                            intCounter = intCounter + 1
                        End If
                    Next
                End If
            End If

            'GET PERSON CONDITION 
            If Me.clbMealCardHolder.CheckedItemsCount <> 0 Then
                lMealPersonIsAll = IIf(Me.clbMealCardHolder.Items.Item(0).CheckState = CheckState.Checked, True, False)
                lMealPersonIsChecked = IIf(Me.clbMealCardHolder.CheckedItemsCount <> 0, True, False)
                If Not lMealPersonIsAll And lMealPersonIsChecked Then
                    ReDim lMealPersonIndexItem(Me.clbMealCardHolder.CheckedItemsCount - 1)
                    intCounter = 0
                    For i As Integer = 1 To Me.clbMealCardHolder.ItemCount - 1
                        ' Check if the item is checked.
                        If Me.clbMealCardHolder.Items.Item(i).CheckState = CheckState.Checked Then
                            lMealPersonIndexItem(intCounter) = i
                            intCounter = intCounter + 1
                        End If
                    Next
                End If
            End If
            'GET CONDITION     
            strCond1 = " WHERE 1=1"

            ' The fragment ORs the checked names within one list, and the lists are combined with
            ' AND. With Lunch and Supper checked, it becomes " AND (MealTypeName = N'Lunch' OR
            ' MealTypeName = N'Supper')". An apostrophe in item text is doubled, so O'Neil is
            ' written as N'O''Neil'.
            If Not lMealMealTypeIsAll And lMealMealTypeIsChecked Then
                strWhereForMealType = strWhereForMealType & " AND ("
                For Index As Integer = 0 To lMealMealTypeIndexItem.GetLength(0) - 1
                    If Index > 0 Then strWhereForMealType = strWhereForMealType & " OR "
                    strWhereForMealType = strWhereForMealType & "MealTypeName" & " = N'" & Me.clbMealType.Items.Item(lMealMealTypeIndexItem(Index)).ToString.Replace("'", "''") & "'"
                Next
                strWhereForMealType = strWhereForMealType & ")"
            End If

            'ByCompany  
            If Not lMealCompanyIsAll And lMealCompanyIsChecked Then
                strWhereForCompany = strWhereForCompany & " AND ("
                For Index As Integer = 0 To lMealCompanyIndexItem.GetLength(0) - 1
                    If Index > 0 Then strWhereForCompany = strWhereForCompany & " OR "
                    strWhereForCompany = strWhereForCompany & "LogCompanyName" & " = N'" & Me.clbMealCompany.Items.Item(lMealCompanyIndexItem(Index)).ToString.Replace("'", "''") & "'"
                Next
                strWhereForCompany = strWhereForCompany & ")"
            End If

            ' The department fragment is built the same way against LogDepartmentName, using the
            ' positions gathered from clbMealDepartment.
            If Not lMealDeprtmentIsAll And lMealDeprtmentIsChecked Then
                strWhereForDepartment = strWhereForDepartment & " AND ("
                For Index As Integer = 0 To lMealDeprtmentIndexItem.GetLength(0) - 1
                    If Index > 0 Then strWhereForDepartment = strWhereForDepartment & " OR "
                    strWhereForDepartment = strWhereForDepartment & "LogDepartmentName" & " = N'" & Me.clbMealDepartment.Items.Item(lMealDeprtmentIndexItem(Index)).ToString.Replace("'", "''") & "'"
                Next
                strWhereForDepartment = strWhereForDepartment & ")"
            End If


            ' Persons are matched by comparing the list item text with LogPersonLastName. Every
            ' log whose last-name column equals a checked item's text is included, including logs
            ' of different persons who share that text.
            If Not lMealPersonIsAll And lMealPersonIsChecked Then
                intCounter = 0
                strWhereForPerson = strWhereForPerson & " AND ("
                For Index As Integer = 0 To lMealPersonIndexItem.GetLength(0) - 1
                    If Index > 0 Then strWhereForPerson = strWhereForPerson & " OR "
                    strWhereForPerson = strWhereForPerson & " LogPersonLastName" & " = N'" & Me.clbMealCardHolder.Items.Item(lMealPersonIndexItem(Index)).ToString.Replace("'", "''") & "'"
                Next
                strWhereForPerson = strWhereForPerson & ")"
            End If


            ' The ByDate report has three levels: the whole period, each day, then each meal type
            ' within each day. All three queries share the same FROM, JOIN and WHERE text and
            ' differ only in the SELECT list, GROUP BY and ORDER BY.
            If lByDate Then
                'Get summary information for the whole period
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                strCond2 = strCond2 & " FROM"
                ' The derived table restricts Log_Device_Normal to the date range and to the
                ' LogType and LogStatus values before the join, so only those rows can be counted.
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                ' A log is paired with each Meal_Management_Info row that has the same work ID,
                ' device and reader and whose StartTime to EndTime window contains LogTime,
                ' inclusive at both ends. Logs outside every window drop out. UnitPrice, MealType
                ' and MealTypeName come from the matched row.
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                ' The WHERE head follows the join's last condition, and the filter fragments are
                ' appended in a fixed order. Because all of them are ANDed, that order does not
                ' change the result.
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson

                ' This query has no GROUP BY, so it returns exactly one row even when nothing
                ' matches. In that case MealCount and MealPrice come back NULL.
                dtHeader = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)
                'Get Detail information by date
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  CONVERT(SmallDateTime, LogDate) AS LogDate, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                strCond2 = strCond2 & " GROUP BY LogDate"
                strCond2 = strCond2 & " ORDER BY LogDate"

                ' dtDetail_1 holds one row per day and becomes the parent of the meal-type rows
                ' through its LogDate column.
                dtDetail_1 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)
                'Get Detail information about Meal Type
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  CONVERT(SmallDateTime, LogDate) AS LogDate, MealType, MealTypeName, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' Grouping by LogDate, MealType and MealTypeName gives one row per day and meal
                ' type. Rows come back sorted by day, then by meal type code.
                strCond2 = strCond2 & " GROUP BY LogDate, MealType, MealTypeName"
                strCond2 = strCond2 & " ORDER BY LogDate, MealType"

                dtDetail_2 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                ' The order of Add fixes the indices Tables(0), Tables(1) and Tables(2), which the
                ' grid binding and the relations below depend on.
                dsEventLogs.Tables.Add(dtHeader)
                dsEventLogs.Tables.Add(dtDetail_1)
                dsEventLogs.Tables.Add(dtDetail_2)
                'Set DataRelation
                dsEventLogs.Relations.Add("MRBD1", dtHeader.Columns("MealDate"), dtDetail_1.Columns("MealDate"))
                ' LogDate is unique in dtDetail_1 because it is that query's GROUP BY key. Every
                ' day in dtDetail_2 also occurs in dtDetail_1, since both come from the same
                ' filtered rows.
                dsEventLogs.Relations.Add("MRBD2", dtDetail_1.Columns("LogDate"), dtDetail_2.Columns("LogDate"))

                'Show Report ByDate
                Me.lcMealReportByDateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.lcMealReportByIndi_MealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByIndi_DateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByMealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' The data source is cleared before the new DataSet is bound, which detaches the
                ' grid from the previous report's tables. Only the summary table is bound
                ' directly; the two detail tables are reached through the relations added above.
                grdMealReportByDate.DataSource = Nothing
                ' BeginUpdate and EndUpdate bracket the column setup of each view so that it is
                ' applied without repainting after every change. Each view's EndUpdate follows its
                ' With block.
                gvMealReportByDate1.BeginUpdate()
                grdMealReportByDate.DataSource = dsEventLogs.Tables(0).DefaultView
                With gvMealReportByDate1
                    .OptionsBehavior.Editable = False

                    ' Columns are addressed by position. If an index is beyond the view's column
                    ' count, the empty Catch ends this block quietly and every setting after the
                    ' failing statement is skipped.
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "MealCount"
                        .Columns(2).FieldName = "MealPrice"

                        .Columns(0).Caption = grd1101
                        .Columns(1).Caption = grd1102
                        .Columns(2).Caption = grd1103

                        ' The "c" format string shows MealPrice as currency in the current
                        ' culture.
                        .Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(2).DisplayFormat.FormatString = "c"

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByDate1.EndUpdate()

                ' The second view lists the per-day rows. MealDate is hidden because it only
                ' repeats the period label that serves as the relation key; column 0 has no
                ' caption for the same reason.
                gvMealReportByDate2.BeginUpdate()
                With gvMealReportByDate2
                    .OptionsBehavior.Editable = False

                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "LogDate"
                        .Columns(2).FieldName = "MealCount"
                        .Columns(3).FieldName = "MealPrice"

                        ' The captions come from the grd111x strings. Only the visible columns 1
                        ' to 3 receive one.
                        .Columns(1).Caption = grd1111
                        .Columns(2).Caption = grd1112
                        .Columns(3).Caption = grd1113

                        .Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(3).DisplayFormat.FormatString = "c"
                        .Columns(0).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByDate2.EndUpdate()

                ' The third view lists the meal types within each day. MealDate and the MealType
                ' code are hidden, and MealTypeName is shown with its caption.
                gvMealReportByDate3.BeginUpdate()
                With gvMealReportByDate3
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "LogDate"
                        .Columns(2).FieldName = "MealType"
                        .Columns(3).FieldName = "MealTypeName"
                        .Columns(4).FieldName = "MealCount"
                        .Columns(5).FieldName = "MealPrice"


                        .Columns(1).Caption = grd1111
                        .Columns(3).Caption = grd1121
                        .Columns(4).Caption = grd1122
                        .Columns(5).Caption = grd1123

                        .Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(5).DisplayFormat.FormatString = "c"
                        .Columns(0).Visible = False
                        .Columns(2).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try
                End With
                gvMealReportByDate3.EndUpdate()

            ElseIf lIndi_MealType Then
                'Get summary information for the whole period
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson

                ' The summary table again has exactly one row, with NULL sums when nothing
                ' matches.
                dtHeader = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                'Get Detail information by person
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  LogCompanyName, LogDepartmentName, LogTitleName, LogPersonLastName,  LogPersonID, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                ' This is the relation key. It joins the five name and ID columns with a
                ' separator between them. A NULL part becomes empty text and stays distinct from
                ' an empty string.
                strCond2 = strCond2 & ", ISNULL(N'.' + LogCompanyName, N'') + CHAR(31) + ISNULL(N'.' + LogDepartmentName, N'') + CHAR(31) + ISNULL(N'.' + LogTitleName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonLastName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonID, N'') AS UNIQUEID"
                ' FROM, JOIN and WHERE are the same as in every other query, so the person rows
                ' add up to the same filtered logs as the summary row.
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' Grouping is on five person columns. The same LogPersonID logged with a different
                ' company, department, title or last name therefore gives separate rows. UNIQUEID,
                ' built from all five columns, keeps each of those rows distinct, which
                ' LogPersonID alone would not, and the relation below requires distinct parent
                ' values.
                strCond2 = strCond2 & " GROUP BY LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LogTitleName"
                strCond2 = strCond2 & " ORDER BY LogPersonID"

                ' dtDetail_1 holds one row per person group and becomes the parent of the
                ' meal-type rows through UNIQUEID.
                dtDetail_1 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)
                'Get Detail information about Meal Type
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  LogCompanyName, LogDepartmentName, LogTitleName, LogPersonLastName,  LogPersonID, MealType, MealTypeName, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                ' The second level builds UNIQUEID the same way as the first level, so each
                ' meal-type row carries exactly its parent person row's key.
                strCond2 = strCond2 & ", ISNULL(N'.' + LogCompanyName, N'') + CHAR(31) + ISNULL(N'.' + LogDepartmentName, N'') + CHAR(31) + ISNULL(N'.' + LogTitleName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonLastName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonID, N'') AS UNIQUEID"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' MealType and MealTypeName are added to the same five person columns, giving one
                ' row per person group and meal type. Only LogPersonID is sorted here, so the
                ' order of meal types within a person is not set by this query.
                strCond2 = strCond2 & " GROUP BY LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LogTitleName, MealType, MealTypeName"
                strCond2 = strCond2 & " ORDER BY LogPersonID"

                dtDetail_2 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                ' The tables are added in summary, person, meal-type order, matching the indices
                ' used below.
                dsEventLogs.Tables.Add(dtHeader)
                dsEventLogs.Tables.Add(dtDetail_1)
                dsEventLogs.Tables.Add(dtDetail_2)
                'Set DataRelation
                dsEventLogs.Relations.Add("MRBM1", dtHeader.Columns("MealDate"), dtDetail_1.Columns("MealDate"))
                dsEventLogs.Relations.Add("MRBM2", dtDetail_1.Columns("UNIQUEID"), dtDetail_2.Columns("UNIQUEID"))

                'Show Report ByIndi_MealType
                Me.lcMealReportByDateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByIndi_MealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.lcMealReportByIndi_DateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByMealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' Only the summary table is bound. The person and meal-type levels are reached
                ' through the MRBM relations.
                grdMealReportByIndi_MealType.DataSource = Nothing
                gvMealReportByIndi_MealType1.BeginUpdate()
                grdMealReportByIndi_MealType.DataSource = dsEventLogs.Tables(0).DefaultView
                With gvMealReportByIndi_MealType1
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "MealCount"
                        .Columns(2).FieldName = "MealPrice"

                        .Columns(0).Caption = grd1201
                        .Columns(1).Caption = grd1202
                        .Columns(2).Caption = grd1203

                        .Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(2).DisplayFormat.FormatString = "c"
                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByIndi_MealType1.EndUpdate()

                ' The second view shows the person columns with captions grd1211 to grd1217.
                ' MealDate gets a caption here but is then hidden.
                gvMealReportByIndi_MealType2.BeginUpdate()
                With gvMealReportByIndi_MealType2
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "LogCompanyName"
                        .Columns(2).FieldName = "LogDepartmentName"
                        .Columns(3).FieldName = "LogTitleName"
                        .Columns(4).FieldName = "LogPersonLastName"
                        .Columns(5).FieldName = "LogPersonID"
                        .Columns(6).FieldName = "MealCount"
                        .Columns(7).FieldName = "MealPrice"

                        .Columns(0).Caption = grd1201
                        .Columns(1).Caption = grd1211
                        .Columns(2).Caption = grd1212
                        .Columns(3).Caption = grd1213
                        .Columns(4).Caption = grd1214
                        .Columns(5).Caption = grd1215
                        .Columns(6).Caption = grd1216
                        .Columns(7).Caption = grd1217

                        .Columns(7).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(7).DisplayFormat.FormatString = "c"
                        .Columns(0).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try
                End With
                gvMealReportByIndi_MealType2.EndUpdate()


                ' The third view hides columns 0 to 6, since the parent person row already shows
                ' them. Only the meal type name, count and price stay visible.
                gvMealReportByIndi_MealType3.BeginUpdate()
                With gvMealReportByIndi_MealType3
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "LogCompanyName"
                        .Columns(2).FieldName = "LogDepartmentName"
                        .Columns(3).FieldName = "LogTitleName"
                        .Columns(4).FieldName = "LogPersonLastName"
                        .Columns(5).FieldName = "LogPersonID"
                        .Columns(6).FieldName = "MealType"
                        .Columns(7).FieldName = "MealTypeName"
                        .Columns(8).FieldName = "MealCount"
                        .Columns(9).FieldName = "MealPrice"

                        .Columns(7).Caption = grd1221
                        .Columns(8).Caption = grd1222
                        .Columns(9).Caption = grd1223

                        .Columns(9).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(9).DisplayFormat.FormatString = "c"

                        .Columns(0).Visible = False
                        .Columns(1).Visible = False
                        .Columns(2).Visible = False
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                        .Columns(5).Visible = False
                        .Columns(6).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try
                End With
                gvMealReportByIndi_MealType3.EndUpdate()

            ElseIf lIndi_Date Then
                'Get summary information for the whole period
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson

                ' The header is fetched first, with one row even when no log matches.
                dtHeader = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                'Get Detail information by person
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  LogCompanyName, LogDepartmentName, LogTitleName, LogPersonLastName,  LogPersonID, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                ' The person-level query and its UNIQUEID key are the same as in the per-person
                ' meal-type report, so the same uniqueness rule applies.
                strCond2 = strCond2 & ", ISNULL(N'.' + LogCompanyName, N'') + CHAR(31) + ISNULL(N'.' + LogDepartmentName, N'') + CHAR(31) + ISNULL(N'.' + LogTitleName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonLastName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonID, N'') AS UNIQUEID"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' This grouping matches the meal-type report exactly: one row per distinct
                ' combination of person ID, last name, company, department and title.
                strCond2 = strCond2 & " GROUP BY LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LogTitleName"
                strCond2 = strCond2 & " ORDER BY LogPersonID"

                ' dtDetail_1 becomes the parent of the per-day rows through UNIQUEID.
                dtDetail_1 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                'Get Detail information by date and meal type
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  LogCompanyName, LogDepartmentName, LogTitleName, LogPersonLastName,  LogPersonID, CONVERT(SmallDateTime, LogDate) as LogDate, MealType, MealTypeName, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                ' The second level carries the same UNIQUEID so that each per-day row links to its
                ' person row. Its LogDate is converted to a date value for display.
                strCond2 = strCond2 & ", ISNULL(N'.' + LogCompanyName, N'') + CHAR(31) + ISNULL(N'.' + LogDepartmentName, N'') + CHAR(31) + ISNULL(N'.' + LogTitleName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonLastName, N'') + CHAR(31) + ISNULL(N'.' + LogPersonID, N'') AS UNIQUEID"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' Each row is one person group on one day for one meal type, so a person with two
                ' meal types on one day gets two rows for that day.
                strCond2 = strCond2 & " GROUP BY LogDate, MealType, MealTypeName, LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LogTitleName"
                ' Sorting is by LogPersonID and then MealType. The order of days within a person
                ' is not set by this clause.
                strCond2 = strCond2 & " ORDER BY LogPersonID, MealType"

                dtDetail_2 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                ' The tables are added in summary, person, per-day order, matching the indices the
                ' grid binding uses.
                dsEventLogs.Tables.Add(dtHeader)
                dsEventLogs.Tables.Add(dtDetail_1)
                dsEventLogs.Tables.Add(dtDetail_2)
                'Set DataRelation
                dsEventLogs.Relations.Add("MRBI1", dtHeader.Columns("MealDate"), dtDetail_1.Columns("MealDate"))
                ' The MRBI relations mirror the MRBM ones: the period label links the summary to
                ' the persons, and UNIQUEID links each person to its day and meal-type rows.
                dsEventLogs.Relations.Add("MRBI2", dtDetail_1.Columns("UNIQUEID"), dtDetail_2.Columns("UNIQUEID"))

                'Show Report ByIndi_Date
                Me.lcMealReportByDateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByIndi_MealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByIndi_DateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.lcMealReportByMealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                ' The previous binding is cleared, then only the summary table is bound. The
                ' deeper levels follow the relations.
                grdMealReportByIndi_Date.DataSource = Nothing
                gvMealReportByIndi_Date1.BeginUpdate()
                grdMealReportByIndi_Date.DataSource = dsEventLogs.Tables(0).DefaultView
                With gvMealReportByIndi_Date1
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "MealCount"
                        .Columns(2).FieldName = "MealPrice"

                        .Columns(0).Caption = grd1301
                        .Columns(1).Caption = grd1302
                        .Columns(2).Caption = grd1303

                        .Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(2).DisplayFormat.FormatString = "c"

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByIndi_Date1.EndUpdate()

                ' The second view is the person list. MealDate is hidden because it only repeats
                ' the period label, and the remaining columns take captions grd1311 to grd1317.
                gvMealReportByIndi_Date2.BeginUpdate()
                With gvMealReportByIndi_Date2
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "LogCompanyName"
                        .Columns(2).FieldName = "LogDepartmentName"
                        .Columns(3).FieldName = "LogTitleName"
                        .Columns(4).FieldName = "LogPersonLastName"
                        .Columns(5).FieldName = "LogPersonID"
                        .Columns(6).FieldName = "MealCount"
                        .Columns(7).FieldName = "MealPrice"

                        .Columns(1).Caption = grd1311
                        .Columns(2).Caption = grd1312
                        .Columns(3).Caption = grd1313
                        .Columns(4).Caption = grd1314
                        .Columns(5).Caption = grd1315
                        .Columns(6).Caption = grd1316
                        .Columns(7).Caption = grd1317

                        .Columns(7).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(7).DisplayFormat.FormatString = "c"
                        .Columns(0).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByIndi_Date2.EndUpdate()


                ' The third view hides the five person columns and the MealType code, which leaves
                ' the date, meal type name, count and price visible.
                gvMealReportByIndi_Date3.BeginUpdate()
                With gvMealReportByIndi_Date3
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "LogCompanyName"
                        .Columns(2).FieldName = "LogDepartmentName"
                        .Columns(3).FieldName = "LogTitleName"
                        .Columns(4).FieldName = "LogPersonLastName"
                        .Columns(5).FieldName = "LogPersonID"
                        .Columns(6).FieldName = "LogDate"
                        .Columns(7).FieldName = "MealType"
                        .Columns(8).FieldName = "MealTypeName"
                        .Columns(9).FieldName = "MealCount"
                        .Columns(10).FieldName = "MealPrice"

                        .Columns(6).Caption = grd1321
                        .Columns(8).Caption = grd1322
                        .Columns(9).Caption = grd1323
                        .Columns(10).Caption = grd1324

                        .Columns(10).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(10).DisplayFormat.FormatString = "c"

                        .Columns(0).Visible = False
                        .Columns(1).Visible = False
                        .Columns(2).Visible = False
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                        .Columns(5).Visible = False
                        .Columns(7).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try
                End With
                gvMealReportByIndi_Date3.EndUpdate()

            ElseIf lByMealType Then
                'Get summary information for the whole period
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson

                ' The summary returns one row with the period totals, or NULL sums when nothing
                ' matches.
                dtHeader = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                'Get Detail information by meal type
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  MealType, MealTypeName, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                ' The first level groups by MealType and MealTypeName, giving one row per
                ' code-and-name pair, sorted by code.
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' If one MealType code appears with two different names, dtDetail_1 gets two rows
                ' with the same MealType. The MRBT2 relation below then rejects the duplicate
                ' parent values and throws.
                strCond2 = strCond2 & " GROUP BY MealType, MealTypeName"
                strCond2 = strCond2 & " ORDER BY MealType"

                ' dtDetail_1 becomes the parent of the per-day rows through its MealType column.
                dtDetail_1 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                'Get Detail information by meal type and date
                strCond2 = "SELECT '" & Format(dtMealReportStartDate.DateTime, "Short Date") & " ~ " & Format(dtMealReportEndDate.DateTime, "Short Date") & "' AS MealDate,  MealType, MealTypeName, CONVERT(SmallDateTime, LogDate) AS LogDate, SUM(Event_Logs.LogIDCredit * 1) AS MealCount, SUM(Event_Logs.LogIDCredit * Meal_Management_Info.UnitPrice) AS MealPrice"
                ' The second level adds the converted LogDate, giving one row per meal type and
                ' day, sorted by code and then by day.
                strCond2 = strCond2 & " FROM"
                strCond2 = strCond2 & " (SELECT * FROM Log_Device_Normal WHERE (LogDate >= N'" & strMealReportParamByDate & "') AND (LogDate <= N'" & strMealReportParamByPerson & "') AND (LogType = N'0') AND (LogStatus = N'0')) AS Event_Logs"
                strCond2 = strCond2 & " INNER JOIN"
                strCond2 = strCond2 & " Meal_Management_Info ON Event_Logs.LogSystemWorkID = Meal_Management_Info.SystemWorkID AND"
                strCond2 = strCond2 & " Event_Logs.LogDeviceID = Meal_Management_Info.DeviceID And Event_Logs.LogReaderID = Meal_Management_Info.ReaderID And"
                strCond2 = strCond2 & " Event_Logs.LogTime >= Meal_Management_Info.StartTime And Event_Logs.LogTime <= Meal_Management_Info.EndTime"
                strCond2 = strCond2 & strCond1

                If "" <> strWhereForMealType Then strCond2 = strCond2 & strWhereForMealType
                If "" <> strWhereForCompany Then strCond2 = strCond2 & strWhereForCompany
                If "" <> strWhereForDepartment Then strCond2 = strCond2 & strWhereForDepartment
                If "" <> strWhereForPerson Then strCond2 = strCond2 & strWhereForPerson
                ' The grouping uses the raw LogDate, while the selected value is converted. Both
                ' refer to the same day, so each group yields one row.
                strCond2 = strCond2 & " GROUP BY MealType, MealTypeName, LogDate"
                strCond2 = strCond2 & " ORDER BY MealType, LogDate"

                dtDetail_2 = CyteTecon.DatabaseHelper.cmdGetDataTable(strCond2)

                dsEventLogs.Tables.Add(dtHeader)
                dsEventLogs.Tables.Add(dtDetail_1)
                dsEventLogs.Tables.Add(dtDetail_2)
                'Set DataRelation
                dsEventLogs.Relations.Add("MRBT1", dtHeader.Columns("MealDate"), dtDetail_1.Columns("MealDate"))
                ' MealType is unique in dtDetail_1 only when each code has a single name. Every
                ' child MealType comes from the same filtered rows, so it has a parent.
                dsEventLogs.Relations.Add("MRBT2", dtDetail_1.Columns("MealType"), dtDetail_2.Columns("MealType"))

                'Show Report ByMealType
                Me.lcMealReportByDateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByIndi_DateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByIndi_MealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.lcMealReportByMealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' The grid is cleared, then bound to the summary table. The meal-type and per-day
                ' levels are reached through the MRBT relations.
                grdMealReportByMealType.DataSource = Nothing
                gvMealReportByMealType1.BeginUpdate()
                grdMealReportByMealType.DataSource = dsEventLogs.Tables(0).DefaultView
                With gvMealReportByMealType1
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "MealCount"
                        .Columns(2).FieldName = "MealPrice"

                        .Columns(0).Caption = grd1401
                        .Columns(1).Caption = grd1402
                        .Columns(2).Caption = grd1403

                        .Columns(2).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(2).DisplayFormat.FormatString = "c"

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByMealType1.EndUpdate()

                ' The second view hides MealDate and the MealType code, which leaves the meal type
                ' name, count and price visible under captions grd1411 to grd1413.
                gvMealReportByMealType2.BeginUpdate()
                With gvMealReportByMealType2
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "MealType"
                        .Columns(2).FieldName = "MealTypeName"
                        .Columns(3).FieldName = "MealCount"
                        .Columns(4).FieldName = "MealPrice"

                        .Columns(2).Caption = grd1411
                        .Columns(3).Caption = grd1412
                        .Columns(4).Caption = grd1413

                        .Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(4).DisplayFormat.FormatString = "c"
                        .Columns(0).Visible = False
                        .Columns(1).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByMealType2.EndUpdate()


                ' The third view also hides MealTypeName, since the parent row already shows it.
                ' Its caption grd1411 is set anyway and the visible columns are day, count and
                ' price.
                gvMealReportByMealType3.BeginUpdate()
                With gvMealReportByMealType3
                    .OptionsBehavior.Editable = False
                    Try
                        .Columns(0).FieldName = "MealDate"
                        .Columns(1).FieldName = "MealType"
                        .Columns(2).FieldName = "MealTypeName"
                        .Columns(3).FieldName = "LogDate"
                        .Columns(4).FieldName = "MealCount"
                        .Columns(5).FieldName = "MealPrice"

                        .Columns(2).Caption = grd1411
                        .Columns(3).Caption = grd1421
                        .Columns(4).Caption = grd1422
                        .Columns(5).Caption = grd1423

                        .Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        .Columns(5).DisplayFormat.FormatString = "c"
                        .Columns(0).Visible = False
                        .Columns(1).Visible = False
                        .Columns(2).Visible = False

                        .BestFitColumns()
                    Catch
                    End Try

                End With
                gvMealReportByMealType3.EndUpdate()

            End If

        Finally
            ' The Finally block runs on every exit from the Try, including an exception from a
            ' query or from Relations.Add, so the dialog is always disposed before the method
            ' returns.
            If Not _waitForm Is Nothing Then
                _waitForm.Dispose()
            End If
        End Try

        ' The cursor is reset to the default only when the Try block completes without an
        ' exception. An exception that propagates out of the method skips this line.
        Cursor.Current = Cursors.Default

    End Sub

#End Region

End Class
