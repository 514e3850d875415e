' Event handlers on the main form hand each tab's work to a helper module that owns that tab's
' data. On the holiday, weekly schedule and work-exception tabs, a record is built from the form's
' controls, checked by the module's validation and name-duplicate checks, and then passed to
' NewData or SaveData. Which of the two is called depends on a module-level flag that the matching
' New button sets to True. Edits and deletes take the record ID and name from the module's global
' fields. The search tab fills modSearch.SearchedDataSource from prefix queries and, on
' double-click, opens the matching tab, and a report button previews a grid through
' PrintableComponentLink.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic

Imports ZENMELIN.APIProcedure
Imports ZENMELIN.DatabaseProc
Imports System.Resources
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Imports System.Drawing.Printing

Partial Public Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Together with chkFreeWorkMode_CheckedChanged this keeps the two work-mode boxes mutually
    ''' exclusive and enables only the matching time editors. Work happens only on the transition to
    ''' Checked, so unchecking a box directly leaves the editors in their current state.
    ''' </summary>
    Private Sub chkRegularWorkMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegularWorkMode.CheckedChanged
        If chkRegularWorkMode.CheckState = CheckState.Checked Then
            tmStartWorkS.Enabled = True
            tmStartWorkE.Enabled = True

            tmLeaveWorkS.Enabled = True
            tmLeaveWorkE.Enabled = True

            lbHM_03.Enabled = True
            lbHM_04.Enabled = True

            ' Unchecking the other box fires its CheckedChanged, but that handler does nothing for
            ' the Unchecked state, so the two handlers do not call each other in a loop.
            chkFreeWorkMode.CheckState = CheckState.Unchecked

            tmBasicWorkingHour.Enabled = False
            lbHM_05.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the regular-mode handler: checking free mode enables only the basic working
    ''' hour editor and its label, and disables the start and leave time ranges.
    ''' </summary>
    Private Sub chkFreeWorkMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFreeWorkMode.CheckedChanged
        If chkFreeWorkMode.CheckState = CheckState.Checked Then
            tmBasicWorkingHour.Enabled = True
            lbHM_05.Enabled = True

            chkRegularWorkMode.CheckState = CheckState.Unchecked

            tmStartWorkS.Enabled = False
            tmStartWorkE.Enabled = False

            tmLeaveWorkS.Enabled = False
            tmLeaveWorkE.Enabled = False

            lbHM_03.Enabled = False
            lbHM_04.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Validation runs first through the module and then through IsDate, so the module never
    ''' receives a date string that cannot be parsed.
    ''' </summary>
    Private Sub btAddHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddHoliday.Click
        Dim holidayItem As modWorkHoliday.Holiday = Nothing

        ' Both fields are read from the control text at click time, so the date is the editor's
        ' displayed text rather than a DateTime value.
        holidayItem.strHolidayName = tbHolidayName.Text
        holidayItem.strHolidayDate = deHolidayDate.Text

        If modWorkHoliday.CheckValidationForAdd(holidayItem) = False Then Return
        ' A date box that is empty or cannot be parsed adds nothing.
        If Not IsDate(holidayItem.strHolidayDate) Then Return

        ' The name and date are passed as two separate strings rather than as the structure.
        modWorkHoliday.AddHolidayList(holidayItem.strHolidayName, holidayItem.strHolidayDate)
    End Sub

    Private Sub btReomveHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReomveHoliday.Click
        modWorkHoliday.RemoveHolidayList()
    End Sub

    Private Sub btWorkHolidayNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkHolidayNew.Click
        ' The flag must be set before InitControl and before Save, because btWorkHolidaySave_Click
        ' reads it to choose between a new ID with NewData and the global ID with SaveData.
        modWorkHoliday.bHolidayNew = True
        modWorkHoliday.InitControl()
    End Sub

    Private Sub btWorkHolidaySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkHolidaySave.Click
        Dim holidayItem As modWorkHoliday.Holiday = Nothing

        'setup holiday record
        If modWorkHoliday.bHolidayNew = True Then
            ' A new group gets one more than the current largest ID; for example, if GetMaxID
            ' returns 7, the new record is saved with ID 8.
            holidayItem.ID = modWorkHoliday.GetMaxID() + 1
        Else
            ' When editing, the ID comes from the module's global field rather than from any
            ' control on the form.
            holidayItem.ID = modWorkHoliday.gHolidayGlobalID
        End If
        holidayItem.strHolidayGroupName = tbWorkHolidayName.Text

        'check validation
        If modWorkHoliday.CheckValidation(holidayItem) = False Then Return

        'check new duplicate
        If modWorkHoliday.bHolidayNew = True Then
            ' A new name is checked against all existing names, and a hit shows a message and ends
            ' the handler before anything is written.
            If modWorkHoliday.CheckNameDuplicate(holidayItem.strHolidayGroupName) = True Then MsgBox(modSearch.msg0022, vbInformation, "VantagePoint") : Return
        Else
            ' An edited name is checked for duplicates only when it differs from the stored global
            ' name, so resaving "Summer" as "Summer" does not match itself, while renaming it to
            ' an existing "Winter" is rejected.
            If modWorkHoliday.gHolidayGlobalName <> holidayItem.strHolidayGroupName Then
                If modWorkHoliday.CheckNameDuplicate(holidayItem.strHolidayGroupName) = True Then MsgBox(modSearch.msg0022, vbInformation, "VantagePoint") : Return
            End If
        End If

        'check for new or update
        If modWorkHoliday.bHolidayNew = True Then
            'new record
            modWorkHoliday.NewData(holidayItem)
        Else
            'edit record
            modWorkHoliday.SaveData(holidayItem)
        End If
    End Sub

    ''' <summary>
    ''' The record is built only so CheckValidation can inspect it; the delete itself uses
    ''' gHolidayGlobalID directly.
    ''' </summary>
    Private Sub btWorkHolidayDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkHolidayDelete.Click
        Dim holidayItem As modWorkHoliday.Holiday = Nothing

        'setup holiday record
        holidayItem.ID = modWorkHoliday.gHolidayGlobalID
        holidayItem.strHolidayGroupName = tbWorkHolidayName.Text

        'check validation
        If modWorkHoliday.CheckValidation(holidayItem) = False Then Return

        modWorkHoliday.DeleteData(modWorkHoliday.gHolidayGlobalID)
    End Sub

    ''' <summary>
    ''' Marking each key press as handled stops typed characters from reaching the day combo boxes
    ''' below, so their text changes only by choosing from the list; Save later converts that text
    ''' into IDs.
    ''' </summary>
    Private Sub cbMonday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbMonday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbTuesday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTuesday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbWednesday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbWednesday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbThursday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbThursday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbFriday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFriday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbSaturday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbSaturday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbSunday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbSunday.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbHoliday_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbHoliday.KeyPress
        e.Handled = True
    End Sub

    Private Sub btAddPersonWeekRule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddPersonWeekRule.Click
        ' Both person-list buttons leave all the work, including reading the current selection, to
        ' modWeekWorkTimeRule.
        modWeekWorkTimeRule.AddPersonToWorkRuleList()
    End Sub

    Private Sub btRemovePersonWeekRule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemovePersonWeekRule.Click
        modWeekWorkTimeRule.RemovePersonFromWorkRuleList()
    End Sub

    Private Sub btWorkScheduleNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkScheduleNew.Click
        ' This sets the same kind of new-record flag as the holiday tab; btWorkScheduleSave_Click
        ' reads it to choose between GetMaxID plus one and gWeekTimeRuleGlobalID.
        modWeekWorkTimeRule.bWeekTimeRuleNew = True
        modWeekWorkTimeRule.InitControl()
    End Sub

    Private Sub btWorkScheduleSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkScheduleSave.Click
        Dim weekTimeRuleItem As modWeekWorkTimeRule.WeekTimeRule = Nothing

        'setup weekTimRule record
        If modWeekWorkTimeRule.bWeekTimeRuleNew = True Then
            weekTimeRuleItem.ID = modWeekWorkTimeRule.GetMaxID() + 1
        Else
            weekTimeRuleItem.ID = modWeekWorkTimeRule.gWeekTimeRuleGlobalID
        End If

        weekTimeRuleItem.strWeekTimeRuleName = tbWorkScheduleName.Text
        ' Each day's combo text is turned into a time rule ID, and that ID is stored as a string
        ' in the matching str...RuleName field. The fields therefore hold IDs, not the displayed
        ' names.
        weekTimeRuleItem.strMonRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbMonday.Text))
        weekTimeRuleItem.strTueRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbTuesday.Text))
        weekTimeRuleItem.strWedRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbWednesday.Text))
        weekTimeRuleItem.strThrRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbThursday.Text))
        weekTimeRuleItem.strFriRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbFriday.Text))
        weekTimeRuleItem.strSatRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbSaturday.Text))
        weekTimeRuleItem.strSunRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbSunday.Text))
        weekTimeRuleItem.strHolRuleName = CStr(modWeekWorkTimeRule.GetTimeRuleID(cbHoliday.Text))
        ' The holiday work-off entry is looked up through GetWorkOffDayID, not GetTimeRuleID,
        ' because it refers to a work-off day group.
        weekTimeRuleItem.strHolWorkOffID = CStr(modWeekWorkTimeRule.GetWorkOffDayID(cbWorkHoliday.Text))

        'check validation
        If modWeekWorkTimeRule.CheckValidation(weekTimeRuleItem) = False Then Return

        'check new duplicate
        If modWeekWorkTimeRule.bWeekTimeRuleNew = True Then
            ' Duplicate handling matches the holiday save: new names are always checked, and
            ' edited names only when they differ from gWeekTimeRuleGlobalName.
            If modWeekWorkTimeRule.CheckNameDuplicate(weekTimeRuleItem.strWeekTimeRuleName) = True Then MsgBox(modSearch.msg0022, vbInformation, "VantagePoint") : Return
        Else
            If modWeekWorkTimeRule.gWeekTimeRuleGlobalName <> weekTimeRuleItem.strWeekTimeRuleName Then
                If modWeekWorkTimeRule.CheckNameDuplicate(weekTimeRuleItem.strWeekTimeRuleName) = True Then MsgBox(modSearch.msg0022, vbInformation, "VantagePoint") : Return
            End If
        End If

        'check for new or update
        If modWeekWorkTimeRule.bWeekTimeRuleNew = True Then
            'new record
            modWeekWorkTimeRule.NewData(weekTimeRuleItem)
        Else
            'edit record
            modWeekWorkTimeRule.SaveData(weekTimeRuleItem)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other delete buttons, this one skips CheckValidation; the only guard is a
    ''' non-empty schedule name.
    ''' </summary>
    Private Sub btWorkScheduleDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkScheduleDelete.Click
        Dim weekTimeRuleItem As modWeekWorkTimeRule.WeekTimeRule = Nothing

        'setup weekTimRule record
        weekTimeRuleItem.ID = modWeekWorkTimeRule.gWeekTimeRuleGlobalID
        weekTimeRuleItem.strWeekTimeRuleName = tbWorkScheduleName.Text

        If weekTimeRuleItem.strWeekTimeRuleName <> "" Then
            ' The ID passed in is the global one, not the weekTimeRuleItem built above.
            modWeekWorkTimeRule.DeleteData(modWeekWorkTimeRule.gWeekTimeRuleGlobalID)
        End If
    End Sub

    Private Sub btPersonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonSearch.Click
        ' Both buttons here open shared form instances modally, and this handler waits until the
        ' dialog closes.
        My.Forms.PersonSearch.ShowDialog()
    End Sub

    Private Sub btWorkExceptionCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionCode.Click
        My.Forms.WorkExceptionManagement.ShowDialog()
    End Sub

    Private Sub btAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddItem.Click
        ' GetPersonInfo must succeed first because it fills modWorkException.gPersonInfo, whose
        ' fields are read below. An unknown name shows a message and ends the handler before the
        ' exception code is checked.
        If modWorkException.GetPersonInfo(tbPersonName.Text) = False Then MsgBox(modSearch.msg0004, vbInformation, "VantagePoint") : Return

        If cbWorkExceptionCode.Text = "" Then MsgBox(modSearch.msg0003, vbInformation, "VantagePoint") : Return

        ' The exception is passed twice, as an ID looked up from the combo text and as that text
        ' itself. The date is passed as the editor's displayed text.
        modWorkException.AddPersonToWorkExceptionList(modWorkException.gPersonInfo.strPersonID, modWorkException.gPersonInfo.strPersonName, modWorkException.gPersonInfo.strPersonCompany, modWorkException.gPersonInfo.strPersonDepartment, modWorkException.gPersonInfo.strPersonTitle,
                                           dtWorkExceptionDateS.Text, CStr(modWorkException.GetWorkExceptionID(cbWorkExceptionCode.Text)), cbWorkExceptionCode.Text)
    End Sub

    Private Sub btWorkExceptionNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionNew.Click
        modWorkException.bWorkExceptionNew = True
        modWorkException.InitControl()
    End Sub

    Private Sub btWorkExceptionSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionSave.Click
        Dim workExceptionItem As modWorkException.WorkException = Nothing

        'setup work exception record
        If modWorkException.bWorkExceptionNew = True Then
            ' The ID and duplicate logic match the holiday save, with msg0005 as the duplicate
            ' message.
            workExceptionItem.ID = modWorkException.GetMaxID() + 1
        Else
            workExceptionItem.ID = modWorkException.gWorkExceptionGlobalID
        End If
        workExceptionItem.strExceptionName = tbWorkExceptionName.Text

        'check validation
        If modWorkException.CheckValidation(workExceptionItem) = False Then Return

        'check new duplicate
        If modWorkException.bWorkExceptionNew = True Then
            If modWorkException.CheckNameDuplicate(workExceptionItem.strExceptionName) = True Then MsgBox(modSearch.msg0005, vbInformation, "VantagePoint") : Return
        Else
            If modWorkException.gWorkExceptionGlobalName <> workExceptionItem.strExceptionName Then
                If modWorkException.CheckNameDuplicate(workExceptionItem.strExceptionName) = True Then MsgBox(modSearch.msg0005, vbInformation, "VantagePoint") : Return
            End If
        End If

        'check for new or update
        If modWorkException.bWorkExceptionNew = True Then
            'new record
            modWorkException.NewData(workExceptionItem)
        Else
            'edit record
            modWorkException.SaveData(workExceptionItem)
        End If
    End Sub

    ''' <summary>
    ''' As with the holiday delete, the record exists only for CheckValidation; DeleteData receives
    ''' gWorkExceptionGlobalID.
    ''' </summary>
    Private Sub btWorkExceptionDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkExceptionDelete.Click
        Dim workExceptionItem As modWorkException.WorkException = Nothing

        'setup work exception record
        workExceptionItem.ID = modWorkException.gWorkExceptionGlobalID
        workExceptionItem.strExceptionName = tbWorkExceptionName.Text

        'check validation
        If modWorkException.CheckValidation(workExceptionItem) = False Then Return

        modWorkException.DeleteData(modWorkException.gWorkExceptionGlobalID)
    End Sub

    Private Sub btWorkDatGeneration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWorkDatGeneration.Click
        ' The reader setup is loaded before the dates are checked, so it runs even when generation
        ' is then skipped.
        modWorkDataGeneration.GetSetupTaReaderInfo()
        Dim strDateS, strDateE As String

        ' Generation is skipped if a date box is empty or cannot be parsed. The start
        ' date is not checked against the end date.
        If Not IsDate(dtWorkDataDateS.Text) OrElse Not IsDate(dtWorkDataDateE.Text) Then Return
        ' CDate is safe to call here only because the IsDate test above has already returned for
        ' unparsable text; the module then formats each date as a string.
        strDateS = modWorkDataGeneration.ConvertDateToString(CDate(dtWorkDataDateS.Text))
        strDateE = modWorkDataGeneration.ConvertDateToString(CDate(dtWorkDataDateE.Text))

        modWorkDataGeneration.StartDataGeneration(strDateS, strDateE)
    End Sub

    Private Sub btSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSearch.Click
        Dim strQuery, strKeyword As String

        strQuery = ""
        ' Single quotes are doubled so the keyword stays inside the N'...' literal; for example,
        ' O'Neil becomes O''Neil and the condition reads Like N'O''Neil%'. An empty box gives Like
        ' N'%', which matches every non-null name.
        strKeyword = Replace(tbSearch.Text, "'", "''")

        ' Results from every query below are appended to this shared list, so it is cleared first
        ' to drop the previous search.
        modSearch.SearchedDataSource.Clear()

        'check value of combobox
        If (cbSearchType.SelectedIndex = 0) Then
            'timerule
            strQuery = "SELECT TimeRuleID, TimeRuleName FROM Time_TimeRule"
            strQuery = strQuery & " WHERE TimeRuleName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY TimeRuleName"
            modSearch.GetSearchResult(strQuery, 1)

            'holiday
            strQuery = "SELECT DISTINCT TimeWorkOffID, TimeWorkOffName FROM Time_WorkOffDay"
            strQuery = strQuery & " WHERE TimeWorkOffName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY TimeWorkOffName"
            modSearch.GetSearchResult(strQuery, 2)

            'worksch
            strQuery = "SELECT TimeWorkSchID, TimeWorkSchName FROM Time_WorkSch"
            strQuery = strQuery & " WHERE TimeWorkSchName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY TimeWorkSchName"
            modSearch.GetSearchResult(strQuery, 3)

            'exception
            strQuery = "SELECT DISTINCT ExceptionID, ExceptionName FROM Time_ExceptionWork"
            strQuery = strQuery & " WHERE ExceptionName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY ExceptionName"
            modSearch.GetSearchResult(strQuery, 4)
        ElseIf (cbSearchType.SelectedIndex = 1) Then
            'timerule
            strQuery = "SELECT TimeRuleID, TimeRuleName FROM Time_TimeRule"
            strQuery = strQuery & " WHERE TimeRuleName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY TimeRuleName"
            modSearch.GetSearchResult(strQuery, 1)
        ElseIf (cbSearchType.SelectedIndex = 2) Then
            'holiday
            strQuery = "SELECT DISTINCT TimeWorkOffID, TimeWorkOffName FROM Time_WorkOffDay"
            strQuery = strQuery & " WHERE TimeWorkOffName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY TimeWorkOffName"
            modSearch.GetSearchResult(strQuery, 2)
        ElseIf (cbSearchType.SelectedIndex = 3) Then
            'worksch
            strQuery = "SELECT TimeWorkSchID, TimeWorkSchName FROM Time_WorkSch"
            strQuery = strQuery & " WHERE TimeWorkSchName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY TimeWorkSchName"
            modSearch.GetSearchResult(strQuery, 3)
        ElseIf (cbSearchType.SelectedIndex = 4) Then
            'exception
            strQuery = "SELECT DISTINCT ExceptionID, ExceptionName FROM Time_ExceptionWork"
            strQuery = strQuery & " WHERE ExceptionName Like N'" & strKeyword & "%'"
            strQuery = strQuery & " ORDER BY ExceptionName"
            modSearch.GetSearchResult(strQuery, 4)
        End If

        ' When no row is found the grid is left untouched, including its DataSource and captions.
        If modSearch.SearchedDataSource.Count <> 0 Then
            Me.grSearchList.DataSource = modSearch.SearchedDataSource

            ' Column 0 is hidden here but still holds the type code that gvSearchList_DoubleClick
            ' routes on. Only columns 1 to 3 are captioned.
            Me.gvSearchList.Columns(0).Visible = False

            Me.gvSearchList.Columns(1).Caption = modSearch.col0001
            Me.gvSearchList.Columns(2).Caption = modSearch.col0002
            Me.gvSearchList.Columns(3).Caption = modSearch.col0003

            Me.gvSearchList.RefreshData()
            Me.gvSearchList.BestFitColumns()
        End If
    End Sub

    Private Sub gvSearchList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvSearchList.DoubleClick
        ' This guards an empty list, but the values below are read from whatever row handle is
        ' focused.
        If gvSearchList.RowCount <= 0 Then Return

        Dim strObjectType As String
        Dim strObjectID, strObjectName As String

        ' The double-click reads the hidden column 0 as the type, column 2 as the ID and column 3
        ' as the name; only the type and name are used for routing.
        strObjectType = gvSearchList.GetRowCellDisplayText(gvSearchList.FocusedRowHandle, gvSearchList.Columns(0))
        strObjectID = gvSearchList.GetRowCellDisplayText(gvSearchList.FocusedRowHandle, gvSearchList.Columns(2))
        strObjectName = gvSearchList.GetRowCellDisplayText(gvSearchList.FocusedRowHandle, gvSearchList.Columns(3))

        ' Each type code selects a tab by index and lets that tab's module load the item by name.
        ' For example, "WS" opens tab 3 through modWeekWorkTimeRule. A code that matches no case
        ' changes neither the tab nor the controls.
        Select Case strObjectType
            Case "TR"
                TabbedControlGroup1.SelectedTabPageIndex = 1
                modWorkTimeRule.ShowDataInControl(strObjectName)
            Case "WO"
                TabbedControlGroup1.SelectedTabPageIndex = 2
                modWorkHoliday.ShowDataInControl(strObjectName)
            Case "WS"
                TabbedControlGroup1.SelectedTabPageIndex = 3
                modWeekWorkTimeRule.ShowDataInControl(strObjectName)
            Case "WE"
                TabbedControlGroup1.SelectedTabPageIndex = 6
                modWorkException.ShowDataInControl(strObjectName)
        End Select
    End Sub

    Private Sub btTAReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTAReport.Click
        Dim grdReport As GridControl = Nothing

        ' The previous document is cleared and Landscape is set before PreviewReport, because
        ' PreviewReport's CreateDocument builds pages from the link's current settings.
        PrintableComponentLink.ClearDocument()
        grdReport = grdTAReport1

        ' The report title is the text of the layout group that holds the grid, so renaming that
        ' group changes the printed header.
        Dim strTitle As String = LayoutControlGroup25.Text

        PrintableComponentLink.Landscape = True
        PreviewReport(grdReport, strTitle)
    End Sub

    Public Sub PreviewReport(ByVal grdReport As GridControl, ByVal strTitle As String)
        ' Check whether the GridControl can be printed.
        PrintableComponentLink.Component = grdReport

        ' When the grid cannot be printed, a warning is shown and no wait dialog or document is
        ' created.
        If grdReport.IsPrintingAvailable = False Then
            MsgBox(modSearch.msg0006, MsgBoxStyle.Exclamation, "VantagePoint")
            Return
        End If

        ' The Finally block disposes this dialog even when building or showing the preview throws.
        Dim waitForm As WaitDialogForm = New WaitDialogForm(modSearch.msg0902, modSearch.msg0901, New Size(1200, 80))
        Try
            ' These are System.Drawing.Printing margins in hundredths of an inch, so the top
            ' margin is one inch and the other three are half an inch.
            PrintableComponentLink.Margins.Top = 100
            PrintableComponentLink.Margins.Bottom = 50
            PrintableComponentLink.Margins.Left = 50
            PrintableComponentLink.Margins.Right = 50
            PrintableComponentLink.PaperKind = PaperKind.A4

            Dim leftFooter As String
            Dim centerHeader As String
            Dim rightFooter As String

            ' The bracketed tokens are page-number and print-date placeholders that the printing
            ' library fills in on each page.
            leftFooter = "Pages: [Page # of Pages #]"
            centerHeader = strTitle
            rightFooter = "Date: [Date Printed]"

            Dim ps As PageHeaderFooter = TryCast(PrintableComponentLink.PageHeaderFooter, PageHeaderFooter)

            ps.Header.Content.Clear()
            ' Header and footer content arrays hold the left, center and right sections in that
            ' order, so the title is centered. Page numbers go bottom-left and the print date
            ' bottom-right.
            ps.Header.Content.AddRange(New String() {"", centerHeader, ""})
            ' The header and footer fonts use the form's current font family, at 16 and 8 points
            ' bold.
            ps.Header.Font = New Font(Font.Name, 16, FontStyle.Bold)
            ps.Header.LineAlignment = BrickAlignment.Center

            ps.Footer.Content.Clear()
            ps.Footer.Content.AddRange(New String() {leftFooter, "", rightFooter})
            ps.Footer.Font = New Font(Font.Name, 8, FontStyle.Bold)
            ps.Footer.LineAlignment = BrickAlignment.Far

            ' The document must be created after the component, margins, paper and header/footer
            ' are set, and before the ribbon preview is shown.
            PrintableComponentLink.CreateDocument()

            PrintableComponentLink.ShowRibbonPreview(grdReport.LookAndFeel)
        Finally
            If waitForm IsNot Nothing Then
                waitForm.Dispose()
            End If
        End Try
    End Sub

    Private Sub btRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemoveItem.Click
        ' The list row to remove is chosen inside modWorkException; this handler passes nothing to
        ' it.
        modWorkException.RemovePersonToWorkExceptionList()
    End Sub

End Class
