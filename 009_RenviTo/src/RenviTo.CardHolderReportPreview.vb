' Builds one read-only cardholder report on this form and shows it, based on a radio group, text
' filters, two checked lists and two date ranges. PreviewCardHolderReport maps the selected radio
' index to one report flag and turns the checked list items into index arrays. It then builds a
' SQL string from a fixed SELECT/JOIN part and a WHERE clause that the cardholder and card queries
' share. The result is bound to the grid for that report, the other grid layout items are hidden,
' column captions come by position from the form's caption arrays, and a saved XML layout is
' reapplied when it loads. A master-detail path links two tables by a named relation and rewrites
' card status and type codes into display text row by row.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm


#Region "+++++ xxx Preview GUI +++++"

#Region "Preview CardHolder Report"
    ''' <summary>
    ''' Reads every filter control again on each call and rebinds the chosen grid, so a second call
    ''' replaces the earlier result instead of adding to it.
    ''' </summary>
    Private Sub PreviewCardHolderReport()
        Dim TmpSQL As String
        Dim ReportQueryWhere As String
        Dim DateStart, DateEnd, IDValidDateStart, IDValidDateEnd As String
        ' At most one of these flags is set from the radio group index, and each later block tests
        ' its own flag.
        Dim CardHolderGridView, CardHolderDetailGridView, CardGridView, CardDetailGridView, AccessRightEnableDisableGridView As Boolean
        Dim CardHolderListChkAll, CardHolderListChkAny As Boolean
        ' Starts as a one-element placeholder; it is read only after ReDim has sized it to the
        ' number of checked items.
        Dim CardHolderListIndex() As Integer = New Integer(0) {}
        Dim CardHolderListCheckAllPhysicalAccess, CardHolderListCheckAnyPhysicalAccess As Boolean
        Dim CardHolderListPhysicalAccessIndex() As Integer = New Integer(0) {}
        ' Passed with the SQL to the data-set helper by the cardholder and cardholder-detail
        ' reports; it stays empty when the radio index matches none of the four cases.
        Dim ReportOption As String = ""

        ' Holds the detail view of one master row while that row's card codes are translated.
        Dim detailView As GridView
        ' Starts empty. The card paths add their own tables to it, while the two cardholder paths
        ' replace it with the helper's returned DataSet.
        Dim cmdDataSet As DataSet = New DataSet
        Dim colMaster As DataTable = New DataTable
        Dim colChild As DataTable = New DataTable
        ' i and j are shared by both checked-list scans and by the WHERE-building loops, so each
        ' loop sets them again before use.
        Dim i, j, iCount As Integer
        Dim iRow, iDetailRow, iRowCount As Integer
        Dim strIDType, strIDRFUse As String
        Dim objValue As Object

        ' The wait cursor is set before the dialog opens and is reset to the default after the
        ' Using block has disposed the dialog.
        Cursor.Current = Cursors.WaitCursor
        ' The Using block disposes the wait dialog when the report work ends; its caption is
        ' updated with progress during the code translation loop.
        Using splashScreen As New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            'Find Report
            If rgpCHReportOption.SelectedIndex = 0 Then
                ' Radio indexes 0 to 3 select the cardholder, cardholder-detail, card and
                ' access-right reports, in that order.
                CardHolderGridView = True
                ReportOption = "CardHolder"
            End If
            If rgpCHReportOption.SelectedIndex = 1 Then
                CardHolderDetailGridView = True
                ReportOption = "CardHolderDetail"
            End If
            If rgpCHReportOption.SelectedIndex = 2 Then
                CardGridView = True
                ReportOption = "Card"
            End If
            If rgpCHReportOption.SelectedIndex = 3 Then
                AccessRightEnableDisableGridView = True
                ReportOption = "AccessRight"
            End If

            '1.Select & find checkbox(CardHolder List)
            If clbCHReportCardHolderList.CheckedItemsCount <> 0 Then
                'find index of all item in listbox which check in Checklistbox
                CardHolderListChkAll = IIf(clbCHReportCardHolderList.Items.Item(0).CheckState = CheckState.Checked, True, False)
                ' Item 0 of the list acts as a select-all entry. When it is checked, no name
                ' filter is built; otherwise the indexes of the checked items from 1 upward are
                ' collected.
                CardHolderListChkAny = IIf(clbCHReportCardHolderList.CheckedItemsCount <> 0, True, False)
                If CardHolderListChkAll = False And CardHolderListChkAny = True Then
                    ' An upper bound of count minus one gives one slot per checked item. Example:
                    ' with items All, A, B, C and only B and C checked, the count is 2 and the
                    ' array becomes {2, 3}.
                    ReDim CardHolderListIndex(clbCHReportCardHolderList.CheckedItemsCount - 1)
                    j = 0
                    ' The scan starts at 1 so the select-all entry is skipped. j advances only on
                    ' checked items, so the array fills in list order.
                    For i = 1 To clbCHReportCardHolderList.ItemCount - 1
                        If clbCHReportCardHolderList.Items.Item(i).CheckState = CheckState.Checked Then
                            CardHolderListIndex(j) = i
                            j = j + 1
                        End If
                    Next
                End If
            End If

            '2.Select & find checkbox(Physical Access Right List)
            If clbCHReportAccessRight.CheckedItemsCount <> 0 Then
                'find index of all item in listbox which check in Checklistbox
                CardHolderListCheckAllPhysicalAccess = IIf(clbCHReportAccessRight.Items.Item(0).CheckState = CheckState.Checked, True, False)
                ' The access-right list uses the same rule: a checked item 0 means no access-right
                ' filter is added.
                CardHolderListCheckAnyPhysicalAccess = IIf(clbCHReportAccessRight.CheckedItemsCount <> 0, True, False)
                If CardHolderListCheckAllPhysicalAccess = False And CardHolderListCheckAnyPhysicalAccess = True Then
                    ReDim CardHolderListPhysicalAccessIndex(clbCHReportAccessRight.CheckedItemsCount - 1)
                    ' j is reset because the cardholder scan left it at that list's checked count.
                    j = 0
                    For i = 1 To clbCHReportAccessRight.ItemCount - 1
                        If clbCHReportAccessRight.Items.Item(i).CheckState = CheckState.Checked Then
                            CardHolderListPhysicalAccessIndex(j) = i
                            j = j + 1
                        End If
                    Next
                End If
            End If

            '3.CardHolder Group
            If AccessRightEnableDisableGridView = False Then
                ' DISTINCT collapses the repeated person rows that appear when a person has
                ' several cardholder rows. The order of the SELECT list fixes the column indexes
                ' that the caption code below depends on.
                TmpSQL = "SELECT DISTINCT"
                TmpSQL = TmpSQL & " Data_Person.PersonID, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.TitleName"
                ' Contact columns are added only for the two cardholder reports, and private
                ' columns only for the detail report. The plain result therefore has 10 columns
                ' and the detail result has 15.
                If CardHolderGridView Or CardHolderDetailGridView Then
                    TmpSQL = TmpSQL & ", Data_Person.PersonEmail, Data_Person.PersonOfficeNo"
                    If CardHolderDetailGridView Then
                        TmpSQL = TmpSQL & ", Data_Person.PersonHomeNo, Data_Person.PersonMobileNo, Data_Person.PersonSocialNo, Data_Person.PersonCarNo, Data_Person.PersonAddress"
                    End If
                End If
                ' CONVERT to SmallDateTime passes the registration date to the grid as a date
                ' value rather than raw stored text.
                TmpSQL = TmpSQL & ", CONVERT(SmallDateTime, Data_Person.PersonRegistrationDate) AS PersonRegistrationDate"
                TmpSQL = TmpSQL & ", LastAccessDateTime, LastAccessLocation"
                ' Each of the ten access-right slots of a cardholder row is joined to its own
                ' alias of Data_AccessRight_Master so that each slot's name can be tested. The
                ' aliases are not in slot order: _3 is slot 1, _1 is slot 2, _2 is slot 3, the
                ' unaliased table is slot 4 and _4 is slot 5.
                TmpSQL = TmpSQL & " FROM Data_AccessRight_Master AS Data_AccessRight_Master_9 RIGHT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_Person_Cardholder ON Data_AccessRight_Master_9.AccessRightID = Data_Person_Cardholder.IDAccessRightID10 LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_8 ON Data_Person_Cardholder.IDAccessRightID9 = Data_AccessRight_Master_8.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_7 ON Data_Person_Cardholder.IDAccessRightID8 = Data_AccessRight_Master_7.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_6 ON Data_Person_Cardholder.IDAccessRightID7 = Data_AccessRight_Master_6.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_5 ON Data_Person_Cardholder.IDAccessRightID6 = Data_AccessRight_Master_5.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_4 ON Data_Person_Cardholder.IDAccessRightID5 = Data_AccessRight_Master_4.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID4 = Data_AccessRight_Master.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_2 ON Data_Person_Cardholder.IDAccessRightID3 = Data_AccessRight_Master_2.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_1 ON Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN"
                TmpSQL = TmpSQL & "         Data_AccessRight_Master AS Data_AccessRight_Master_3 ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master_3.AccessRightID RIGHT OUTER JOIN"
                ' The final right outer join keeps every person, including one with no cardholder
                ' row; that person's card and access-right columns come back as NULL.
                TmpSQL = TmpSQL & "         Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"

                'Query Command : Where
                ReportQueryWhere = " WHERE 1=1"
                ' WHERE 1=1 lets every optional filter begin with AND. Text filters are trimmed
                ' and skipped when blank, and single quotes are doubled so the typed value stays
                ' inside its N'...' literal. Matching is exact equality, not a partial match.
                If teCHReportID.Text.Trim <> "" Then
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person.PersonID = N'" & teCHReportID.Text.Trim.Replace("'", "''") & "'"
                End If
                If teCHReportName.Text.Trim <> "" Then
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person.PersonLastName = N'" & teCHReportName.Text.Trim.Replace("'", "''") & "'"
                End If
                If teCHReportCardNo.Text.Trim <> "" Then
                    ' Filters on the card number column IDRF of the cardholder row.
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person_Cardholder.IDRF = N'" & teCHReportCardNo.Text.Trim.Replace("'", "''") & "'"
                End If
                If CardGridView Or CardDetailGridView Then
                    ' The card report keeps only rows whose IDRF is neither NULL nor an empty
                    ' string.
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person_Cardholder.IDRF Is Not NULL AND Data_Person_Cardholder.IDRF <> ''"
                End If
                ' The company and department boxes are tested without trimming, but their values
                ' are trimmed before they go into the SQL.
                If cbeCHReportCompany.Text <> "" Then
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person.CompanyName = N'" & cbeCHReportCompany.Text.Trim.Replace("'", "''") & "'"
                End If
                If cbeCHReportDepartment.Text <> "" Then
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person.DepartmentName = N'" & cbeCHReportDepartment.Text.Trim.Replace("'", "''") & "'"
                End If

                'CardHolder List
                If CardHolderListChkAll = False And CardHolderListChkAny = True Then
                    iCount = 0
                    ' Builds one parenthesised OR group. Checked names B and C give " AND
                    ' (Data_Person.PersonLastName = N'B' OR Data_Person.PersonLastName = N'C')".
                    ' Items are matched by their display text against the last name.
                    ReportQueryWhere = ReportQueryWhere & " AND ("
                    For i = 0 To CardHolderListIndex.GetLength(0) - 1
                        ' The OR separator is written before every name except the first.
                        If i > 0 Then ReportQueryWhere = ReportQueryWhere & " OR "
                        ReportQueryWhere = ReportQueryWhere & "Data_Person.PersonLastName = N'" & clbCHReportCardHolderList.Items(CardHolderListIndex(i)).ToString.Replace("'", "''") & "'"
                    Next
                    ReportQueryWhere = ReportQueryWhere & ")"
                End If

                'Access Right
                If CardHolderListCheckAllPhysicalAccess = False And CardHolderListCheckAnyPhysicalAccess = True Then
                    ' For each checked access right, the name is tested against five aliases,
                    ' which cover slots 1 to 5 in both the cardholder and card queries. Slots 6 to
                    ' 10 are joined but not filtered. Two checked names give ten OR terms inside
                    ' one pair of parentheses.
                    ReportQueryWhere = ReportQueryWhere & " AND ("
                    iCount = 0
                    For i = 0 To CardHolderListPhysicalAccessIndex.GetLength(0) - 1
                        If i > 0 Then ReportQueryWhere = ReportQueryWhere & " OR"
                        ' The unaliased table and aliases _1 to _4 must exist in every query this
                        ' WHERE text is appended to; otherwise the SQL fails to bind these names.
                        ReportQueryWhere = ReportQueryWhere & " Data_AccessRight_Master.AccessRightName = N'" & clbCHReportAccessRight.Items(CardHolderListPhysicalAccessIndex(i)).ToString.Replace("'", "''") & "'"
                        ReportQueryWhere = ReportQueryWhere & " OR Data_AccessRight_Master_1.AccessRightName = N'" & clbCHReportAccessRight.Items(CardHolderListPhysicalAccessIndex(i)).ToString.Replace("'", "''") & "'"
                        ReportQueryWhere = ReportQueryWhere & " OR Data_AccessRight_Master_2.AccessRightName = N'" & clbCHReportAccessRight.Items(CardHolderListPhysicalAccessIndex(i)).ToString.Replace("'", "''") & "'"
                        ReportQueryWhere = ReportQueryWhere & " OR Data_AccessRight_Master_3.AccessRightName = N'" & clbCHReportAccessRight.Items(CardHolderListPhysicalAccessIndex(i)).ToString.Replace("'", "''") & "'"
                        ReportQueryWhere = ReportQueryWhere & " OR Data_AccessRight_Master_4.AccessRightName = N'" & clbCHReportAccessRight.Items(CardHolderListPhysicalAccessIndex(i)).ToString.Replace("'", "''") & "'"
                    Next
                    ReportQueryWhere = ReportQueryWhere & ")"
                End If

                'Registration Date
                If ceCHReportRegistration.Checked Then
                    ' Both bounds are formatted as yyyyMMdd text, which drops the time part of the
                    ' date edits. They are compared inclusively against the stored registration
                    ' date.
                    DateStart = Format(deCHReportRegStart.DateTime, "yyyyMMdd")
                    DateEnd = Format(deCHReportRegEnd.DateTime, "yyyyMMdd")
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person.PersonRegistrationDate >= N'" & DateStart & "' AND Data_Person.PersonRegistrationDate <= N'" & DateEnd & "'"
                End If

                'Expiration Date
                If ceCHReportExpiration.Checked Then
                    ' The expiration filter applies to the card row's IDValidDateEnd, with the
                    ' same inclusive yyyyMMdd bounds.
                    IDValidDateStart = Format(deCHReportExpStart.DateTime, "yyyyMMdd")
                    IDValidDateEnd = Format(deCHReportExpEnd.DateTime, "yyyyMMdd")
                    ReportQueryWhere = ReportQueryWhere & " AND Data_Person_Cardholder.IDValidDateEnd >= N'" & IDValidDateStart & "' AND Data_Person_Cardholder.IDValidDateEnd <= N'" & IDValidDateEnd & "'"
                End If

                'Query Command : Order By
                TmpSQL = TmpSQL & ReportQueryWhere & " ORDER BY Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.PersonLastName"

                'CardHolder View
                If CardHolderGridView Then
                    ' The full query, ordered by company, department and last name, feeds this
                    ' grid. Only the chosen grid's layout item is made visible and the other three
                    ' are hidden.
                    lcCardHolderGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lcCardHolderDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    ' Clearing the columns before rebinding lets the view create fresh columns
                    ' from the new DataView, so indexes 0 to 9 follow the SELECT list. BeginUpdate
                    ' holds repainting until EndUpdate.
                    gvCardHolderReport.Columns.Clear()
                    gvCardHolderReport.BeginUpdate()
                    ' The helper runs the SQL with ReportOption, and the first table of the
                    ' returned DataSet becomes the grid source.
                    cmdDataSet = CyteTecon.DatabaseHelper.cmdGetDataSet(TmpSQL, ReportOption)
                    grdCardHolderReport.DataSource = cmdDataSet.Tables(0).DefaultView

                    With gvCardHolderReport
                        .OptionsBehavior.Editable = False
                        ' Captions are mapped by position: columns 0 to 9 take entries 1 to 10 of
                        ' the normal caption array, matching this report's 10-column SELECT.
                        .Columns(0).Caption = grdCHReportNormalCol(1)
                        .Columns(1).Caption = grdCHReportNormalCol(2)
                        .Columns(2).Caption = grdCHReportNormalCol(3)
                        .Columns(3).Caption = grdCHReportNormalCol(4)
                        .Columns(4).Caption = grdCHReportNormalCol(5)
                        .Columns(5).Caption = grdCHReportNormalCol(6)
                        .Columns(6).Caption = grdCHReportNormalCol(7)
                        .Columns(7).Caption = grdCHReportNormalCol(8)
                        .Columns(8).Caption = grdCHReportNormalCol(9)
                        .Columns(9).Caption = grdCHReportNormalCol(10)
                        .BestFitColumns()
                    End With
                    gvCardHolderReport.EndUpdate()
                    'Restore Layout
                    Try
                        ' The saved layout is applied after the captions, so any settings it holds
                        ' take precedence. A missing or unreadable file ends in the empty Catch
                        ' and leaves the fresh layout. The find text is cleared afterwards so no
                        ' search text stays active over the new data.
                        gvCardHolderReport.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\RenviTo_grdCardHolderReport.xml")
                        gvCardHolderReport.ExpandAllGroups()
                        gvCardHolderReport.FindFilterText = ""
                    Catch
                    End Try
                End If

                'CardHolder Detail View
                If CardHolderDetailGridView Then
                    ' The cardholder-detail report follows the same steps, with its own grid,
                    ' layout item and layout file.
                    lcCardHolderDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lcCardHolderGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    gvCardHolderDeatilReport.Columns.Clear()
                    gvCardHolderDeatilReport.BeginUpdate()
                    ' The same SQL is run here, but its SELECT includes the private columns, so
                    ' the bound table has 15 columns.
                    cmdDataSet = CyteTecon.DatabaseHelper.cmdGetDataSet(TmpSQL, ReportOption)
                    grdCardHolderDeatilReport.DataSource = cmdDataSet.Tables(0).DefaultView

                    With gvCardHolderDeatilReport
                        .OptionsBehavior.Editable = False
                        ' Of the 15 columns, 0 to 6 take normal captions 1 to 7, the five private
                        ' columns 7 to 11 take private captions 1 to 5, and 12 to 14 (registration
                        ' date, last access time and last access place) take normal captions 8 to
                        ' 10.
                        .Columns(0).Caption = grdCHReportNormalCol(1)
                        .Columns(1).Caption = grdCHReportNormalCol(2)
                        .Columns(2).Caption = grdCHReportNormalCol(3)
                        .Columns(3).Caption = grdCHReportNormalCol(4)
                        .Columns(4).Caption = grdCHReportNormalCol(5)
                        .Columns(5).Caption = grdCHReportNormalCol(6)
                        .Columns(6).Caption = grdCHReportNormalCol(7)
                        .Columns(7).Caption = grdCHReportPrivateCol(1)
                        .Columns(8).Caption = grdCHReportPrivateCol(2)
                        .Columns(9).Caption = grdCHReportPrivateCol(3)
                        .Columns(10).Caption = grdCHReportPrivateCol(4)
                        .Columns(11).Caption = grdCHReportPrivateCol(5)
                        .Columns(12).Caption = grdCHReportNormalCol(8)
                        .Columns(13).Caption = grdCHReportNormalCol(9)
                        .Columns(14).Caption = grdCHReportNormalCol(10)
                        .BestFitColumns()
                    End With
                    gvCardHolderDeatilReport.EndUpdate()
                    'Restore Layout
                    Try
                        ' Restores this grid's own saved layout, with the same fallback of keeping
                        ' the fresh layout when loading fails.
                        gvCardHolderDeatilReport.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\RenviTo_grdCardHolderDeatilReport.xml")
                        gvCardHolderDeatilReport.ExpandAllGroups()
                        gvCardHolderDeatilReport.FindFilterText = ""
                    Catch
                    End Try
                End If

                'Card Detail View
                If CardGridView Then
                    ' The card report shows the card-detail grid item. It replaces the cardholder
                    ' SELECT with a card query but reuses the WHERE text built above.
                    lcCardDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lcCardHolderGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardHolderDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    ' Unbinding and clearing the columns first lets the new table create its own
                    ' column set.
                    grdCardDetailReport.DataSource = Nothing
                    gvCardDetailReport.Columns.Clear()

                    ' Returns one row per cardholder record, with the names of access slots 1 to
                    ' 5, the validity dates, and the raw type and use codes. There is no DISTINCT,
                    ' so a person with two cards appears twice.
                    TmpSQL = "                  SELECT"
                    TmpSQL = TmpSQL & "     Data_Person.PersonID, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.TitleName, "
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF, "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master.AccessRightName AS IDAccessRightID1, "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master_1.AccessRightName As IDAccessRightID2, "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master_2.AccessRightName As IDAccessRightID3, "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master_3.AccessRightName As IDAccessRightID4, "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master_4.AccessRightName As IDAccessRightID5, "
                    TmpSQL = TmpSQL & "     CONVERT(SmallDateTime, Data_Person.PersonRegistrationDate) AS PersonRegistrationDate, "
                    TmpSQL = TmpSQL & "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, "
                    TmpSQL = TmpSQL & "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, "
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder.IDType, Data_Person_Cardholder.IDRFUSE"
                    ' Nested join form. The joins from alias _9 down to _3 attach slots 10 to 4 to
                    ' the cardholder row. The trailing ON clauses then close, innermost first, the
                    ' joins of _2 (slot 3), _1 (slot 2) and the unaliased table (slot 1), and
                    ' finally Data_Person to the cardholder.
                    TmpSQL = TmpSQL & " FROM Data_Person LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master RIGHT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_1 RIGHT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_2 RIGHT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_9 RIGHT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder ON Data_AccessRight_Master_9.AccessRightID = Data_Person_Cardholder.IDAccessRightID10 LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_8 ON Data_Person_Cardholder.IDAccessRightID9 = Data_AccessRight_Master_8.AccessRightID LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_7 ON Data_Person_Cardholder.IDAccessRightID8 = Data_AccessRight_Master_7.AccessRightID LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_6 ON Data_Person_Cardholder.IDAccessRightID7 = Data_AccessRight_Master_6.AccessRightID LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_5 ON Data_Person_Cardholder.IDAccessRightID6 = Data_AccessRight_Master_5.AccessRightID LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_4 ON Data_Person_Cardholder.IDAccessRightID5 = Data_AccessRight_Master_4.AccessRightID LEFT OUTER Join"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master As Data_AccessRight_Master_3 ON Data_Person_Cardholder.IDAccessRightID4 = Data_AccessRight_Master_3.AccessRightID ON "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master_2.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 ON Data_AccessRight_Master_1.AccessRightID = Data_Person_Cardholder.IDAccessRightID2 ON "
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master.AccessRightID = Data_Person_Cardholder.IDAccessRightID1 ON Data_Person.PersonID = Data_Person_Cardholder.PersonID"
                    ' After the shared filters, IDRFUSE = N'1' is appended, so only rows with that
                    ' use code are listed. No ORDER BY is added.
                    TmpSQL = TmpSQL & ReportQueryWhere & " AND Data_Person_Cardholder.IDRFUSE = N'1'"

                    ' The table is added to the method's own DataSet, which is still empty on this
                    ' path, so it becomes Tables(0) for binding.
                    colMaster = CyteTecon.DatabaseHelper.cmdGetDataTable(TmpSQL)
                    cmdDataSet.Tables.Add(colMaster)

                    gvCardDetailReport.BeginUpdate()
                    ' BeginUpdate is called before binding so that the column setup below repaints
                    ' only once, at EndUpdate.
                    grdCardDetailReport.DataSource = cmdDataSet.Tables(0).DefaultView

                    With gvCardDetailReport
                        .OptionsBehavior.Editable = False
                        ' Field names are set explicitly in SELECT order for all 17 columns,
                        ' indexes 0 to 16.
                        .Columns(0).FieldName = "PersonID"
                        .Columns(1).FieldName = "PersonLastName"
                        .Columns(2).FieldName = "CompanyName"
                        .Columns(3).FieldName = "DepartmentName"
                        .Columns(4).FieldName = "TitleName"
                        .Columns(5).FieldName = "IDIndex"
                        .Columns(6).FieldName = "IDRF"
                        .Columns(7).FieldName = "IDAccessRightID1"
                        .Columns(8).FieldName = "IDAccessRightID2"
                        .Columns(9).FieldName = "IDAccessRightID3"
                        .Columns(10).FieldName = "IDAccessRightID4"
                        .Columns(11).FieldName = "IDAccessRightID5"
                        .Columns(12).FieldName = "PersonRegistrationDate"
                        .Columns(13).FieldName = "IDValidDateStart"
                        .Columns(14).FieldName = "IDValidDateEnd"
                        .Columns(15).FieldName = "IDType"
                        .Columns(16).FieldName = "IDRFUSE"

                        .Columns(0).Caption = grdCHReportNormalCol(1)
                        .Columns(1).Caption = grdCHReportNormalCol(2)
                        .Columns(2).Caption = grdCHReportNormalCol(3)
                        .Columns(3).Caption = grdCHReportNormalCol(4)
                        .Columns(4).Caption = grdCHReportNormalCol(5)
                        .Columns(5).Caption = grdCHReportAccessCardCol(1)
                        .Columns(6).Caption = grdCHReportAccessCardCol(2)
                        ' The five access-slot captions are the access-right group box text
                        ' followed by #1 to #5.
                        .Columns(7).Caption = grCHReportAccessRight.Text & " #1"
                        .Columns(8).Caption = grCHReportAccessRight.Text & " #2"
                        .Columns(9).Caption = grCHReportAccessRight.Text & " #3"
                        .Columns(10).Caption = grCHReportAccessRight.Text & " #4"
                        .Columns(11).Caption = grCHReportAccessRight.Text & " #5"
                        .Columns(12).Caption = grdCHReportNormalCol(8)
                        .Columns(13).Caption = grdCHReportAccessCardCol(8)
                        .Columns(14).Caption = grdCHReportAccessCardCol(9)
                        .Columns(15).Caption = grdCHReportAccessCardCol(4)
                        .Columns(16).Caption = grdCHReportAccessCardCol(3)

                        ' IDIndex (5), IDType (15) and IDRFUSE (16) are loaded but hidden; all
                        ' other columns are shown.
                        .Columns(0).Visible = True
                        .Columns(1).Visible = True
                        .Columns(2).Visible = True
                        .Columns(3).Visible = True
                        .Columns(4).Visible = True
                        .Columns(5).Visible = False
                        .Columns(6).Visible = True
                        .Columns(7).Visible = True
                        .Columns(8).Visible = True
                        .Columns(9).Visible = True
                        .Columns(10).Visible = True
                        .Columns(11).Visible = True
                        .Columns(12).Visible = True
                        .Columns(13).Visible = True
                        .Columns(14).Visible = True
                        .Columns(15).Visible = False
                        .Columns(16).Visible = False
                        .BestFitColumns()
                    End With
                    gvCardDetailReport.EndUpdate()
                    'Restore Layout
                    Try
                        ' Restores the card-detail layout file, keeping the fresh layout if
                        ' loading fails.
                        gvCardDetailReport.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\RenviTo_grdCardDetailReport.xml")
                        gvCardDetailReport.ExpandAllGroups()
                        gvCardDetailReport.FindFilterText = ""
                    Catch
                    End Try
                End If
            Else
                '4.AccessRight Group
                TmpSQL = "SELECT "
                ' The access-right branch lists rights by ID and name. Its WHERE holds only the
                ' checked-name filter, and it uses AccessRightName without a table prefix.
                TmpSQL = TmpSQL & " AccessRightID, AccessRightName"
                TmpSQL = TmpSQL & " FROM Data_AccessRight_Master"

                'Query Command : Where
                ReportQueryWhere = " WHERE 1=1"

                'Access Right
                If CardHolderListCheckAllPhysicalAccess = False And CardHolderListCheckAnyPhysicalAccess = True Then
                    ReportQueryWhere = ReportQueryWhere & " AND ("
                    iCount = 0
                    For i = 0 To CardHolderListPhysicalAccessIndex.GetLength(0) - 1
                        If i > 0 Then ReportQueryWhere = ReportQueryWhere & " OR"
                        ' Checked names A and B give " AND ( AccessRightName = N'A' OR
                        ' AccessRightName = N'B')".
                        ReportQueryWhere = ReportQueryWhere & " AccessRightName = N'" & clbCHReportAccessRight.Items(CardHolderListPhysicalAccessIndex(i)).ToString.Replace("'", "''") & "'"
                    Next
                    ReportQueryWhere = ReportQueryWhere & ")"
                End If

                'Query Command : Order By
                TmpSQL = TmpSQL & ReportQueryWhere & " ORDER BY AccessRightName"

                'Card View
                If CardGridView Then
                    ' In this master-detail path, the access-right list query fills the master
                    ' table and a card query fills the child table. Both are then added to one
                    ' DataSet.
                    grdCardReport.DataSource = Nothing
                    gvCardCardHolderList.Columns.Clear()
                    colMaster = CyteTecon.DatabaseHelper.cmdGetDataTable(TmpSQL)

                    ' Card rows carry access slots 1 to 3 twice: as raw IDs (AccessRightID1 to 3)
                    ' and as names (IDAccessRightID1 to 3), together with the validity dates, type
                    ' code and use code.
                    TmpSQL = "SELECT"
                    TmpSQL = TmpSQL & "     Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF, Data_Person_Cardholder.IDRFUSE, "
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder.IDAccessRightID1 AS AccessRightID1, Data_AccessRight_Master.AccessRightName AS IDAccessRightID1, "
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder.IDAccessRightID2 AS AccessRightID2, Data_AccessRight_Master_1.AccessRightName AS IDAccessRightID2, "
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder.IDAccessRightID3 AS AccessRightID3, Data_AccessRight_Master_2.AccessRightName AS IDAccessRightID3, "
                    TmpSQL = TmpSQL & "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDType"
                    TmpSQL = TmpSQL & " FROM Data_AccessRight_Master AS Data_AccessRight_Master_2 RIGHT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder ON Data_AccessRight_Master_2.AccessRightID = Data_Person_Cardholder.IDAccessRightID3 LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master AS Data_AccessRight_Master_1 ON "
                    TmpSQL = TmpSQL & "     Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master.AccessRightID RIGHT OUTER JOIN"
                    TmpSQL = TmpSQL & "     Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"
                    ' The same WHERE text is appended here, without an ORDER BY.
                    TmpSQL = TmpSQL & ReportQueryWhere
                    colChild = CyteTecon.DatabaseHelper.cmdGetDataTable(TmpSQL)

                    ' Both tables must be in the same DataSet before the relation is added. The
                    ' relation, named CardList, pairs rows whose PersonID values are equal.
                    cmdDataSet.Tables.Add(colMaster)
                    cmdDataSet.Tables.Add(colChild)
                    cmdDataSet.Relations.Add("CardList", colMaster.Columns("PersonID"), colChild.Columns("PersonID"))

                    'Grid Dialog  ***************************************************************
                    lcCardGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' Only the card grid's layout item stays visible.
                    lcCardHolderGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardHolderDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lcCardDetailGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    gvCardCardHolderList.BeginUpdate()
                    grdCardReport.DataSource = cmdDataSet.Tables(0).DefaultView
                    ' The level tree node name must equal the relation name so that the grid shows
                    ' gvCardHolderCardList as the detail level under each master row.
                    grdCardReport.LevelTree.Nodes.Add("CardList", gvCardHolderCardList)
                    gvCardHolderCardList.PopulateColumns(cmdDataSet.Tables("PersonID"))

                    With gvCardCardHolderList
                        .OptionsBehavior.Editable = False
                        ' Master captions for columns 0 to 5 are taken by position from the normal
                        ' caption array.
                        .Columns(0).Caption = grdCHReportNormalCol(1)
                        .Columns(1).Caption = grdCHReportNormalCol(2)
                        .Columns(2).Caption = grdCHReportNormalCol(3)
                        .Columns(3).Caption = grdCHReportNormalCol(4)
                        .Columns(4).Caption = grdCHReportNormalCol(5)
                        .Columns(5).Caption = grdCHReportNormalCol(8)
                        .BestFitColumns()
                    End With
                    gvCardCardHolderList.EndUpdate()
                    'Restore Layout
                    Try
                        gvCardCardHolderList.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\RenviTo_grdCardCardHolderList.xml")
                        gvCardCardHolderList.ExpandAllGroups()
                        gvCardCardHolderList.FindFilterText = ""
                    Catch
                    End Try

                    gvCardHolderCardList.BeginUpdate()
                    With gvCardHolderCardList
                        .OptionsBehavior.Editable = False
                        ' Detail field names, captions and visibility are set by index. PersonID
                        ' (0) is the link column and is hidden.
                        .Columns(0).FieldName = "PersonID"
                        .Columns(1).FieldName = "IDIndex"
                        .Columns(2).FieldName = "IDRF"
                        .Columns(3).FieldName = "IDType"
                        .Columns(4).FieldName = "IDAccessRightID1"
                        .Columns(5).FieldName = "IDAccessRightID2"
                        .Columns(6).FieldName = "IDAccessRightID3"
                        .Columns(7).FieldName = "IDValidDateStart"
                        .Columns(8).FieldName = "IDValidDateEnd"
                        .Columns(9).FieldName = "IDRFUSE"

                        .Columns(0).Caption = grdCHReportNormalCol(1)
                        .Columns(1).Caption = grdCHReportAccessCardCol(1)
                        .Columns(2).Caption = grdCHReportAccessCardCol(2)
                        .Columns(3).Caption = grdCHReportAccessCardCol(4)
                        .Columns(4).Caption = grdCHReportAccessCardCol(5)
                        .Columns(5).Caption = grdCHReportAccessCardCol(6)
                        .Columns(6).Caption = grdCHReportAccessCardCol(7)
                        .Columns(7).Caption = grdCHReportAccessCardCol(8)
                        .Columns(8).Caption = grdCHReportAccessCardCol(9)
                        .Columns(9).Caption = grdCHReportAccessCardCol(3)

                        .Columns(0).Visible = False
                        .Columns(1).Visible = True
                        .Columns(2).Visible = True
                        .Columns(3).Visible = True
                        .Columns(4).Visible = True
                        .Columns(5).Visible = True
                        .Columns(6).Visible = True
                        .Columns(7).Visible = True
                        .Columns(8).Visible = True
                        .Columns(9).Visible = True
                        .BestFitColumns()
                    End With
                    gvCardHolderCardList.EndUpdate()
                    'Restore Layout
                    Try
                        ' Restores the detail view's own layout file, keeping the fresh layout if
                        ' loading fails.
                        gvCardHolderCardList.RestoreLayoutFromXml(Application.StartupPath + "\GridLayout\RenviTo_grdCardHolderCardList.xml")
                        gvCardHolderCardList.ExpandAllGroups()
                        gvCardHolderCardList.FindFilterText = ""
                    Catch
                    End Try

                    'Translate card status and card type
                    gvCardHolderCardList.BeginUpdate()
                    ' The row count is read once for the progress text; for example, the third of
                    ' ten master rows shows "(3/10)".
                    iRowCount = gvCardCardHolderList.RowCount
                    For iRow = 0 To gvCardCardHolderList.RowCount - 1
                        splashScreen.Caption = msg0904 & " (" & (iRow + 1) & "/" & iRowCount & ")"
                        ' Expanding a master row creates its detail view, which GetDetailView then
                        ' returns. Without the expand there would be no detail view to read.
                        gvCardCardHolderList.ExpandMasterRow(iRow, 0)
                        detailView = CType(gvCardCardHolderList.GetDetailView(iRow, 0), GridView)
                        For iDetailRow = 0 To detailView.RowCount - 1
                            ' A use code of "0" becomes the disabled text and any other value
                            ' becomes the enabled text. The text is written back into the same
                            ' cell and replaces the code.
                            objValue = detailView.GetRowCellValue(iDetailRow, "IDRFUse")
                            Select Case objValue
                                Case "0"
                                    strIDRFUse = itmDisable
                                Case Else
                                    strIDRFUse = itmEnable
                            End Select
                            detailView.SetRowCellValue(iDetailRow, "IDRFUSE", strIDRFUse)

                            ' Type codes "0" to "8" map to itm0050 to itm0058. Any other value
                            ' falls back to itm0050, the same text as code "0".
                            objValue = detailView.GetRowCellValue(iDetailRow, "IDType")
                            Select Case objValue
                                Case "0"
                                    strIDType = itm0050
                                Case "1"
                                    strIDType = itm0051
                                Case "2"
                                    strIDType = itm0052
                                Case "3"
                                    strIDType = itm0053
                                Case "4"
                                    strIDType = itm0054
                                Case "5"
                                    strIDType = itm0055
                                Case "6"
                                    strIDType = itm0056
                                Case "7"
                                    strIDType = itm0057
                                Case "8"
                                    strIDType = itm0058
                                Case Else
                                    strIDType = itm0050
                            End Select
                            ' Writing through the view changes the bound child row, so the display
                            ' text replaces the stored code in the loaded table.
                            detailView.SetRowCellValue(iDetailRow, "IDType", strIDType)
                        Next
                    Next
                    ' Closes the BeginUpdate opened before the translation loop, so the detail
                    ' view repaints once after all rows are rewritten.
                    gvCardHolderCardList.EndUpdate()
                End If
            End If
        End Using
        ' Restores the default cursor after the wait dialog has been disposed.
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#End Region

End Class
