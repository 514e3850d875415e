' Connects the input boxes and buttons on several report tabs to grid-based reports and their
' print previews. Typing a card holder ID, name or card number on the card holder or accessible
' allowed tab clears that tab's company and department boxes and unchecks its card holder list.
' PreviewEventReport turns the event tab's date and time range, check lists and text boxes into
' one SQL condition, counts the matching rows, then binds the rows to gvEventReport. Each Report
' button clears the shared PrintableComponentLink, picks a grid, a title and an orientation, and
' hands them to PreviewReport, which lays out the page and opens the preview. The database combo
' stores the chosen name in DatabaseHelperForEvtReport.gDatabaseNameForEvtReport.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports CyteTecon
Imports DevExpress.XtraPrinting

Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "declare multilanguage message"
#End Region

#Region "declare grid view column caption"
#End Region

#Region "controls"
#End Region

#Region "card holder report input control"
    ''' <summary>
    ''' A non-blank ID narrows the search to typed values, so the company, department and check-list
    ''' choices are cleared. Empty or whitespace-only text leaves them as they are.
    ''' </summary>
    Private Sub teCHReportCardHolderID_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teCHReportID.EditValueChanged
        If teCHReportID.Text.Trim <> "" Then
            cbeCHReportCompany.Text = ""
            cbeCHReportDepartment.Text = ""
            clbCHReportCardHolderList.UnCheckAll()
        End If
    End Sub
    ''' <summary>
    ''' Applies the same clearing rule as the ID box, triggered by the name box.
    ''' </summary>
    Private Sub teCHReportCardHolderName_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teCHReportName.EditValueChanged
        If teCHReportName.Text.Trim <> "" Then
            cbeCHReportCompany.Text = ""
            cbeCHReportDepartment.Text = ""
            clbCHReportCardHolderList.UnCheckAll()
        End If
    End Sub
    ''' <summary>
    ''' Applies the same clearing rule, triggered by the card number box.
    ''' </summary>
    Private Sub teCHReportCardNo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teCHReportCardNo.EditValueChanged
        If teCHReportCardNo.Text.Trim <> "" Then
            cbeCHReportCompany.Text = ""
            cbeCHReportDepartment.Text = ""
            clbCHReportCardHolderList.UnCheckAll()
        End If
    End Sub
#End Region

