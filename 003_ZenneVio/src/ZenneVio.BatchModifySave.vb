' Flags and saves batch edits to cardholder rows in the gvCardModiCardHolderList grid, where each
' "...Modi" column holds "v" when the matching data column was changed. The RowStyle handler reads
' those flags while rows are drawn and paints the matching data columns white on OrangeRed, or in
' lbCardholderTitle's colours when unflagged. SaveModifiedCardHolderData walks every data row
' under a wait dialog, normalises its values and writes flagged rows through
' UpdateModifiedCardHolderData, logging each success and recording the outcome in ModiStatus.
' Access-right and date flags also trigger an upload step at the end, and m_AccessGroupFuncEnable
' picks which registration and upload path runs.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports CyteTecon
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports DevExpress.XtraSplashScreen

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs as the grid draws each row. Negative row handles, which DevExpress uses for group and
    ''' new-item rows, are skipped. Each flag column is paired with one display column: CompanyModi
    ''' to CompanyName, DepartmentModi to DepartmentName, TitleModi to TitleName, AccessRightNModi
    ''' to IDAccessRightIDN, EnrDateModi to IDValidDateStart and ExpDateModi to IDValidDateEnd.
    ''' </summary>
    Private Sub gvCardModiCardHolderList_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvCardModiCardHolderList.RowStyle
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            If e.RowHandle >= 0 Then
                Dim aBio As Boolean = True
                Dim strAccessRight1 As String
                Dim strAccessRight2 As String
                Dim strAccessRight3 As String
                Dim strAccessRight4 As String
                Dim strAccessRight5 As String
                ' Display text is trimmed so padded flag values still compare equal to the single
                ' character "v" tested below.
                Dim strCompanyModi As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("CompanyModi")))
                Dim strDepartmentModi As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("DepartmentModi")))
                Dim strTitleModi As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("TitleModi")))
                Dim strEnrDateModi As String
                Dim strExpDateModi As String
                strAccessRight1 = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("AccessRight1Modi")))
                strAccessRight2 = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("AccessRight2Modi")))
                strAccessRight3 = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("AccessRight3Modi")))
                strAccessRight4 = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("AccessRight4Modi")))
                strAccessRight5 = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("AccessRight5Modi")))
                strEnrDateModi = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("EnrDateModi")))
                strExpDateModi = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("ExpDateModi")))
                ' Every block below follows the same rule: a flag of exactly "v" highlights the
                ' paired column, and any other text, including empty, restores the label's
                ' colours.
                If strCompanyModi = "v" Then
                    view.Columns("CompanyName").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("CompanyName").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    ' The default colours come from lbCardholderTitle, so unflagged cells take on
                    ' whatever fore and back colour that label currently has.
                    view.Columns("CompanyName").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("CompanyName").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strDepartmentModi = "v" Then
                    view.Columns("DepartmentName").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("DepartmentName").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("DepartmentName").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("DepartmentName").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strTitleModi = "v" Then
                    view.Columns("TitleName").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("TitleName").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("TitleName").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("TitleName").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strAccessRight1 = "v" Then
                    view.Columns("IDAccessRightID1").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDAccessRightID1").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDAccessRightID1").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDAccessRightID1").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strAccessRight2 = "v" Then
                    view.Columns("IDAccessRightID2").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDAccessRightID2").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDAccessRightID2").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDAccessRightID2").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strAccessRight3 = "v" Then
                    view.Columns("IDAccessRightID3").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDAccessRightID3").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDAccessRightID3").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDAccessRightID3").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strAccessRight4 = "v" Then
                    view.Columns("IDAccessRightID4").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDAccessRightID4").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDAccessRightID4").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDAccessRightID4").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strAccessRight5 = "v" Then
                    view.Columns("IDAccessRightID5").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDAccessRightID5").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDAccessRightID5").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDAccessRightID5").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                ' The enrolment flag drives the valid-start column and the expiry flag drives the
                ' valid-end column; these same pairings are used when saving.
                If strEnrDateModi = "v" Then
                    view.Columns("IDValidDateStart").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDValidDateStart").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDValidDateStart").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDValidDateStart").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
                If strExpDateModi = "v" Then
                    view.Columns("IDValidDateEnd").AppearanceCell.ForeColor = System.Drawing.Color.White
                    view.Columns("IDValidDateEnd").AppearanceCell.BackColor = System.Drawing.Color.OrangeRed
                Else
                    view.Columns("IDValidDateEnd").AppearanceCell.ForeColor = lbCardholderTitle.ForeColor
                    view.Columns("IDValidDateEnd").AppearanceCell.BackColor = lbCardholderTitle.BackColor
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For each grid row that has at least one "v" flag, gathers the row's values, writes them
    ''' through UpdateModifiedCardHolderData and records the result. After the loop it asks whether
    ''' to upload, but only when some row had an access-right or date flag. Every row is handled in
    ''' the same pass, so rows already written stay written even if the user answers No at the end.
    ''' </summary>
    Private Sub SaveModifiedCardHolderData()
        ' Accumulates across all rows and starts False, so the upload prompt appears only when one
        ' or more rows set it inside the loop.
        Dim aBio As Boolean = False
        Dim Caption As String = msg0903
        Dim Description As String = msg0901
        Dim strCompanyName As String
        Dim strDepartmentName As String
        Dim strTitleName As String
        Dim strCardStatus As String
        Dim strBack As String
        Dim strAccessRight1 As String
        Dim strAccessRight2 As String
        Dim strAccessRight3 As String
        Dim strAccessRight4 As String
        Dim strAccessRight5 As String
        Dim strAccessRight1Modi As String
        Dim strAccessRight2Modi As String
        Dim strAccessRight3Modi As String
        Dim strAccessRight4Modi As String
        Dim strAccessRight5Modi As String
        Dim strCompanyModi As String
        Dim strDepartmentModi As String
        Dim strTitleModi As String
        Dim strEnrDateModi As String
        Dim strExpDateModi As String
        Dim strValidDateStart As String
        Dim strValidDateEnd As String
        Dim strPersonID As String
        Dim strPersonLastName As String
        Dim blnUpdate As Boolean
        Dim LogDatas As String
        Dim LogMsg As String
        Dim WaitFrm As DevExpress.Utils.WaitDialogForm
        Dim msgsize As System.Drawing.Size
        ' A wide, short wait dialog that uses msg0903 as its caption and msg0901 as its
        ' description text.
        msgsize.Height = 80
        msgsize.Width = 1200
        WaitFrm = New DevExpress.Utils.WaitDialogForm(Caption, Description, msgsize)
        ' The Using block closes and disposes the wait dialog as soon as the loop ends, before the
        ' confirmation box below can appear.
        Using WaitFrm
            ' The loop index is used directly as a row handle, so row i here is the grid's i-th
            ' data row in its current order.
            For i As Integer = 0 To gvCardModiCardHolderList.DataRowCount - 1
                ' Expands the first detail relation of each master row as it is visited.
                gvCardModiCardHolderList.ExpandMasterRow(i, 0)
                ' The flag, ID and last-name columns go straight into Trim with no DBNull check,
                ' unlike the name and right columns further down. A DBNull here cannot convert to
                ' String, so these columns must hold a value on every row.
                strCompanyModi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "CompanyModi"))
                strDepartmentModi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "DepartmentModi"))
                strTitleModi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "TitleModi"))
                strAccessRight1Modi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "AccessRight1Modi"))
                strAccessRight2Modi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "AccessRight2Modi"))
                strAccessRight3Modi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "AccessRight3Modi"))
                strAccessRight4Modi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "AccessRight4Modi"))
                strAccessRight5Modi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "AccessRight5Modi"))
                strEnrDateModi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "EnrDateModi"))
                strExpDateModi = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "ExpDateModi"))
                strPersonID = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "PersonID"))
                strPersonLastName = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "PersonLastName"))
                ' DBNull becomes an empty string so later concatenation and the update call always
                ' receive a String.
                If gvCardModiCardHolderList.GetRowCellValue(i, "CompanyName") Is DBNull.Value Then
                    strCompanyName = ""
                Else
                    strCompanyName = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "CompanyName"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "DepartmentName") Is DBNull.Value Then
                    strDepartmentName = ""
                Else
                    strDepartmentName = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "DepartmentName"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "TitleName") Is DBNull.Value Then
                    strTitleName = ""
                Else
                    strTitleName = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "TitleName"))
                End If
                ' IDIndex is carried as strCardStatus and IDRF as strBack. Both are passed to the
                ' update unchanged apart from trimming.
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDIndex") Is DBNull.Value Then
                    strCardStatus = ""
                Else
                    strCardStatus = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDIndex"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDRF") Is DBNull.Value Then
                    strBack = ""
                Else
                    strBack = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDRF"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID1") Is DBNull.Value Then
                    strAccessRight1 = ""
                Else
                    strAccessRight1 = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID1"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID2") Is DBNull.Value Then
                    strAccessRight2 = ""
                Else
                    strAccessRight2 = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID2"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID3") Is DBNull.Value Then
                    strAccessRight3 = ""
                Else
                    strAccessRight3 = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID3"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID4") Is DBNull.Value Then
                    strAccessRight4 = ""
                Else
                    strAccessRight4 = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID4"))
                End If
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID5") Is DBNull.Value Then
                    strAccessRight5 = ""
                Else
                    strAccessRight5 = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDAccessRightID5"))
                End If
                ' A missing start date falls back to a fixed eight-digit literal that already has
                ' the yyyyMMdd form, so the update always receives the same date shape.
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDValidDateStart") Is DBNull.Value Then
                    strValidDateStart = "20000101"
                Else
                    strValidDateStart = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDValidDateStart"))
                    ' CDate parses the cell text with the current culture, and Format then
                    ' rewrites it as eight digits; for example, the fifth of March becomes year
                    ' digits followed by 0305. Text that does not parse throws here, and nothing
                    ' in this method catches it.
                    strValidDateStart = Format(CDate(strValidDateStart), "yyyyMMdd")
                End If
                ' The end date follows the same rule as the start date, with its own fixed
                ' fallback literal for DBNull.
                If gvCardModiCardHolderList.GetRowCellValue(i, "IDValidDateEnd") Is DBNull.Value Then
                    strValidDateEnd = "20351231"
                Else
                    strValidDateEnd = Trim(gvCardModiCardHolderList.GetRowCellValue(i, "IDValidDateEnd"))
                    strValidDateEnd = Format(CDate(strValidDateEnd), "yyyyMMdd")
                End If
                ' A row is written only when at least one of its ten flags is "v". Rows with no
                ' flags are read but left untouched and get no ModiStatus.
                If strCompanyModi = "v" Or strDepartmentModi = "v" Or strTitleModi = "v" Or strAccessRight1Modi = "v" _
                        Or strAccessRight2Modi = "v" Or strAccessRight3Modi = "v" Or strAccessRight4Modi = "v" Or strAccessRight5Modi = "v" _
                        Or strEnrDateModi = "v" Or strExpDateModi = "v" Then

                    ' The update runs only when CheckPersonIDDuplicate returns True for this
                    ' person ID. When it returns False, the row keeps its current ModiStatus and
                    ' nothing is logged.
                    If CheckPersonIDDuplicate(strPersonID) Then
                        blnUpdate = UpdateModifiedCardHolderData(strPersonID, strPersonLastName, strCompanyName, strDepartmentName, strTitleName, _
                                                                 strCardStatus, strBack, strAccessRight1, strAccessRight2, strAccessRight3, _
                                                                 strAccessRight4, strAccessRight5, strValidDateStart, strValidDateEnd)
                        If blnUpdate Then
                            ' The log entry joins ID, last name, company, department and title
                            ' with " - ". The tab caption is passed as the screen name and LogMsg
                            ' is left empty.
                            LogDatas = strPersonID + " - " + strPersonLastName + " - " + strCompanyName + " - " + strDepartmentName + " - " + strTitleName
                            LogMsg = ""
                            LogManagement.SaveUserManagementLog(Common.gLoginID, strPersonID, "BatchModi", tabBatchModiCardHolder.Text, LogDatas, LogMsg)
                            ' ModiStatus gets msg0033 on success here, and msg0034 on a failed
                            ' update below, so the grid shows each row's outcome.
                            gvCardModiCardHolderList.SetRowCellValue(i, "ModiStatus", msg0033)
                            ' Per-row registration happens only in the mode without access groups,
                            ' and only when a right or date changed. Company, department and title
                            ' edits alone do not trigger it.
                            If Not m_AccessGroupFuncEnable Then
                                If strAccessRight1Modi = "v" Or strAccessRight2Modi = "v" Or strAccessRight3Modi = "v" Or strAccessRight4Modi = "v" _
                                    Or strAccessRight5Modi = "v" Or strEnrDateModi = "v" Or strExpDateModi = "v" Then
                                    ' The suffix shows progress. VB's / is floating-point
                                    ' division, so the fifth of ten rows gives 5 / 10 = 0.5, which
                                    ' FormatPercent renders as a percentage inside parentheses.
                                    CardHolderCommonFunctions.MakeRegisterCardHolderData(strPersonID, "", " (" & FormatPercent(CInt(i + 1) / gvCardModiCardHolderList.DataRowCount) & ")")
                                End If
                            End If

                        Else
                            gvCardModiCardHolderList.SetRowCellValue(i, "ModiStatus", msg0034)

                        End If
                    End If
                End If
                ' These checks run for every row whether or not it was written. A row that failed
                ' CheckPersonIDDuplicate or its update can still set aBio. Company, department and
                ' title flags never set it.
                If strAccessRight1Modi = "v" Then
                    aBio = True
                End If
                If strAccessRight2Modi = "v" Then
                    aBio = True
                End If
                If strAccessRight3Modi = "v" Then
                    aBio = True
                End If
                If strAccessRight4Modi = "v" Then
                    aBio = True
                End If
                If strAccessRight5Modi = "v" Then
                    aBio = True
                End If
                If strEnrDateModi = "v" Then
                    aBio = True
                End If
                If strExpDateModi = "v" Then
                    aBio = True
                End If
            Next

        End Using
        ' The question defaults to No through DefaultButton2, so pressing Enter skips the upload.
        ' The database updates made in the loop are not undone either way.
        If aBio Then
            Dim Msg As MsgBoxResult
            Msg = MsgBox(msg0101, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "VantagePoint")
            If Msg = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The same flag that suppressed per-row registration inside the loop now picks the
            ' upload routine. Without access groups, both the per-row registration and
            ' UploadModifiedCardholderData run.
            If m_AccessGroupFuncEnable Then
                UploadModifiedCardholderDataNew()
            Else
                UploadModifiedCardholderData()
            End If
        End If

    End Sub

End Class
