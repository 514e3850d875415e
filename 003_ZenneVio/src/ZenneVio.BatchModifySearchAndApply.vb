' Searches card holders for batch modification and applies chosen edits to the result grid.
' SearchCardHolderModiList builds a SELECT over Data_Person, Data_Person_Cardholder and five
' aliases of Data_AccessRight_Master from the filter controls. It loads the result into
' grdCardModiReport and binds the view's columns by position, including empty ...Modi marker
' columns. ApplyBatchDataToCardHolder then works on that bound data: in each selected row it
' overwrites the fields whose check boxes are ticked and writes "v" into the matching marker. The
' search must run first, since the apply step only edits rows and fields that the search put in
' the grid; neither method writes to the database.
Imports UNIONCOMM.SDK.UCBioBSP
Imports CyteTecon
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form Load"
    ''' <summary>
    ''' Runs inside a wait dialog. The ID, name, card number, company, department, checklist,
    ''' registration-date and access-right controls each add an AND condition only when they are
    ''' filled or ticked. With all of them empty, the query returns every person who has a non-empty
    ''' card number.
    ''' </summary>
    Private Sub SearchCardHolderModiList()
        Dim tDataSet As New DataSet
        Dim tDataTable As New DataTable
        Dim tEmployeeTable As New DataTable

        Dim sPersonLastName As String = ""
        Dim sSearchSQL As String
        Dim sCriteria As String
        Dim fromDate As String
        Dim toDate As String

        Dim storedPath As String
        Dim bAllSelect As Boolean
        Dim bOthersSelect As Boolean
        Dim iArrCnt As Integer
        Dim intCnt As Integer
        Dim iIndex As Integer
        ' Holds checklist indexes of the ticked names. It starts with one slot and is resized only
        ' when some names, but not the select-all entry, are ticked.
        Dim iArrPersonLastName(0) As Integer

        Cursor.Current = Cursors.WaitCursor

        Dim msgTitle As String = msg0902
        Dim msgContent As String = msg0901

        ' The Size gives the dialog's width and height in pixels; the dialog closes when the Using
        ' block ends, after the grid is loaded.
        Using NewWaitDialog As New DevExpress.Utils.WaitDialogForm(msgTitle, msgContent, New Size(1200, 80))
            grdCardModiReport.Visible = True
            sPersonLastName = "Card"

            ' Item 0 of the checklist acts as the select-all entry: when it is ticked, no name
            ' filter is added. Otherwise the indexes of ticked items from 1 upward are gathered.
            ' For example, items [all, X, Y, Z] with Y and Z ticked give iArrPersonLastName = {2,
            ' 3}. With nothing ticked, both flags stay False and no name filter is built.
            If clbBatchModiCardHolderList.CheckedItemsCount <> 0 Then
                bAllSelect = IIf(clbBatchModiCardHolderList.Items(0).CheckState = CheckState.Checked, True, False)
                bOthersSelect = IIf((clbBatchModiCardHolderList.CheckedItemsCount <> 0), True, False)

                If Not bAllSelect And bOthersSelect Then
                    ' Sized to the checked count, which equals the number of ticked items from
                    ' index 1 because item 0 is known to be unticked here.
                    ReDim iArrPersonLastName(clbBatchModiCardHolderList.CheckedItemsCount - 1)
                    iArrCnt = 0
                    For intCnt = 1 To clbBatchModiCardHolderList.ItemCount - 1
                        If clbBatchModiCardHolderList.Items.Item(intCnt).CheckState = CheckState.Checked Then
                            iArrPersonLastName(iArrCnt) = intCnt
                            iArrCnt += 1
                        End If
                    Next
                End If
            End If

            ' The aliases cross over: AccessRightIDn carries the stored ID from the cardholder
            ' row, while IDAccessRightIDn carries the matching name from the master table. The
            ' grid binds to those aliases, not to the table column names.
            sSearchSQL = "                  SELECT"
            sSearchSQL &= "     Data_Person.PersonID, Data_Person.PersonLastName, Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.TitleName, CONVERT(SmallDateTime, Data_Person.PersonRegistrationDate) AS PersonRegistrationDate, "
            sSearchSQL &= "     Data_Person.PersonID, Data_Person_Cardholder.IDIndex, Data_Person_Cardholder.IDRF, Data_Person_Cardholder.IDRFUSE, "
            sSearchSQL &= "     Data_Person_Cardholder.IDAccessRightID1 AS AccessRightID1, Data_AccessRight_Master.AccessRightName AS IDAccessRightID1, "
            sSearchSQL &= "     Data_Person_Cardholder.IDAccessRightID2 AS AccessRightID2, Data_AccessRight_Master_1.AccessRightName AS IDAccessRightID2, "
            sSearchSQL &= "     Data_Person_Cardholder.IDAccessRightID3 AS AccessRightID3, Data_AccessRight_Master_2.AccessRightName AS IDAccessRightID3, "
            sSearchSQL &= "     Data_Person_Cardholder.IDAccessRightID4 AS AccessRightID4, Data_AccessRight_Master_3.AccessRightName AS IDAccessRightID4, "
            sSearchSQL &= "     Data_Person_Cardholder.IDAccessRightID5 AS AccessRightID5, Data_AccessRight_Master_4.AccessRightName AS IDAccessRightID5, "

            sSearchSQL &= "     CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateStart) AS IDValidDateStart, CONVERT(SmallDateTime, Data_Person_Cardholder.IDValidDateEnd) AS IDValidDateEnd, Data_Person_Cardholder.IDType, Data_Person.PersonMemo, "
            ' Each ...Modi column starts as an empty string so that the grid has a field for
            ' ApplyBatchDataToCardHolder to mark with "v".
            sSearchSQL &= "     '' AS ModiStatus, '' AS CompanyModi, '' AS DepartmentModi, '' AS TitleModi, '' AS AccessRight1Modi, '' AS AccessRight2Modi, '' AS AccessRight3Modi, '' AS AccessRight4Modi, '' AS AccessRight5Modi, '' AS EnrDateModi, '' AS ExpDateModi"

            ' The final RIGHT OUTER JOIN keeps every Data_Person row. The outer joins to the
            ' master aliases give a null access-right name when an ID has no match, instead of
            ' dropping the card row.
            sSearchSQL &= " FROM Data_AccessRight_Master AS Data_AccessRight_Master_4 RIGHT OUTER JOIN Data_Person_Cardholder ON Data_AccessRight_Master_4.AccessRightID = Data_Person_Cardholder.IDAccessRightID5 LEFT OUTER JOIN"
            sSearchSQL &= "             Data_AccessRight_Master AS Data_AccessRight_Master_3 ON Data_Person_Cardholder.IDAccessRightID4 = Data_AccessRight_Master_3.AccessRightID LEFT OUTER JOIN"
            sSearchSQL &= "             Data_AccessRight_Master AS Data_AccessRight_Master_2 ON Data_Person_Cardholder.IDAccessRightID3 = Data_AccessRight_Master_2.AccessRightID LEFT OUTER JOIN"
            sSearchSQL &= "             Data_AccessRight_Master AS Data_AccessRight_Master_1 ON Data_Person_Cardholder.IDAccessRightID2 = Data_AccessRight_Master_1.AccessRightID LEFT OUTER JOIN"
            sSearchSQL &= "             Data_AccessRight_Master AS Data_AccessRight_Master ON Data_Person_Cardholder.IDAccessRightID1 = Data_AccessRight_Master.AccessRightID RIGHT OUTER JOIN"
            sSearchSQL &= "             Data_Person ON Data_Person_Cardholder.PersonID = Data_Person.PersonID"

            ' WHERE 1=1 lets every later filter be appended the same way, with a leading AND.
            sCriteria = " WHERE 1=1"

            ' Text filters are exact matches. Doubling single quotes keeps a value inside the
            ' N'...' literal, so a'b becomes N'a''b'.
            If teBatchModiCHRID.Text.Trim <> "" Then
                sCriteria &= " AND Data_Person.PersonID = N'" & teBatchModiCHRID.Text.Trim.Replace("'", "''") & "'"
            End If

            If teBatchModiCHRName.Text.Trim <> "" Then
                sCriteria &= " AND Data_Person.PersonLastName = N'" & teBatchModiCHRName.Text.Trim.Replace("'", "''") & "'"
            End If

            If teBatchModiCHRCardNo.Text.Trim <> "" Then
                sCriteria &= " AND Data_Person_Cardholder.IDRF = N'" & teBatchModiCHRCardNo.Text.Trim.Replace("'", "''") & "'"
            End If

            ' Always applied. Persons without a card number are left out, including those whose
            ' cardholder columns come back null from the outer join.
            sCriteria &= " AND Data_Person_Cardholder.IDRF Is Not NULL AND Data_Person_Cardholder.IDRF <> ''"

            ' 搜尋這些所選的資料出來                
            If cbeBatchModiCHRCompany.Text <> "" Then
                sCriteria &= " AND Data_Person.CompanyName = N'" & cbeBatchModiCHRCompany.Text.Trim.Replace("'", "''") & "'"
            End If

            If cbeBatchModiCHRDepartment.Text <> "" Then
                sCriteria &= " AND Data_Person.DepartmentName = N'" & cbeBatchModiCHRDepartment.Text.Trim.Replace("'", "''") & "'"
            End If

            ' 搜尋這些所選的資料出來
            If Not bAllSelect And bOthersSelect Then
                iIndex = 0
                sCriteria &= " AND ("
                For iArrCnt = 0 To iArrPersonLastName.GetLength(0) - 1
                    If iArrCnt > 0 Then
                        sCriteria &= " OR "
                    End If
                    sCriteria &= "Data_Person.PersonLastName = N'" & Me.clbBatchModiCardHolderList.Items.Item(iArrPersonLastName(iArrCnt)).ToString().Replace("'", "''") & "'"
                Next
                sCriteria &= ")"
            End If

            ' 搜尋這些所選的資料出來 (註冊日期)
            If Me.ceBatchModiCHRRegistrationDate.Checked = True Then
                ' Both bounds are formatted as eight-digit yyyyMMdd text and compared inclusively
                ' with PersonRegistrationDate. The time part of the pickers is dropped.
                fromDate = Format(dtBatchModiCHRRegistrationStartDate.DateTime, "yyyyMMdd")
                toDate = Format(dtBatchModiCHRRegistrationEndDate.DateTime, "yyyyMMdd")

                sCriteria &= " AND Data_Person.PersonRegistrationDate >= N'" & fromDate & "' AND Data_Person.PersonRegistrationDate <= N'" & toDate & "'"
            End If

            If cbeBatchModiCHRAccessRight.Text <> "" Then
                storedPath = ""

                ' 搜尋這些所選的資料出來
                storedPath = getID("", cbeBatchModiCHRAccessRight.Text.Trim, "AccessRight")
                storedPath = storedPath.Replace("'", "''")

                sCriteria &= " AND (Data_Person_Cardholder.IDAccessRightID1 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID2 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID3 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID4 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID5 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID6 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID7 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID8 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID9 = N'" & storedPath & "' OR "
                sCriteria &= "               Data_Person_Cardholder.IDAccessRightID10 = N'" & storedPath & "')"
            End If

            ' Ordering by company, department, name and then IDIndex keeps each person's cards
            ' together, in index order.
            sSearchSQL &= sCriteria & " ORDER BY Data_Person.CompanyName, Data_Person.DepartmentName, Data_Person.PersonLastName, Data_Person_Cardholder.IDIndex"
            tEmployeeTable = DatabaseHelper.cmdGetDataTable(sSearchSQL)

            ' 加至dataset
            tDataSet.Tables.Add(tEmployeeTable)

            ' 載入grdCardModiReport控制項之資訊
            Me.gvCardModiCardHolderList.BeginUpdate()
            ' Binding to the DefaultView of a new DataSet replaces the previous result.
            ' ApplyBatchDataToCardHolder later edits the rows of this table.
            Me.grdCardModiReport.DataSource = tDataSet.Tables(0).DefaultView

            ' Columns are addressed by position, so the view must already hold at least 35
            ' columns. FieldName binds each column to a query alias. Editable = False keeps users
            ' from typing into cells, so values change only through ApplyBatchDataToCardHolder.
            With gvCardModiCardHolderList
                .OptionsBehavior.Editable = False

                .Columns(0).FieldName = "PersonID"
                .Columns(1).FieldName = "PersonLastName"
                .Columns(2).FieldName = "CompanyName"
                .Columns(3).FieldName = "DepartmentName"
                .Columns(4).FieldName = "TitleName"
                .Columns(5).FieldName = "PersonRegistrationDate"

                .Columns(6).FieldName = "PersonID"
                .Columns(7).FieldName = "IDIndex"
                .Columns(8).FieldName = "IDRF"
                .Columns(9).FieldName = "IDRFUSE"
                .Columns(10).FieldName = "AccessRightID1"
                .Columns(11).FieldName = "IDAccessRightID1"
                .Columns(12).FieldName = "AccessRightID2"
                .Columns(13).FieldName = "IDAccessRightID2"
                .Columns(14).FieldName = "AccessRightID3"
                .Columns(15).FieldName = "IDAccessRightID3"
                .Columns(16).FieldName = "AccessRightID4"
                .Columns(17).FieldName = "IDAccessRightID4"
                .Columns(18).FieldName = "AccessRightID5"
                .Columns(19).FieldName = "IDAccessRightID5"
                .Columns(20).FieldName = "IDValidDateStart"
                .Columns(21).FieldName = "IDValidDateEnd"
                .Columns(22).FieldName = "IDType"
                .Columns(23).FieldName = "PersonMemo"
                .Columns(24).FieldName = "ModiStatus"
                .Columns(25).FieldName = "CompanyModi"
                .Columns(26).FieldName = "DepartmentModi"
                .Columns(27).FieldName = "TitleModi"
                .Columns(28).FieldName = "AccessRight1Modi"
                .Columns(29).FieldName = "AccessRight2Modi"
                .Columns(30).FieldName = "AccessRight3Modi"
                .Columns(31).FieldName = "AccessRight4Modi"
                .Columns(32).FieldName = "AccessRight5Modi"
                .Columns(33).FieldName = "EnrDateModi"
                .Columns(34).FieldName = "ExpDateModi"

                .Columns(0).Caption = grdCHReportNormalCol(1)
                .Columns(1).Caption = grdCHReportNormalCol(2)
                .Columns(2).Caption = grdCHReportNormalCol(3)
                .Columns(3).Caption = grdCHReportNormalCol(4)
                .Columns(4).Caption = grdCHReportNormalCol(5)
                .Columns(5).Caption = grdCHReportNormalCol(8)

                ' Each access right's ID column and name column take the same label text. The ID
                ' copies are hidden below, so only the names show under that label.
                .Columns(6).Caption = grdCHReportNormalCol(1)
                .Columns(7).Caption = grdCHReportAccessCardCol(1)
                .Columns(8).Caption = grdCHReportAccessCardCol(2)
                .Columns(9).Caption = grdCHReportAccessCardCol(3)
                .Columns(10).Caption = lblBatchModiAccessRight1.Text
                .Columns(11).Caption = lblBatchModiAccessRight1.Text
                .Columns(12).Caption = lblBatchModiAccessRight2.Text
                .Columns(13).Caption = lblBatchModiAccessRight2.Text
                .Columns(14).Caption = lblBatchModiAccessRight3.Text
                .Columns(15).Caption = lblBatchModiAccessRight3.Text
                .Columns(16).Caption = lblBatchModiAccessRight4.Text
                .Columns(17).Caption = lblBatchModiAccessRight4.Text
                .Columns(18).Caption = lblBatchModiAccessRight5.Text
                .Columns(19).Caption = lblBatchModiAccessRight5.Text
                .Columns(20).Caption = grdCHReportAccessCardCol(8)
                .Columns(21).Caption = grdCHReportAccessCardCol(9)
                .Columns(22).Caption = " "
                .Columns(23).Caption = grdColBtMemo
                .Columns(24).Caption = " "
                .Columns(25).Caption = "CompanyModi"
                .Columns(26).Caption = "DepartmentModi"
                .Columns(27).Caption = "TitleModi"
                .Columns(28).Caption = "AccessRight1Modi"
                .Columns(29).Caption = "AccessRight2Modi"
                .Columns(30).Caption = "AccessRight3Modi"
                .Columns(31).Caption = "AccessRight4Modi"
                .Columns(32).Caption = "AccessRight5Modi"
                .Columns(33).Caption = "EnrDateModi"
                .Columns(34).Caption = "ExpDateModi"

                ' Hidden columns are the second PersonID, IDRFUSE, the five raw access-right IDs,
                ' IDType and the ten per-field markers. ModiStatus at position 24 stays visible,
                ' with a blank caption.
                .Columns(6).Visible = False
                .Columns(9).Visible = False
                .Columns(10).Visible = False
                .Columns(12).Visible = False
                .Columns(14).Visible = False
                .Columns(16).Visible = False
                .Columns(18).Visible = False
                .Columns(22).Visible = False
                .Columns(25).Visible = False
                .Columns(26).Visible = False
                .Columns(27).Visible = False
                .Columns(28).Visible = False
                .Columns(29).Visible = False
                .Columns(30).Visible = False
                .Columns(31).Visible = False
                .Columns(32).Visible = False
                .Columns(33).Visible = False
                .Columns(34).Visible = False
            End With

            ' Ends the BeginUpdate above, so the view repaints once for the new source and all
            ' column changes.
            Me.gvCardModiCardHolderList.EndUpdate()

        End Using

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Copies the batch values chosen on the form into every selected row of
    ''' gvCardModiCardHolderList. Each value is read once before the loop. An unticked check box
    ''' turns its value into the sentinel "N/A", and that field is then skipped for every row.
    ''' </summary>
    Private Sub ApplyBatchDataToCardHolder()
        Dim var_cbeCompanyName As String
        Dim var_cbeDepartmentName As String
        Dim var_cbeTitleName As String
        Dim var_cbeAccessRight1 As String
        Dim var_cbeAccessRight2 As String
        Dim var_cbeAccessRight3 As String
        Dim var_cbeAccessRight4 As String
        Dim var_cbeAccessRight5 As String
        Dim var_dtEnrollDate As String
        Dim var_dtExpDate As String

        Dim iCntRows As Integer
        ' Records that the Begin calls ran, so Finally calls the matching End calls and re-enables
        ' the filter only in that case.
        Dim bUpdating As Boolean = False

        Try
            ' 取得現時combo box所選的值
            var_cbeCompanyName = IIf(ceBatchModiCompany.Checked, cbeBatchModiCompany.Text.Trim, "N/A")
            var_cbeDepartmentName = IIf(ceBatchModiDepartment.Checked, cbeBatchModiDepartment.Text, "N/A")
            var_cbeTitleName = IIf(ceBatchModiTitle.Checked, cbeBatchModiTitle.Text, "N/A")
            var_cbeAccessRight1 = IIf(ceBatchModiAccessRight1.Checked, cbeBatchModiAccessRight1.Text, "N/A")
            var_cbeAccessRight2 = IIf(ceBatchModiAccessRight2.Checked, cbeBatchModiAccessRight2.Text, "N/A")
            var_cbeAccessRight3 = IIf(ceBatchModiAccessRight3.Checked, cbeBatchModiAccessRight3.Text, "N/A")
            var_cbeAccessRight4 = IIf(ceBatchModiAccessRight4.Checked, cbeBatchModiAccessRight4.Text, "N/A")
            var_cbeAccessRight5 = IIf(ceBatchModiAccessRight5.Checked, cbeBatchModiAccessRight5.Text, "N/A")

            ' Dates are stored as ToShortDateString text, so their format follows the current
            ' culture; this string is what the grid cell receives.
            var_dtEnrollDate = IIf(ceBatchModiEnrollDate.Checked, dtBatchModiEnrollDate.DateTime.ToShortDateString, "N/A")
            var_dtExpDate = IIf(ceBatchModiExpDate.Checked, dtBatchModiExpDate.DateTime.ToShortDateString, "N/A")

            ' 判斷使開始改資料開始
            Me.gvCardModiCardHolderList.BeginUpdate()
            ' BeginDataUpdate holds back re-sorting and re-filtering while cells change. Turning
            ' the active filter off keeps an edited row in view even when its new value no longer
            ' matches the filter, so the row handles being looped over stay fixed.
            Me.gvCardModiCardHolderList.BeginDataUpdate()
            bUpdating = True
            Me.gvCardModiCardHolderList.ActiveFilterEnabled = False

            ' Row handles 0 to DataRowCount - 1 cover the data rows. IsRowSelected tests each
            ' handle, so only rows the user highlighted are changed.
            For iCntRows = 0 To Me.gvCardModiCardHolderList.DataRowCount - 1
                Me.gvCardModiCardHolderList.ExpandMasterRow(iCntRows, 0)

                If gvCardModiCardHolderList.IsRowSelected(iCntRows) = True Then
                    If (var_cbeCompanyName.Trim <> "N/A") Then
                        ' Each changed field gets a "v" in its hidden marker column, which records
                        ' which fields of which rows were batch-edited.
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "CompanyName", var_cbeCompanyName)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "CompanyModi", "v")
                    End If

                    If (var_cbeDepartmentName.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "DepartmentName", var_cbeDepartmentName)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "DepartmentModi", "v")
                    End If

                    If (var_cbeTitleName.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "TitleName", var_cbeTitleName)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "TitleModi", "v")
                    End If

                    ' Access right 1 is also skipped when the chosen text is empty. Slots 2 to 5
                    ' have no such check, so a ticked box with an empty choice writes an empty
                    ' name into them.
                    If (var_cbeAccessRight1.Trim <> "N/A") And (var_cbeAccessRight1.Trim <> "") Then
                        ' The access-right name goes into the visible IDAccessRightIDn name
                        ' column; the hidden AccessRightIDn column keeps the old ID.
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDAccessRightID1", var_cbeAccessRight1)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "AccessRight1Modi", "v")
                    End If

                    If (var_cbeAccessRight2.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDAccessRightID2", var_cbeAccessRight2)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "AccessRight2Modi", "v")
                    End If

                    If (var_cbeAccessRight3.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDAccessRightID3", var_cbeAccessRight3)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "AccessRight3Modi", "v")
                    End If

                    If (var_cbeAccessRight4.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDAccessRightID4", var_cbeAccessRight4)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "AccessRight4Modi", "v")
                    End If

                    If (var_cbeAccessRight5.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDAccessRightID5", var_cbeAccessRight5)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "AccessRight5Modi", "v")
                    End If

                    If (var_dtEnrollDate.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDValidDateStart", var_dtEnrollDate)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "EnrDateModi", "v")
                    End If

                    If (var_dtExpDate.Trim <> "N/A") Then
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "IDValidDateEnd", var_dtExpDate)
                        gvCardModiCardHolderList.SetRowCellValue(iCntRows, "ExpDateModi", "v")
                    End If

                End If
            Next

        Catch ex As Exception
            ' An error during the loop shows its message, but rows already edited keep their new
            ' values; nothing is rolled back.
            MessageBox.Show(ex.Message)
        Finally
            ' The filter is restored before EndDataUpdate, so the view re-filters and re-sorts
            ' once, using the new values.
            If bUpdating Then
                gvCardModiCardHolderList.ActiveFilterEnabled = True
                Me.gvCardModiCardHolderList.EndDataUpdate()
                Me.gvCardModiCardHolderList.EndUpdate()
            End If
        End Try
    End Sub

#End Region
End Class