#Region "accessible allowed report input control"
    ''' <summary>
    ''' Mirrors the card holder tab rules but touches only the accessible allowed tab's company,
    ''' department and list.
    ''' </summary>
    Private Sub teAAReportCardHolderID_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teAAReportID.EditValueChanged
        If teAAReportID.Text.Trim <> "" Then
            cbeAAReportCompany.Text = ""
            cbeAAReportDepartment.Text = ""
            clbAAReportCardHolderList.UnCheckAll()
        End If
    End Sub
    ''' <summary>
    ''' The test always reads teAAReportName, whichever handled box raised the event, so clearing
    ''' depends only on that box's text.
    ''' </summary>
    Private Sub teAAReportCardHolderName_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teCHReportName.EditValueChanged, teAAReportName.EditValueChanged
        If teAAReportName.Text.Trim <> "" Then
            cbeAAReportCompany.Text = ""
            cbeAAReportDepartment.Text = ""
            clbAAReportCardHolderList.UnCheckAll()
        End If
    End Sub
    ''' <summary>
    ''' Applies the same clearing rule, triggered by the accessible allowed card number box.
    ''' </summary>
    Private Sub teAAReportCardNo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teAAReportCardNo.EditValueChanged
        If teAAReportCardNo.Text.Trim <> "" Then
            cbeAAReportCompany.Text = ""
            cbeAAReportDepartment.Text = ""
            clbAAReportCardHolderList.UnCheckAll()
        End If
    End Sub
#End Region
    
#Region "database list"
    Private Sub cbeDatabaseList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeDatabaseList.SelectedIndexChanged
        ' An empty selection keeps whatever name gDatabaseNameForEvtReport already holds.
        If cbeDatabaseList.Text <> "" Then DatabaseHelperForEvtReport.gDatabaseNameForEvtReport = cbeDatabaseList.Text
    End Sub
#End Region

#Region "event report button event"
    Private Sub btEvtReportPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btEvtReportPreview.Click
        ' All four date and time boxes must hold text. Because Or evaluates every operand, all
        ' four Text properties are read every time.
        If dtEvtReportStartDate.Text = "" Or dtEvtReportEndDate.Text = "" Or teEvtReportStartTime.Text = "" Or teEvtReportEndTime.Text = "" Then
            MsgBox(msg0011, MsgBoxStyle.Exclamation, "VantagePoint")
        Else
            PreviewEventReport()
        End If
    End Sub
    Private Sub btEvtReportReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btEvtReportReport.Click
        Dim grdReport As GridControl = Nothing
        ' Drops pages built earlier before PreviewReport binds this grid to the link.
        PrintableComponentLink.ClearDocument()
        grdReport = grdEventReport
        ' The event grid has fifteen columns, so it is printed in landscape.
        PrintableComponentLink.Landscape = True
        Me.PreviewReport(grdReport, tabEventReport.Text)
    End Sub
#End Region

#Region "card holder report button event"
    Private Sub btCHReportPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCHReportPreview.Click
        Me.PreviewCardHolderReport()
    End Sub
    Private Sub btCHReportReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCHReportReport.Click
        Dim grdReport As GridControl = Nothing
        Dim strTitle As String
        PrintableComponentLink.ClearDocument()
        ' The option index picks the grid, the title and the orientation. Option 0 prints portrait
        ' and options 1 and 2 print landscape. Any other index, such as -1 when nothing is
        ' selected, returns with the document already cleared.
        Select Case rgpCHReportOption.SelectedIndex
            Case 0
                grdReport = grdCardHolderReport
                strTitle = itm0401
                PrintableComponentLink.Landscape = False
            Case 1
                grdReport = grdCardHolderDeatilReport
                strTitle = itm0402
                PrintableComponentLink.Landscape = True
            Case 2
                grdReport = grdCardDetailReport
                strTitle = itm0403
                PrintableComponentLink.Landscape = True
            Case Else
                Return
        End Select
        ' Every Case that reaches this line has assigned both grdReport and strTitle.
        Me.PreviewReport(grdReport, strTitle)
    End Sub
#End Region

#Region "accessible allowed report button event"
    Private Sub btAAReportPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAAReportPreview.Click
        Me.PreviewAccessibleAllowedReport()
    End Sub
    Private Sub btAAReportReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAAReportReport.Click
        Dim grdReport As GridControl = Nothing
        Dim strTitle As String

        PrintableComponentLink.ClearDocument()
        ' Uses the same pattern with two options: option 0 prints portrait and option 1 prints
        ' landscape.
        Select Case rgpAAReportOption.SelectedIndex
            Case 0
                grdReport = grdAccessibleDoorReport
                strTitle = itm0501
                PrintableComponentLink.Landscape = False
            Case 1
                grdReport = grdAllowedCardHolderReport
                strTitle = itm0502
                PrintableComponentLink.Landscape = True
            Case Else
                Return
        End Select
        Me.PreviewReport(grdReport, strTitle)
    End Sub
#End Region

#Region "base preview report function"
    ''' <summary>
    ''' Callers clear the link and set Landscape first. This routine binds the grid as the link's
    ''' component, applies margins, paper, header and footer, builds the document and shows the
    ''' preview.
    ''' </summary>
    Private Sub PreviewReport(ByVal grdReport As GridControl, ByVal strTitle As String)
        Dim strPageNoText, strPrintDateText, strTitleTemp As String

        PrintableComponentLink.Component = grdReport

        ' If the grid reports that printing is unavailable, a message is shown and no wait dialog
        ' or document is created.
        If grdReport.IsPrintingAvailable = False Then
            MsgBox(msg0021, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        ' The wait dialog is created before the Try block, so the Finally block disposes it even
        ' if building the document throws.
        Dim waitDialog As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New Size(CInt(1200), CInt(80)))

        Try
            ' set layout
            PrintableComponentLink.Margins.Top = 100
            PrintableComponentLink.Margins.Bottom = 50
            PrintableComponentLink.Margins.Left = 50
            PrintableComponentLink.Margins.Right = 50
            PrintableComponentLink.PaperKind = Drawing.Printing.PaperKind.A4

            ' header / footer text
            strPageNoText = "Pages: [Page # of Pages #]"
            strTitleTemp = strTitle
            strPrintDateText = "Date: [Date Printed]"
            ' header / footer  font 
            Dim objPageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter = _
                TryCast(PrintableComponentLink.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)

            objPageHeaderFooter.Header.Content.Clear()
            ' The three entries are the left, center and right slots, so only the title appears,
            ' centered.
            objPageHeaderFooter.Header.Content.AddRange(New String() {"", strTitleTemp, ""})
            objPageHeaderFooter.Header.Font = New Font(Me.Font.Name, 16, FontStyle.Bold)
            objPageHeaderFooter.Header.LineAlignment = BrickAlignment.Center

            objPageHeaderFooter.Footer.Content.Clear()
            ' Puts the page number on the left and the print date on the right, leaving the center
            ' empty.
            objPageHeaderFooter.Footer.Content.AddRange(New String() {strPageNoText, "", strPrintDateText})
            objPageHeaderFooter.Footer.Font = New Font(Me.Font.Name, 8, FontStyle.Bold)
            objPageHeaderFooter.Footer.LineAlignment = BrickAlignment.Far

            ' Pages are generated with the settings in place at this call, so every layout change
            ' must come before it.
            PrintableComponentLink.CreateDocument()

            ' The preview takes the grid's look and feel.
            PrintableComponentLink.ShowRibbonPreview(grdReport.LookAndFeel)

        Finally
            If waitDialog IsNot Nothing Then
                waitDialog.Dispose()
            End If
        End Try
    End Sub
