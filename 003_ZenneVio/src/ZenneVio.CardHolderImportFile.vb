' Loads card-holder rows from an Excel workbook or a comma-delimited text file into the import
' grid, checks them and lets the user set their access right. Picking a file stores its path in
' m_ImportedFileName and enables tmrReadImportedFile. ReadImportedCardHolderFile fills
' arCardHolderImportList with ImportCardHolderDataList entries and binds that list to
' grdCardHolderImportList. CheckCardHolderImportData and ApplyAccessRightToCardHolderImportData
' then work on the bound rows through gvCardHolderImportList, so they only make sense after a file
' has been read. The batch Iris button opens IrisManagement for the card-holder query held in
' m_BatchCardHolderSQL.
Imports System.Data.SqlClient
Imports CyteTecon.CommonFunctions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports VB = Microsoft.VisualBasic

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens IrisManagement for a batch of card holders, with the tgIndividual layout group hidden
    ''' so the form shows only the batch part.
    ''' </summary>
    Private Sub btBatchIris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchIris.Click
        ' With no batch query there is nothing to pass on, so the user gets msg0122 and no form is
        ' opened.
        If m_BatchCardHolderSQL = "" Then
            MsgBox(msg0122, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        With New IrisManagement
            .tgIndividual.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            .Show()
            ' The query is assigned after Show(), so code that runs while the form loads cannot
            ' see it yet.
            .mBatchCardHolderSQL = m_BatchCardHolderSQL
        End With
    End Sub

    Private Sub btImportCHRFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchImportCHRFileOpen.Click
        ' The dialog result is not checked here; the rest of the import runs from the FileOk
        ' handler below.
        OpenFileDialog.ShowDialog()
    End Sub

    Private Sub OpenFileDialog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog.FileOk
        ' The path is kept on the form and the timer is enabled, instead of reading the file
        ' inside the dialog event.
        Me.m_ImportedFileName = OpenFileDialog.FileName
        Me.tmrReadImportedFile.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds arCardHolderImportList from paFileName and rebinds the grid. Each entry gets the
    ''' 1-based row number as its index, a default access right and an empty status. Reading stops
    ''' at the first row whose first eight columns are all empty. Any exception not caught below
    ''' reaches the caller, because the outer Try has only a Finally.
    ''' </summary>
    Private Sub ReadImportedCardHolderFile(ByVal paFileName As String)

        Dim pcPersonID As String = ""
        Dim pcPersonName As String = ""
        Dim pcCompany As String = ""
        Dim pcDepartment As String = ""
        Dim pcTitle As String = ""
        Dim pcIDRF As String = ""
        Dim pcExpiryDate As String = ""
        Dim pcIDPassword As String = ""
        Dim pcMemo As String = ""

        Dim ioRecord As Integer = 1
        Dim pcAccessRight As String = ""

        ' GetExtension keeps the leading dot and the tests below compare it with exact case, so
        ' "data.XLSX" gets the unsupported-type message msg0921.
        Dim fileExtension As String = IO.Path.GetExtension(paFileName)
        Dim fileDir As String = IO.Path.GetDirectoryName(paFileName)

        ' Shows the dialog's current FileName, which is not necessarily paFileName.
        Me.teBatchImportCHRFile.Text = OpenFileDialog.FileName

        Using waitDialog As New WaitDialogForm(Me.msg0902, Me.msg0901, New Size(1200, 80))
            Try
                Cursor.Current = Cursors.WaitCursor
                ' The old list is cleared and the grid unbound first, so a failed or unsupported
                ' import leaves an empty grid instead of stale rows.
                Me.arCardHolderImportList.Clear()
                Me.grdCardHolderImportList.DataSource = Nothing
                Me.grdCardHolderImportList.RefreshDataSource()

                ' Lets the wait dialog and the now-empty grid paint before the slow read starts.
                Application.DoEvents()

                'Import Excel
                If fileExtension = ".xls" Or fileExtension = ".xlsx" Then
                    Dim oExcel As Microsoft.Office.Interop.Excel.Application
                    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
                    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet

                    Try
                        ' Starts a hidden Excel instance through Office interop; only the first
                        ' worksheet of the workbook is read.
                        oExcel = New Microsoft.Office.Interop.Excel.Application
                        oExcel.Visible = False
                        oBook = oExcel.Workbooks.Open(paFileName)
                        oSheet = oBook.Worksheets(1)
                    Catch ex As Exception
                        Cursor.Current = Cursors.Default
                        If oBook IsNot Nothing Then oBook.Close(False)
                        If oExcel IsNot Nothing Then oExcel.Quit()
                        oExcel = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "VantagePoint")
                        Exit Sub
                    End Try

                    ' Every imported row gets the same access right: the AccessRightName stored
                    ' for AccessRightID "000".
                    pcAccessRight = getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")

                    ' Starts at sheet row 1, so a header row is not skipped and would be imported
                    ' as data.
                    ioRecord = 1
                    Try
                    Do
                        pcPersonID = ""
                        pcPersonName = ""
                        pcCompany = ""
                        pcDepartment = ""
                        pcTitle = ""
                        pcIDRF = ""
                        pcExpiryDate = ""
                        pcIDPassword = ""

                        pcPersonID = Trim(oSheet.Range("A" & ioRecord).Value)
                        pcPersonName = Trim(oSheet.Range("B" & ioRecord).Value)
                        pcCompany = Trim(oSheet.Range("C" & ioRecord).Value)
                        pcDepartment = Trim(oSheet.Range("D" & ioRecord).Value)
                        pcTitle = Trim(oSheet.Range("E" & ioRecord).Value)
                        pcIDRF = Trim(oSheet.Range("F" & ioRecord).Value)
                        pcExpiryDate = Trim(oSheet.Range("G" & ioRecord).Value)
                        pcIDPassword = Trim(oSheet.Range("H" & ioRecord).Value)
                        pcMemo = Trim(oSheet.Range("I" & ioRecord).Value)

                        ' The end test ignores column I, so a row with only a memo also ends the
                        ' import. Rows after the first blank row are never read.
                        If pcPersonID = "" And pcPersonName = "" And pcCompany = "" And pcDepartment = "" And pcTitle = "" And pcIDRF = "" And pcExpiryDate = "" And pcIDPassword = "" Then
                            Exit Do
                        End If

                        ' A blank password is replaced with strPersonPasswordConst, so every entry
                        ' reaches the grid with a password.
                        If pcIDPassword = "" Then
                            pcIDPassword = strPersonPasswordConst
                        End If

                        ' ioRecord is both the stored index and the sheet row number, e.g. the
                        ' entry from row 5 has index 5. The last argument "" is the initial status
                        ' that CheckCardHolderImportData fills in later.
                        Me.arCardHolderImportList.Add(New ImportCardHolderDataList(ioRecord, pcPersonID, pcPersonName, pcCompany, pcDepartment, pcTitle, pcIDRF, pcExpiryDate, pcIDPassword, pcAccessRight, pcMemo, ""))
                        waitDialog.Caption = Me.msg0902 & " (" & ioRecord & ")"
                        ioRecord = ioRecord + 1
                    Loop
                    Finally
                        ' Runs even if a cell read throws: the workbook is closed unsaved and
                        ' Excel is quit before the exception leaves the method.
                        oBook.Close(False)
                        oExcel.Quit()
                        oExcel = Nothing
                    End Try

                Else
                    'Import csv
                    If fileExtension = ".csv" Or fileExtension = ".txt" Then
                        ' paFileName is a full path from the dialog, and Path.Combine returns a
                        ' rooted second argument unchanged, so the parser opens paFileName itself.
                        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(IO.Path.Combine(fileDir, paFileName))
                            Dim intLineNum As Integer = 0
                            Dim strcurrentRow As String()
                            Dim currentField As String

                            MyReader.TextFieldType = FileIO.FieldType.Delimited
                            ' Plain comma-separated fields. Fields are positional, like the Excel
                            ' columns, and there is no header handling.
                            MyReader.SetDelimiters(",")

                            pcAccessRight = getFieldValue("AccessRightName", "Data_AccessRight_Master", "AccessRightID", "000")

                            ioRecord = 1
                            ' intLineNum counts the field position within the current record, not
                            ' lines. It is reset to 0 after each record, so the Select below maps
                            ' field 0 to ID through field 8 to memo. Fields past the ninth are
                            ' ignored, and missing ones stay "".
                            Do Until MyReader.EndOfData
                                pcPersonID = ""
                                pcPersonName = ""
                                pcCompany = ""
                                pcDepartment = ""
                                pcTitle = ""
                                pcIDRF = ""
                                pcExpiryDate = ""
                                pcIDPassword = ""
                                pcMemo = ""

                                Try
                                    strcurrentRow = MyReader.ReadFields() 'Read the data in current line and put into array
                                    For Each currentField In strcurrentRow
                                        Select Case intLineNum
                                            Case 0
                                                pcPersonID = currentField
                                            Case 1
                                                pcPersonName = currentField
                                            Case 2
                                                pcCompany = currentField
                                            Case 3
                                                pcDepartment = currentField
                                            Case 4
                                                pcTitle = currentField
                                            Case 5
                                                pcIDRF = currentField
                                            Case 6
                                                pcExpiryDate = currentField
                                            Case 7
                                                pcIDPassword = currentField
                                            Case 8
                                                pcMemo = currentField
                                        End Select
                                        intLineNum = intLineNum + 1
                                    Next
                                    'Exit Data if all fields are empty 
                                    If pcPersonID = "" And pcPersonName = "" And pcCompany = "" And pcDepartment = "" And pcTitle = "" And pcIDRF = "" And pcExpiryDate = "" And pcIDPassword = "" Then
                                        ' A record whose first eight fields are empty (for example
                                        ' ",,,,,,,,") ends the import, the same as a blank row in
                                        ' Excel.
                                        Exit Do
                                    End If

                                    If pcIDPassword = "" Then
                                        pcIDPassword = strPersonPasswordConst
                                    End If

                                    Me.arCardHolderImportList.Add(New ImportCardHolderDataList(ioRecord, pcPersonID, pcPersonName, pcCompany, pcDepartment, pcTitle, pcIDRF, pcExpiryDate, pcIDPassword, pcAccessRight, pcMemo, ""))
                                    waitDialog.Caption = Me.msg0902 & " (" & ioRecord & ")"
                                    ioRecord = ioRecord + 1
                                    intLineNum = 0
                                Catch ex As FileIO.MalformedLineException
                                    ' A malformed record is reported and skipped without advancing
                                    ' ioRecord, so imported entries keep consecutive indices.
                                    ' intLineNum is still 0 here because ReadFields throws before
                                    ' any field is counted.
                                    MessageBox.Show("Line " & ex.Message & "is not valid and will be skipped.")
                                End Try

                            Loop
                        End Using

                    Else
                        ' Any other extension stops here, leaving the cleared list unbound.
                        MsgBox(msg0921, MsgBoxStyle.Exclamation, "VantagePoint")
                        Exit Sub
                    End If

                End If

                ' The list is bound only after reading finishes, so the grid is not refreshed once
                ' per row.
                Me.grdCardHolderImportList.DataSource = Me.arCardHolderImportList
                Me.gvCardHolderImportList.RefreshData()
                ' Adding and deleting rows in the grid is switched off, so the bound rows stay
                ' exactly the ones read from the file.
                Me.gvCardHolderImportList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                Me.gvCardHolderImportList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False

                ' Captions are set by column position, so this order has to match the order in
                ' which the grid creates columns from ImportCardHolderDataList.
                Me.gvCardHolderImportList.Columns(0).Caption = Me.grdColBtIndex
                Me.gvCardHolderImportList.Columns(1).Caption = Me.grdColBtPersonID
                Me.gvCardHolderImportList.Columns(2).Caption = Me.grdColBtPersonName
                Me.gvCardHolderImportList.Columns(3).Caption = Me.grdColBtCompany
                Me.gvCardHolderImportList.Columns(4).Caption = Me.grdColBtDepartment
                Me.gvCardHolderImportList.Columns(5).Caption = Me.grdColBtTitle
                Me.gvCardHolderImportList.Columns(6).Caption = Me.grdColBtIDRF
                Me.gvCardHolderImportList.Columns(7).Caption = Me.grdColBtExpiryDate
                Me.gvCardHolderImportList.Columns(8).Caption = Me.grdColBtPassword
                Me.gvCardHolderImportList.Columns(9).Caption = Me.grdColBtAccessRight
                Me.gvCardHolderImportList.Columns(10).Caption = Me.grdColBtMemo
                Me.gvCardHolderImportList.Columns(11).Caption = Me.grdColBtStatus
                Me.gvCardHolderImportList.BestFitColumns()
                Cursor.Current = Cursors.Default
            Finally

            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Checks every grid row and writes msg0501 into the Status cell of each bad row, or clears the
    ''' Status cell of a good one. A row is valid when ID has 1–30 characters, name 1–50, IDRF up to
    ''' 20 numeric characters, password exactly 4 numeric characters, and access right 1–50. Expiry
    ''' must be empty or an 8-character yyyyMMdd value no later than 20501231 and not before today.
    ''' Returns False if any row fails or an exception occurs.
    ''' </summary>
    Private Function CheckCardHolderImportData() As Boolean
        Using waitDialog As New WaitDialogForm(Me.msg0904, Me.msg0901, New Size(1200, 80))
            Try
                Dim rvStatus As Boolean = True

                Try
                    Me.gvCardHolderImportList.BeginUpdate()
                    Me.gvCardHolderImportList.BeginDataUpdate()
                    ' With the filter off, DataRowCount and the handles 0..n-1 cover every row,
                    ' not only the ones currently shown.
                    Me.gvCardHolderImportList.ActiveFilterEnabled = False

                    Dim RowCnt As Integer
                    Dim rvOK As Boolean
                    Dim pcExpiryDate As String
                    Dim pcIDRF As String
                    Dim pcIDPassword As String
                    Dim pcIDAccessRight As String
                    Dim pcPersonID As String
                    Dim pcPersonName As String

                    For RowCnt = 0 To Me.gvCardHolderImportList.DataRowCount - 1
                        gvCardHolderImportList.ExpandMasterRow(RowCnt, 0)
                        rvOK = True

                        pcPersonID = Me.gvCardHolderImportList.GetRowCellValue(RowCnt, "PersonID")
                        pcPersonName = Me.gvCardHolderImportList.GetRowCellValue(RowCnt, "PersonName")
                        pcIDRF = Me.gvCardHolderImportList.GetRowCellValue(RowCnt, "IDRF")
                        pcExpiryDate = Me.gvCardHolderImportList.GetRowCellValue(RowCnt, "ExpiryDate")
                        pcIDPassword = Me.gvCardHolderImportList.GetRowCellValue(RowCnt, "IDPassword")
                        pcIDAccessRight = Me.gvCardHolderImportList.GetRowCellValue(RowCnt, "IDAccessRight")

                        If pcPersonID = "" Or pcPersonID.Length > 30 Then
                            rvOK = False
                        End If

                        If pcPersonName = "" Or pcPersonName.Length > 50 Then
                            rvOK = False
                        End If

                        If pcIDRF = "" Or pcIDRF.Length > 20 Or Not IsNumeric(pcIDRF) Then
                            rvOK = False
                        End If

                        ' For example "0427" passes, while "427" and "12a4" fail.
                        If pcIDPassword = "" Or pcIDPassword.Length <> 4 Or Not IsNumeric(pcIDPassword) Then
                            rvOK = False
                        End If

                        If pcIDAccessRight = "" Or pcIDAccessRight.Length > 50 Then
                            rvOK = False
                        End If

                        If pcExpiryDate.Length <> 0 And pcExpiryDate.Length <> 8 Then
                            rvOK = False
                        End If

                        Try

                            If pcExpiryDate <> "" Then

                                ' yyyyMMdd values sort the same as numbers, so today's date
                                ' formatted the same way is the lower bound. For example, 20240101
                                ' fails once today is past it. Eight non-digit characters make
                                ' CLng throw, which the Catch below counts as invalid.
                                If pcExpiryDate.Length = 8 And (CLng(pcExpiryDate) > 20501231 Or CLng(pcExpiryDate) < CDbl(VB.Format(VB.Now.Date, "yyyyMMdd"))) Then
                                    rvOK = False
                                End If

                                If pcExpiryDate.Length = 8 And (CLng(Mid(pcExpiryDate, 5, 2)) > 12 Or CLng(Mid(pcExpiryDate, 5, 2)) < 1) Then
                                    rvOK = False
                                End If

                                ' The day is only checked against 1–31, not against the month, so
                                ' 20300231 passes.
                                If pcExpiryDate.Length = 8 And (CLng(Mid(pcExpiryDate, 7, 2)) > 31 Or CLng(Mid(pcExpiryDate, 7, 2)) < 1) Then
                                    rvOK = False
                                End If

                            End If
                        Catch
                            rvOK = False
                        End Try

                        ' One bad row makes the whole result False, but the loop still goes on so
                        ' that every row gets a status.
                        If rvOK = False Then
                            rvStatus = False
                            Me.gvCardHolderImportList.SetRowCellValue(RowCnt, "Status", Me.msg0501)
                        Else
                            Me.gvCardHolderImportList.SetRowCellValue(RowCnt, "Status", "")
                        End If

                        waitDialog.Caption = Me.msg0904 + " (" + CStr((RowCnt + 1)) + ")"
                    Next

                    ' The filter and update state are restored on both the normal path and the
                    ' Catch path, so the grid is not left frozen.
                    Me.gvCardHolderImportList.ActiveFilterEnabled = True
                    Me.gvCardHolderImportList.EndDataUpdate()
                    Me.gvCardHolderImportList.EndUpdate()

                    Me.gvCardHolderImportList.BestFitColumns()

                Catch ex As Exception
                    ' Rows not reached before the exception keep whatever status they had before.
                    rvStatus = False
                    Me.gvCardHolderImportList.ActiveFilterEnabled = True
                    Me.gvCardHolderImportList.EndDataUpdate()
                    Me.gvCardHolderImportList.EndUpdate()
                End Try

                Return rvStatus

            Finally

            End Try
        End Using
    End Function

    ''' <summary>
    ''' Writes the text of cbImportCHRAccessRight into the IDAccessRight cell of every row when
    ''' ceBatchImportCHRAccessRightAll is checked, and otherwise only into selected rows. The text
    ''' is not checked here; an empty or overlong value is caught later by
    ''' CheckCardHolderImportData. Exceptions are swallowed.
    ''' </summary>
    Private Sub ApplyAccessRightToCardHolderImportData()
        Dim pcAccessRight As String

        Try
            pcAccessRight = Me.cbImportCHRAccessRight.Text

            Me.gvCardHolderImportList.BeginUpdate()
            Me.gvCardHolderImportList.BeginDataUpdate()
            ' With the filter off, the "all" case also reaches rows that the current filter hides.
            Me.gvCardHolderImportList.ActiveFilterEnabled = False

            Dim ioRecord As Integer

            For ioRecord = 0 To Me.gvCardHolderImportList.DataRowCount - 1
                gvCardHolderImportList.ExpandMasterRow(ioRecord, 0)
                If Me.ceBatchImportCHRAccessRightAll.Checked Then
                    Me.gvCardHolderImportList.SetRowCellValue(ioRecord, "IDAccessRight", pcAccessRight)
                Else
                    If Me.gvCardHolderImportList.IsRowSelected(ioRecord) Then
                        Me.gvCardHolderImportList.SetRowCellValue(ioRecord, "IDAccessRight", pcAccessRight)
                    End If
                End If

            Next

            Me.gvCardHolderImportList.ActiveFilterEnabled = True
            Me.gvCardHolderImportList.EndDataUpdate()
            Me.gvCardHolderImportList.EndUpdate()

        Catch ex As Exception

        End Try
    End Sub

End Class
