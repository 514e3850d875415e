' Builds a time attendance report and colours its result cells. The preview button reads the date
' range, the attendance types, the company, department and cardholder filters, and the name and ID
' boxes from the form, and builds a SQL query on Time_WorkDayResult. It binds the result to
' gvTAReport1, captions its columns by position and restores a saved layout. In both checked
' lists, item 0 acts as a toggle for the whole list, and the preview treats a checked item 0 as no
' filter. Row and cell style handlers shared by gvTAResult and gvTAReport1 colour times and result
' flags from each row's own values. Changing the company or department refills the cardholder list
' from Data_Person.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors


Partial Public Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Time Attendance Report"

    Private Sub btEvtReportPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEvtReportPreview.Click

        Dim bTATypeAll As Boolean
        Dim bTAReportCardHolderAll As Boolean
        Dim bCheckedATTypeCountOK As Boolean
        Dim bCheckedNameCountOK As Boolean
        ' Each array starts with one element and is resized to the number of checked items,
        ' excluding item 0. It holds the list indexes of those items, which are later turned into
        ' OR terms.
        Dim nCheckedATTypeState(0) As Integer
        Dim nCheckedNameState(0) As Integer
        Dim ds As New DataSet

        ' The report is skipped if a date box is empty or cannot be parsed.
        If Not IsDate(dtTAReportStartDate.Text) OrElse Not IsDate(dtTAReportEndDate.Text) Then Return

        ' Runs before the grid is cleared and rebound. The layout restored after binding is read
        ' from the GridLayout folder under the startup path.
        SaveGridLayout()

        Dim strWaitDialogTitle = msg0902   'wait dialog title
        Dim strWaitDialogText = msg0901   'wait dialog text
        Using wdDepartment As New DevExpress.Utils.WaitDialogForm(strWaitDialogTitle, strWaitDialogText, New Size(1200, 80))

            Cursor.Current = Cursors.WaitCursor

            Me.grdTAReport1.DataSource = Nothing

            ' Both bounds are converted with ConvertDateToString and compared as strings against
            ' WorkingDateString, so the range includes both ends. This only sorts correctly if
            ' that format orders like dates.
            Dim strSTART As String = ConvertDateToString(CDate(Me.dtTAReportStartDate.Text))
            Dim strEND As String = ConvertDateToString(CDate(Me.dtTAReportEndDate.Text))


            Dim _strSTART As String = Me.dtTAReportStartDate.Text
            Dim _strEND As String = Me.dtTAReportEndDate.Text

            'Check if no AT Type selected then select ALL by default
            If Me.clbTATypeList.CheckedItemsCount = 0 Then Me.clbTATypeList.Items.Item(0).CheckState = CheckState.Checked

            ' After the line above, the count is zero only if the list has no items at all.
            bCheckedATTypeCountOK = IIf(Me.clbTATypeList.CheckedItemsCount <> 0, True, False)
            bTATypeAll = IIf(Me.clbTATypeList.Items.Item(0).CheckState = CheckState.Checked, True, False)
            If (Not bTATypeAll) Then
                ' Item 0 is unchecked here, so the checked count equals the number of checked
                ' items from index 1 on. For example, if items 2 and 4 are checked, the array
                ' becomes (2, 4).
                ReDim nCheckedATTypeState(clbTATypeList.CheckedItemsCount - 1)
                Dim i As Integer = 0
                For j As Integer = 1 To Me.clbTATypeList.ItemCount - 1
                    If Me.clbTATypeList.Items.Item(j).CheckState = CheckState.Checked Then
                        nCheckedATTypeState(i) = j : i += 1
                    End If
                Next
            End If

            ' If no cardholder is checked, for example when the list was cleared because company
            ' and department are both empty, both flags stay False and no name filter is added.
            If Me.clbTAReportCardHolderList.CheckedItemsCount <> 0 Then
                bTAReportCardHolderAll = IIf(Me.clbTAReportCardHolderList.Items.Item(0).CheckState = CheckState.Checked, True, False)
                bCheckedNameCountOK = IIf(Me.clbTAReportCardHolderList.CheckedItemsCount <> 0, True, False)
                If (Not bTAReportCardHolderAll) And (bCheckedNameCountOK) Then
                    ReDim nCheckedNameState(clbTAReportCardHolderList.CheckedItemsCount - 1)
                    Dim i As Integer = 0
                    For j As Integer = 1 To Me.clbTAReportCardHolderList.ItemCount - 1
                        If Me.clbTAReportCardHolderList.Items.Item(j).CheckState = CheckState.Checked Then
                            nCheckedNameState(i) = j : i += 1
                        End If
                    Next
                End If
            End If

            Dim strSql As String
            strSql = "SELECT WorkingDate, PersonID ,WorkPersonName,WorkCompanyName,WorkDepartmentName,WorkTitleName,"
            strSql = strSql & "WorkInDateTime,WorkOutDateTime,WorkResult,WorkLateTime,WorkEarlyLeaveTime,WorkEarlyTime,WorkLateLeaveTime,WorkOverTime,WorkExceptionTime,WorkTotalTime,"
            strSql = strSql & "WorkResultLate,WorkResultEarlyOut,WorkResultEarlyIn,WorkResultNormalOut,WorkResultLateOut,WorkResultNightWorkOK,WorkResultDayWorkOK"
            strSql = strSql & " FROM Time_WorkDayResult"

            Dim strQuery As String
            strQuery = " WHERE"
            ' Every value put into the query has its single quotes doubled and uses an N prefix,
            ' so it is a Unicode literal.
            strQuery = strQuery & " WorkingDateString >= N'" & Replace(strSTART, "'", "''") & "'"
            strQuery = strQuery & " AND WorkingDateString <= N'" & Replace(strEND, "'", "''") & "'"

            ' Each checked type becomes one OR term inside one parenthesised AND. With two types
            ' checked, this gives " AND ((WorkResult = N'a') OR (WorkResult = N'b'))", where a and
            ' b stand for the item texts.
            If (Not bTATypeAll) And (bCheckedATTypeCountOK) Then
                strQuery = strQuery & " AND ("
                For i As Integer = 0 To nCheckedATTypeState.GetLength(0) - 1
                    If i > 0 Then strQuery = strQuery & " OR "
                    strQuery = strQuery & "(WorkResult = N'" & Replace(clbTATypeList.Items.Item(nCheckedATTypeState(i)).ToString, "'", "''") & "')"
                Next
                strQuery = strQuery & ")"
            End If

            ' The test uses the untrimmed text, but the trimmed text is what gets compared to
            ' WorkCompanyName. The department filter below works the same way.
            If cbeTAReportCompany.Text <> "" Then
                strQuery = strQuery & " AND WorkCompanyName = N'" & Replace(Me.cbeTAReportCompany.Text.Trim, "'", "''") & "'"
            End If

            If cbeTAReportDepartment.Text <> "" Then
                strQuery = strQuery & " AND WorkDepartmentName = N'" & Replace(Me.cbeTAReportDepartment.Text.Trim, "'", "''") & "'"
            End If

            ' The list texts come from Data_Person.PersonLastName and are matched here against
            ' WorkPersonName.
            If (Not bTAReportCardHolderAll) And (bCheckedNameCountOK) Then
                strQuery = strQuery & " AND ("
                For i As Integer = 0 To nCheckedNameState.GetLength(0) - 1
                    If i > 0 Then strQuery = strQuery & " OR "
                    strQuery = strQuery & "WorkPersonName = N'" & Replace(clbTAReportCardHolderList.Items.Item(nCheckedNameState(i)).ToString, "'", "''") & "'"
                Next
                strQuery = strQuery & ")"
            End If

            ' The name box adds a separate AND, so with both set, a row must match the checked
            ' list and this exact name.
            If Me.teTAReportCardHolderName.Text.Trim <> "" Then
                strQuery = strQuery & " AND WorkPersonName = N'" & Replace(Me.teTAReportCardHolderName.Text.Trim, "'", "''") & "'"
            End If

            If Me.teTAReportPersonID.Text.Trim <> "" Then
                strQuery = strQuery & " AND PersonID = N'" & Replace(Me.teTAReportPersonID.Text.Trim, "'", "''") & "'"
            End If
            strSql = strSql & strQuery & " ORDER BY WorkingDate, WorkCompanyName, WorkDepartmentName, WorkPersonName"

            ' Only Tables(0) of the returned set is used. The dataset table name is "TAReport".
            ds = CyteTecon.DatabaseHelper.cmdGetDataSet(strSql, "TAReport")

            Me.gvTAReport1.BeginUpdate()
            Me.grdTAReport1.DataSource = ds.Tables(0).DefaultView

            ' Captions are set by position, and positions follow the SELECT list: 0 is
            ' WorkingDate, 8 is WorkResult and 22 is WorkResultDayWorkOK. Reordering the SELECT
            ' changes which caption lands on which column. The hidden columns are 14
            ' (WorkExceptionTime) and 19 (WorkResultNormalOut).
            With Me.gvTAReport1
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
                'For Day Work
                .Columns(16).Caption = itm0402
                .Columns(17).Caption = col0418
                .Columns(18).Caption = col0417
                'Hide unnecessary columns
                .Columns(19).Caption = col0419
                .Columns(20).Caption = col0420
                .Columns(21).Caption = col0422
                .Columns(22).Caption = col0421
                .Columns(19).Visible = False
                .Columns(14).Visible = False
                .BestFitColumns()

            End With

            Me.gvTAReport1.EndUpdate()

            'Restore the grid layout including the column sort order
            Try
                ' The saved layout is applied after the captions and visibility above, so it can
                ' override them. If the file is missing or unreadable, the exception is swallowed,
                ' the defaults above stay, and group expansion and clearing the find text are
                ' skipped.
                gvTAReport1.RestoreLayoutFromXml(Application.StartupPath & "\GridLayout\BrabeLix_grdTAReport1.xml")
                'Expand all groups
                Me.gvTAReport1.ExpandAllGroups()
                Me.gvTAReport1.FindFilterText = ""
            Catch
            End Try

        End Using
        ' Runs after the wait dialog is disposed by End Using. The early return for bad dates
        ' exits before the wait cursor is set, so nothing needs resetting in that case.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Only item 0 is handled: checking it checks every item, and unchecking it unchecks every
    ''' item. Checking other items by hand leaves item 0 as it is.
    ''' </summary>
    Private Sub clbTATypeList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbTATypeList.ItemCheck
        If e.Index = 0 Then
            If Me.clbTATypeList.Items(0).CheckState = CheckState.Checked Then
                Me.clbTATypeList.CheckAll()
            Else
                Me.clbTATypeList.UnCheckAll()
            End If
        End If
    End Sub

    Private Sub clbTAReportCardHolderList_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbTAReportCardHolderList.ItemCheck
        If e.Index = 0 Then
            If Me.clbTAReportCardHolderList.Items(0).CheckState = CheckState.Checked Then
                Me.clbTAReportCardHolderList.CheckAll()
            Else
                Me.clbTAReportCardHolderList.UnCheckAll()
            End If
        End If
    End Sub

    Private Sub TabbedControlGroup1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabbedControlGroup1.Click
        ' The week rule and holiday lists are reloaded every time the group is clicked while tab
        ' page 3 is selected.
        If TabbedControlGroup1.SelectedTabPageIndex = 3 Then
            Call modWeekWorkTimeRule.SetWeekTimeRuleList()
            Call modWeekWorkTimeRule.SetWorkHolidayList()
        End If
    End Sub