#End Region

#Region "event report"
    ''' <summary>
    ''' The same WHERE text drives both a COUNT query and the data query, so the count shown at the
    ''' end uses exactly the filters that produced the grid rows.
    ''' </summary>
    Private Sub PreviewEventReport()
        Dim dsDataSet As New DataSet
        Dim strSql, strStartDate, strEndDate, strStartTime, strEndTime, strType, strCondition As String
        Dim bolCardholder As Boolean
        Dim bolDoordevice As Boolean
        Dim bolEventList As Boolean
        Dim bolSelectedAllEvent As Boolean
        Dim bolSelectedAllDoordevice As Boolean
        Dim bolSelectedAllCardholder As Boolean
        Dim i, j, k As Integer
        ' Each array starts with one element. Every loop that reads an array runs under the same
        ' condition that resized it.
        Dim intEventListSelected(0) As Integer
        Dim intDoorDeviceSelected(0) As Integer
        Dim intCardholderSelected(0) As Integer

        Dim waitDialog As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901)
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            grdEventReport.DataSource = Nothing
            ' Joining date and time gives a fixed 14-digit yyyyMMddHHmmss string. Text comparison
            ' against LogDate + LogTime therefore follows time order.
            strStartDate = Format(dtEvtReportStartDate.DateTime, "yyyyMMdd")
            strStartTime = Format(teEvtReportStartTime.Time, "HHmmss")
            strEndDate = Format(dtEvtReportEndDate.DateTime, "yyyyMMdd")
            strEndTime = Format(teEvtReportEndTime.Time, "HHmmss")
            'eventlist
            If clbEvtReportEventList.CheckedItemsCount = 0 Then clbEvtReportEventList.Items(0).CheckState = CheckState.Checked
            ' After the line above, the checked count is at least one, so this is True whenever
            ' the list has items.
            bolEventList = IIf(clbEvtReportEventList.CheckedItemsCount <> 0, True, False)
            bolSelectedAllEvent = IIf(clbEvtReportEventList.Items(0).CheckState = CheckState.Checked, True, False)
            If bolSelectedAllEvent = False Then
                ' This branch runs only when item 0 is unchecked, so the checked count equals the
                ' number of real items selected. Positions are stored as i - 1; for example,
                ' checked item 3 is stored as 2.
                ReDim intEventListSelected(clbEvtReportEventList.CheckedItemsCount - 1)
                k = 0
                For i = 1 To clbEvtReportEventList.ItemCount - 1
                    If clbEvtReportEventList.Items.Item(i).CheckState = CheckState.Checked Then
                        intEventListSelected(k) = i - 1
                        k = k + 1
                    End If
                Next
            End If
            'doordevice
            If clbEvtReportDoorDeviceList.Items.Count <> 0 Then
                ' Despite its name, bolSelectedAllDoordevice is True when any item is checked. A
                ' filter is built only when item 0 is unchecked and at least one other item is
                ' checked.
                bolDoordevice = IIf(clbEvtReportDoorDeviceList.Items(0).CheckState = CheckState.Checked, True, False)
                bolSelectedAllDoordevice = IIf(clbEvtReportDoorDeviceList.CheckedItemsCount <> 0, True, False)
                If bolDoordevice = False And bolSelectedAllDoordevice = True Then
                    ReDim intDoorDeviceSelected(clbEvtReportDoorDeviceList.CheckedItemsCount - 1)
                    k = 0
                    For i = 1 To clbEvtReportDoorDeviceList.ItemCount - 1
                        If clbEvtReportDoorDeviceList.Items.Item(i).CheckState = CheckState.Checked Then
                            ' Door and card holder positions are kept as raw item indexes because
                            ' they are later used to read the item text back.
                            intDoorDeviceSelected(k) = i
                            k = k + 1
                        End If
                    Next
                End If
            End If
            'cardholder
            If clbEvtReportCardholderList.CheckedItemsCount <> 0 Then
                bolCardholder = IIf(clbEvtReportCardholderList.Items(0).CheckState = CheckState.Checked, True, False)
                bolSelectedAllCardholder = IIf(clbEvtReportCardholderList.CheckedItemsCount <> 0, True, False)
                If bolCardholder = False And bolSelectedAllCardholder = True Then
                    ReDim intCardholderSelected(clbEvtReportCardholderList.CheckedItemsCount - 1)
                    k = 0
                    For i = 1 To clbEvtReportCardholderList.ItemCount - 1
                        If clbEvtReportCardholderList.Items.Item(i).CheckState = CheckState.Checked Then
                            intCardholderSelected(k) = i
                            k = k + 1
                        End If
                    Next
                End If
            End If
            'get data from database
            strSql = "SELECT"
            strSql = strSql + " CONVERT(SmallDateTime, [LogDate]) as LogDate"
            ' Turns six-digit LogTime text into HH:mm:ss; for example, 083015 becomes 08:30:15.
            strSql = strSql + ",SUBSTRING([LogTime],1,2)+':' + SUBSTRING([LogTime],3,2)+':'+SUBSTRING([LogTime],5,2) as LogTime"
            strSql = strSql + ",[LogStatusName]"
            strSql = strSql + ",[LogReaderName]"
            strSql = strSql + ",[LogDoorName]"
            strSql = strSql + ",[LogInputName]"
            strSql = strSql + ",[LogLocationArea]"
            strSql = strSql + ",[LogLocationFloor]"
            strSql = strSql + ",[LogPersonID]"
            strSql = strSql + ",[LogPersonLastName]"
            strSql = strSql + ",[LogCompanyName]"
            strSql = strSql + ",[LogDepartmentName]"
            strSql = strSql + ",[LogTitleName]"
            strSql = strSql + ",[LogRFID]"
            strSql = strSql + ",[LogDeviceName]"
            strSql = strSql + " FROM Log_Device_Normal"
            strCondition = " WHERE"
            strCondition = strCondition + " (LogDate + LogTime >= N'" & strStartDate & strStartTime & "')"
            strCondition = strCondition + " AND (LogDate + LogTime <= N'" & strEndDate & strEndTime & "')"
            ' Option 0 filters by the event kinds selected. Any other option restricts the report
            ' to LogType 0.
            If rgEventListOption.SelectedIndex = 0 Then
                If bolSelectedAllEvent = False And bolEventList = True Then
                    strCondition = strCondition + " AND ("
                    For i = 0 To intEventListSelected.GetLength(0) - 1
                        If i > 0 Then strCondition = strCondition + " OR " 'condition
                        ' Positions 0 to 38 give type 0 with status equal to the position.
                        ' Positions 39 to 46 give type 1 with 38 subtracted, so 40 becomes status
                        ' 2. Higher positions give type 2 with 46 subtracted, so 47 becomes status
                        ' 1.
                        If intEventListSelected(i) <= 38 Then
                            strType = 0 'Alarm
                        ElseIf intEventListSelected(i) <= 46 Then
                            strType = 1 'Alarm Recover
                            intEventListSelected(i) = intEventListSelected(i) - 38
                        Else
                            strType = 2 'Event
                            intEventListSelected(i) = intEventListSelected(i) - 46
                        End If
                        ' Each selected position becomes a LogType and LogStatus pair, and the
                        ' pairs are ORed together inside one set of parentheses.
                        strCondition = strCondition + "(LogType = N'" & strType & "' AND LogStatus = N'" & intEventListSelected(i) & "')"
                    Next
                    strCondition = strCondition + ")"
                End If
            Else
                strCondition = strCondition + " AND LogType = N'" & 0 & "'"
            End If
            If cbeEvtReportArea.Text <> "" Then
                ' The value is trimmed and each single quote is doubled so it stays inside the
                ' N'...' literal. The emptiness test uses untrimmed text, so a value of only
                ' spaces still adds the clause with an empty string.
                strCondition = strCondition + " AND LogLocationArea = N'" & cbeEvtReportArea.Text.Trim.Replace("'", "''") & "'"
            End If
            If cbeEvtReportFloor.Text <> "" Then
                strCondition = strCondition + " AND LogLocationFloor = N'" & cbeEvtReportFloor.Text.Trim.Replace("'", "''") & "'"
            End If
            ' The condition matches the one that resized intDoorDeviceSelected, so the loop reads
            ' only filled entries.
            If bolDoordevice = False And bolSelectedAllDoordevice = True Then
                strCondition = strCondition + " AND ("
                For i = 0 To intDoorDeviceSelected.GetLength(0) - 1
                    If i > 0 Then strCondition = strCondition + " OR "
                    ' Each selected device name may match either the door column or the input
                    ' column.
                    strCondition = strCondition + "(LogDoorName = N'" & clbEvtReportDoorDeviceList.Items.Item(intDoorDeviceSelected(i)).ToString.Replace("'", "''") & "'"
                    strCondition = strCondition + " OR LogInputName = N'" & clbEvtReportDoorDeviceList.Items.Item(intDoorDeviceSelected(i)).ToString.Replace("'", "''") & "')"
                Next
                strCondition = strCondition + ")"
            End If
            If cbeEvtReportCompany.Text <> "" Then
                strCondition = strCondition + " AND LogCompanyName = N'" & cbeEvtReportCompany.Text.Trim.Replace("'", "''") & "'"
            End If
            If cbeEvtReportDepartment.Text <> "" Then
                strCondition = strCondition + " AND LogDepartmentName = N'" & cbeEvtReportDepartment.Text.Trim.Replace("'", "''") & "'"
            End If
            If bolCardholder = False And bolSelectedAllCardholder = True Then
                strCondition = strCondition + " AND ("
                For i = 0 To intCardholderSelected.GetLength(0) - 1
                    If i > 0 Then strCondition = strCondition + " OR "
                    ' Card holder list items are matched against LogPersonLastName by their
                    ' displayed text.
                    strCondition = strCondition + "LogPersonLastName = N'" & clbEvtReportCardholderList.Items.Item(intCardholderSelected(i)).ToString.Replace("'", "''") & "'"
                Next
                strCondition = strCondition + ")"
            End If
            ' This adds a separate AND on the same column, so when list items are also checked, a
            ' row must satisfy both.
            If teEvtReportCardHolderName.Text.Trim <> "" Then
                strCondition = strCondition + " AND LogPersonLastName = N'" & teEvtReportCardHolderName.Text.Trim.Replace("'", "''") & "'"
            End If
            If teEvtReportCardNo.Text.Trim <> "" Then
                strCondition = strCondition + " AND LogRFID = N'" & teEvtReportCardNo.Text.Trim.Replace("'", "''") & "'"
            End If
            strSql = strSql + strCondition & " ORDER BY LogDate, LogTime"

            Dim strCount As String
            Dim cnt As Integer
            ' Reuses strCondition unchanged so the count covers exactly the rows the data query
            ' returns.
            strCount = " SELECT COUNT(*) AS EVENTCOUNT FROM Log_Device_Normal"
            strCount = strCount + strCondition

            Dim reader As OleDbDataReader
            cnt = 0
            ' The connection stays open for both the count reader and the data set, and is closed
            ' only after the grid is bound.
            DatabaseHelperForEvtReport.ConnDatabaseForEvtReport()
            reader = DatabaseHelperForEvtReport.cmdExcuteReaderForEvtReport(strCount)
            If Not reader Is Nothing Then
                While reader.Read
                    ' COUNT(*) returns one row, so the loop keeps that value. A Nothing reader
                    ' leaves cnt at 0.
                    cnt = CInt(reader("EVENTCOUNT").ToString)
                End While
                reader.Close()
            End If
            reader = Nothing
            dsDataSet = DatabaseHelperForEvtReport.cmdGetDataSetForEvtReport(strSql, "Event")

            ' BeginUpdate and EndUpdate hold back redraws while the data source and captions
            ' change.
            gvEventReport.BeginUpdate()
            grdEventReport.DataSource = dsDataSet.Tables(0).DefaultView
            With gvEventReport
                .OptionsBehavior.Editable = False
                ' Columns follow the SELECT list order. Captions are taken from grdEvtReportCol
                ' starting at index 1, and column 14, LogDeviceName, gets a blank caption.
                .Columns(0).Caption = grdEvtReportCol(1)
                .Columns(1).Caption = grdEvtReportCol(2)
                .Columns(2).Caption = grdEvtReportCol(3)
                .Columns(3).Caption = grdEvtReportCol(4)
                .Columns(4).Caption = grdEvtReportCol(5)
                .Columns(5).Caption = grdEvtReportCol(6)
                .Columns(6).Caption = grdEvtReportCol(7)
                .Columns(7).Caption = grdEvtReportCol(8)
                .Columns(8).Caption = grdEvtReportCol(9)
                .Columns(9).Caption = grdEvtReportCol(10)
                .Columns(10).Caption = grdEvtReportCol(11)
                .Columns(11).Caption = grdEvtReportCol(12)
                .Columns(12).Caption = grdEvtReportCol(13)
                .Columns(13).Caption = grdEvtReportCol(14)
                .Columns(14).Caption = " "
            End With
            gvEventReport.EndUpdate()
            DatabaseHelperForEvtReport.DisConnDatabaseForEvtReport()

            'restore layout
            Try
                ' A saved layout file, if present, overrides the captions and column settings
                ' above. Any error while restoring it is swallowed and the grid keeps its current
                ' setup.
                gvEventReport.RestoreLayoutFromXml((Application.StartupPath & "\GridLayout\RenviTo_grdEventReport.xml"))
                gvEventReport.ExpandAllGroups()
                gvEventReport.FindFilterText = ""
            Catch
            End Try

            ' The number shown comes from the separate COUNT query, not from the grid's row count.
            MsgBox(msg0101 & "  " & cnt, MsgBoxStyle.Information, "VantagePoint")
        Finally
            If waitDialog IsNot Nothing Then
                waitDialog.Dispose()
            End If
        End Try
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

#End Region


End Class