#End Region

#Region "DayWork"

    ''' <summary>
    ''' Colours are set on each column's AppearanceCell, not on the event's own appearance. A rule
    ''' applied for one row can therefore show in every row of that column.
    ''' </summary>
    Private Sub gvTAResult_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvTAResult.RowStyle, gvTAReport1.RowStyle
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender

            ' Negative handles belong to group and other non-data rows, which have no cell values
            ' to read.
            If (e.RowHandle >= 0) Then
                Dim WorkResultLate As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResultLate"))
                Dim WorkResultEarlyOut As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResultEarlyOut"))

                Dim WorkResult As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResult"))
                Dim WorkResultDayWorkOK As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResultDayWorkOK"))

                ' The trimmed display text of WorkResult picks the rule. itm0401 uses the label
                ' colour, itm0403 makes the out time and result red, and any other value is
                ' checked against the late and early-out flags.
                Select Case Trim(WorkResult)
                    Case itm0401 'OK
                        Dim color1 As Color = lbTitle.ForeColor
                        View.Columns("WorkInDateTime").AppearanceCell.ForeColor = color1
                        View.Columns("WorkOutDateTime").AppearanceCell.ForeColor = color1
                        View.Columns("WorkResult").AppearanceCell.ForeColor = color1
                    Case itm0403 'Exception
                        Dim color2 As Color = Color.Red
                        View.Columns("WorkInDateTime").AppearanceCell.ForeColor = lbTitle.ForeColor
                        View.Columns("WorkOutDateTime").AppearanceCell.ForeColor = color2
                        View.Columns("WorkResult").AppearanceCell.ForeColor = color2
                    Case Else
                        Dim color1 As Color = lbTitle.ForeColor
                        View.Columns("WorkInDateTime").AppearanceCell.ForeColor = color1
                        View.Columns("WorkOutDateTime").AppearanceCell.ForeColor = color1
                        View.Columns("WorkResult").AppearanceCell.ForeColor = color1

                        If WorkResultLate = "O" Then
                            Dim color2 As Color = Color.Gold
                            View.Columns("WorkInDateTime").AppearanceCell.ForeColor = color2
                            View.Columns("WorkResult").AppearanceCell.ForeColor = color2
                            View.Columns("WorkResultLate").AppearanceCell.ForeColor = color2
                        End If
                        ' This runs after the late check, so when both flags are "O", the
                        ' WorkResult column ends up dark orange rather than gold.
                        If WorkResultEarlyOut = "O" Then
                            Dim color2 As Color = Color.DarkOrange
                            View.Columns("WorkOutDateTime").AppearanceCell.ForeColor = color2
                            View.Columns("WorkResult").AppearanceCell.ForeColor = color2
                            View.Columns("WorkResultEarlyOut").AppearanceCell.ForeColor = color2
                        End If
                End Select

                ' This runs after the Select, for every data row: "X" in WorkResultDayWorkOK is
                ' red, and anything else returns to the label colour.
                If WorkResultDayWorkOK = "X" Then
                    Dim color3 As Color = Color.Red
                    View.Columns("WorkResultDayWorkOK").AppearanceCell.ForeColor = color3
                Else

                    Dim color1 As Color = lbTitle.ForeColor
                    View.Columns("WorkResultDayWorkOK").AppearanceCell.ForeColor = color1
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fore colour of each result cell from its own row's values.
    ''' </summary>
    Private Sub gvTAResult_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvTAResult.RowCellStyle, gvTAReport1.RowCellStyle
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Group rows and calls without a column leave the appearance unchanged.
            If e.RowHandle < 0 OrElse e.Column Is Nothing Then Exit Sub
            Dim strField As String = e.Column.FieldName
            ' Every handled cell starts from the label colour, so a cell with no flag set always
            ' gets the default colour rather than a leftover one.
            Dim cellColor As Color = lbTitle.ForeColor
            Select Case strField
                Case "WorkResultDayWorkOK"
                    If View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResultDayWorkOK")) = "X" Then cellColor = Color.Red
                Case "WorkInDateTime", "WorkOutDateTime", "WorkResult", "WorkResultLate", "WorkResultEarlyOut"
                    Dim bLate As Boolean = (View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResultLate")) = "O")
                    Dim bEarlyOut As Boolean = (View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResultEarlyOut")) = "O")
                    ' All three values are read from the same row as the cell, so each cell is
                    ' coloured only by its own row.
                    Select Case Trim(View.GetRowCellDisplayText(e.RowHandle, View.Columns("WorkResult")))
                        Case itm0401 'OK
                        Case itm0403 'Exception
                            If strField = "WorkOutDateTime" OrElse strField = "WorkResult" Then cellColor = Color.Red
                        Case Else
                            If bLate AndAlso (strField = "WorkInDateTime" OrElse strField = "WorkResult" OrElse strField = "WorkResultLate") Then cellColor = Color.Gold
                            ' Applied after the gold rule, so a WorkResult cell whose row is both
                            ' late and early out is dark orange.
                            If bEarlyOut AndAlso (strField = "WorkOutDateTime" OrElse strField = "WorkResult" OrElse strField = "WorkResultEarlyOut") Then cellColor = Color.DarkOrange
                    End Select
                ' Cells in any other column keep whatever appearance the grid gave them.
                Case Else
                    Exit Sub
            End Select
            e.Appearance.ForeColor = cellColor
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Change the report's left panel cardholder list dynamicly"

    ''' <summary>
    ''' Both the company and department handlers pass the current text of both boxes, so changing
    ''' either one refilters on both.
    ''' </summary>
    Private Sub cbeTAReportCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeTAReportCompany.SelectedIndexChanged

        Dim strCompanyName As String = Me.cbeTAReportCompany.Text.Trim
        Dim strDepartmentName As String = Me.cbeTAReportDepartment.Text.Trim

        Call DisplayReportCardHolderList(strCompanyName, strDepartmentName, "TA Report Card Holder")

    End Sub

    Private Sub cbeTAReportDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeTAReportDepartment.SelectedIndexChanged

        Dim strCompanyName As String = Me.cbeTAReportCompany.Text.Trim
        Dim strDepartmentName As String = Me.cbeTAReportDepartment.Text.Trim

        Call DisplayReportCardHolderList(strCompanyName, strDepartmentName, "TA Report Card Holder")

    End Sub

    ''' <summary>
    ''' Only the "TA Report Card Holder" case is handled. Any other report type string leaves every
    ''' list unchanged.
    ''' </summary>
    Private Sub DisplayReportCardHolderList(ByVal strCompanyName As String, ByVal strDepartmentName As String, ByVal strReportType As String)

        Dim clbxSelectCardholder As DevExpress.XtraEditors.CheckedListBoxControl
        Select Case strReportType
            Case "TA Report Card Holder"
                clbxSelectCardholder = Me.clbTAReportCardHolderList

                ' With both filters empty, the list is cleared without the "all" entry. A later
                ' preview then finds nothing checked and adds no cardholder filter.
                If strCompanyName = "" And strDepartmentName = "" Then
                    clbxSelectCardholder.Items.Clear()
                    Exit Sub
                Else
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    clbxSelectCardholder.BeginUpdate()

                    clbxSelectCardholder.Items.Clear()
                    ' citAll always sits at index 0. The ItemCheck handler and the preview both
                    ' rely on that position for select-all.
                    clbxSelectCardholder.Items.Add(citAll)

                    Dim strSQL As String

                    strSQL = "SELECT PersonLastName FROM Data_Person"
                    ' The constant condition lets each optional filter below start with " AND ",
                    ' whichever of them is present.
                    strSQL = strSQL & " WHERE 1=1"

                    If strCompanyName <> "" Then
                        strSQL = strSQL & " AND CompanyName = N'" & Replace(strCompanyName, "'", "''") & "'"
                    End If

                    If strDepartmentName <> "" Then
                        strSQL = strSQL & " AND DepartmentName = N'" & Replace(strDepartmentName, "'", "''") & "'"
                    End If

                    strSQL = strSQL & " ORDER BY PersonLastName"

                    ' If the reader is Nothing, the list keeps only the citAll entry. Each
                    ' returned row adds one item, so repeated last names appear as separate items.
                    Dim dr As OleDbDataReader = CyteTecon.DatabaseHelper.cmdExcuteReader(strSQL)

                    If (dr IsNot Nothing) Then
                        While dr.Read()
                            clbxSelectCardholder.Items.Add(dr("PersonLastName").ToString)
                        End While
                        dr.Close()
                    End If

                    ' Checking everything, including item 0, makes the default preview treat the
                    ' cardholder filter as all, so it adds no name condition.
                    clbxSelectCardholder.CheckAll()
                    clbxSelectCardholder.EndUpdate()
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                End If
        End Select

    End Sub

#End Region


End Class
