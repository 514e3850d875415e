' Handles the form's events for the cardholder batch import grid and the batch modification tab.
' Imported rows are checked twice: RowCellStyle colours each cell by per-field rules as it is
' painted, and ValidatingEditor rejects an edited value before it is stored. Button clicks hand
' control to the form's import, apply, search and save routines. Registration runs only when
' CheckCardHolderImportData returns True. A one-shot timer reads the file named by
' m_ImportedFileName, and the modification check boxes switch their matching editors on or off.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declare Module Object"

#Region "Share Variable"

#End Region

#End Region

#Region "CardHolder Batch Import"

    ''' <summary>
    ''' Paints each import-grid cell to flag its row's bad field. An empty required field gets a red
    ''' background and an out-of-rule value gets red text. The label's colours serve as the normal
    ''' colours. Only the painted cell's appearance is set, so one row's flags do not colour the
    ''' other rows of the column.
    ''' </summary>
    Private Sub gvCardHolderImportList_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvCardHolderImportList.RowCellStyle
        Try
            ' sender is cast to GridView so that cells are read through the view that raised the
            ' event.
            Dim view As GridView = CType(sender, GridView)
            ' Negative row handles belong to group rows and special rows such as the new-item row.
            ' They hold no import record, so they are left unstyled.
            If e.RowHandle >= 0 Then
                Dim bPass As Boolean = True
                ' The column lookups use field names. If a column is missing, the outer Catch ends
                ' styling for the cell silently.
                Dim strPersonID As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("PersonID")))
                Dim strPersonName As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("PersonName")))
                Dim strIDRF As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("IDRF")))
                Dim strIDPassword As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("IDPassword")))
                Dim strExpiryDate As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("ExpiryDate")))
                Dim strStatus As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("Status")))
                Dim strIDAccessRight As String = Trim(view.GetRowCellDisplayText(e.RowHandle, view.Columns("IDAccessRight")))

                ' Only the cell being painted is styled; each field's rules colour its own column's cell.
                Select Case e.Column.FieldName
                    Case "PersonID"
                        ' The empty and rule-break branches each set only one colour property, so
                        ' the other property keeps whatever the appearance already holds. Only the
                        ' passing branch resets both to the label's colours.
                        If strPersonID = "" Then
                            e.Appearance.BackColor = Color.Red
                        Else
                            ' Check Record Length. Record Length <= 30
                            If strPersonID.Length > 30 Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                ' Normal colours are read from lbCardholderTitle at each paint, so
                                ' changing that label's colours changes how passing cells look.
                                e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                                e.Appearance.BackColor = lbCardholderTitle.BackColor
                            End If
                        End If
                    Case "PersonName"
                        If strPersonName = "" Then
                            e.Appearance.BackColor = Color.Red
                        Else
                            ' Check Record Length. Record Length <= 50
                            If strPersonName.Length > 50 Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                                e.Appearance.BackColor = lbCardholderTitle.BackColor
                            End If
                        End If
                    Case "IDRF"
                        If strIDRF = "" Then
                            e.Appearance.BackColor = Color.Red
                        Else
                            ' IsNumeric accepts forms such as 12.5 or -7. Such values keep normal
                            ' colours here if they are at most 20 characters long.
                            If Not IsNumeric(strIDRF) Or strIDRF.Length > 20 Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                                e.Appearance.BackColor = lbCardholderTitle.BackColor
                            End If
                        End If
                    Case "IDPassword"
                        If strIDPassword = "" Then
                            e.Appearance.BackColor = Color.Red
                        Else
                            ' A passing password is exactly four characters that IsNumeric
                            ' accepts. For example, 0123 passes, while 123 and 12a4 turn red.
                            If Not IsNumeric(strIDPassword) Or Not strIDPassword.Length = 4 Then
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                                e.Appearance.BackColor = lbCardholderTitle.BackColor
                            End If
                        End If
                    Case "ExpiryDate"
                        ' The inner Try turns any conversion failure into red text. A value that
                        ' passes IsNumeric but cannot become a Long is flagged instead of ending
                        ' the whole handler.
                        Try
                            ' An empty expiry date is shown in normal colours, so the styling
                            ' treats this field as optional.
                            If strExpiryDate = "" Then
                                e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                                e.Appearance.BackColor = lbCardholderTitle.BackColor
                            Else
                                If Not IsNumeric(strExpiryDate) Or Not strExpiryDate.Length = 8 Then
                                    e.Appearance.ForeColor = Color.Red
                                Else
                                    ' Today's date formatted as yyyyMMdd and read as a Long
                                    ' compares in date order with the eight-digit value. Today
                                    ' itself passes, yesterday turns red, and anything above
                                    ' 20501231 also turns red.
                                    If CType(strExpiryDate, Long) > 20501231 Or CType(strExpiryDate, Long) < CType(Format(Now.Date, "yyyyMMdd"), Long) Then
                                        e.Appearance.ForeColor = Color.Red
                                    Else
                                        ' Mid is 1-based, so characters 5-6 are the month and 7-8
                                        ' the day. The day is only range-checked against 1 to 31,
                                        ' so a value such as 20490230 keeps normal colours.
                                        If strExpiryDate.Length = 8 And (CType(Mid(strExpiryDate, 5, 2), Long) > 12 Or CType(Mid(strExpiryDate, 5, 2), Long) < 1) Then
                                            e.Appearance.ForeColor = Color.Red
                                            ' GoTo xxx skips the normal-colour assignment below,
                                            ' which leaves the red text in place.
                                            GoTo xxx
                                        End If

                                        If strExpiryDate.Length = 8 And (CType(Mid(strExpiryDate, 7, 2), Long) > 31 Or CType(Mid(strExpiryDate, 7, 2), Long) < 1) Then
                                            e.Appearance.ForeColor = Color.Red
                                            GoTo xxx
                                        End If
                                        e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                                        e.Appearance.BackColor = lbCardholderTitle.BackColor
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            e.Appearance.ForeColor = Color.Red
                        End Try
' The label sits at the end of the ExpiryDate branch, so jumping to it ends the Select just as
' falling through would.
xxx:
                    Case "IDAccessRight"
                        ' Access right is checked only for emptiness, and only its background
                        ' colour is set.
                        If strIDAccessRight = "" Then
                            e.Appearance.BackColor = Color.Red
                        Else
                            e.Appearance.BackColor = lbCardholderTitle.BackColor
                        End If
                    Case "Status"
                        ' Status text equal to any of these four message strings turns red. Every
                        ' other status, including empty, uses the label's text colour.
                        If strStatus = msg0501 Or strStatus = msg0502 Or strStatus = msg0503 Or strStatus = msg0505 Then
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = lbCardholderTitle.ForeColor
                        End If
                End Select

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs when an edited cell value is about to be committed. The value is trimmed and written
    ''' back first, so the stored value never keeps outer spaces. Rules run in order for the focused
    ''' column. The first failure sets its message, marks the value invalid and exits, so only one
    ''' error shows at a time.
    ''' </summary>
    Private Sub gvCardHolderImportList_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gvCardHolderImportList.ValidatingEditor
        Try
            ' If e.Value is Nothing, ToString throws and the Catch marks the edit invalid.
            e.Value = Trim(e.Value.ToString)
            ' These tests match the focused column's Name property rather than its FieldName.
            If gvCardHolderImportList.FocusedColumn.Name = "PersonID" Then
                If e.Value = "" Then
                    e.ErrorText = msg0003
                    e.Valid = False
                    Exit Sub
                End If

                If e.Value.ToString.Length > 20 Then
                    e.ErrorText = msg0004
                    e.Valid = False
                    Exit Sub
                End If
            End If


            If gvCardHolderImportList.FocusedColumn.Name = "PersonName" Then
                If e.Value = "" Then
                    e.ErrorText = msg0005
                    e.Valid = False
                    Exit Sub
                End If

                If e.Value.ToString.Length > 50 Then
                    e.ErrorText = msg0006
                    e.Valid = False
                    Exit Sub
                End If
            End If

            If gvCardHolderImportList.FocusedColumn.Name = "IDRF" Then
                If e.Value = "" Then
                    e.ErrorText = msg0007
                    e.Valid = False
                    Exit Sub
                End If

                If e.Value.ToString.Length > 20 Then
                    e.ErrorText = msg0008
                    e.Valid = False
                    Exit Sub
                End If

                ' IsNumeric is tested after the length check. A 25-digit value therefore reports
                ' the length message msg0008, not msg0009.
                If Not IsNumeric(e.Value) Then
                    e.ErrorText = msg0009
                    e.Valid = False
                    Exit Sub
                End If
            End If

            If gvCardHolderImportList.FocusedColumn.Name = "IDPassword" Then
                If e.Value = "" Then
                    e.ErrorText = msg0010
                    e.Valid = False
                    Exit Sub
                End If

                ' The password editor needs exactly 4 characters and IsNumeric, as the row rule does.
                If Not e.Value.ToString.Length = 4 Then
                    e.ErrorText = msg0011
                    e.Valid = False
                    Exit Sub
                End If

                If Not IsNumeric(e.Value) Then
                    e.ErrorText = msg0012
                    e.Valid = False
                    Exit Sub
                End If
            End If

            ' Unlike the cell styling, editing requires an expiry date. Checks run in this order:
            ' length, digits, upper bound, not before today, then month and day range. For
            ' example, 20501232 passes the first three checks and is rejected by the 20501231
            ' bound before its day is examined.
            If gvCardHolderImportList.FocusedColumn.Name = "ExpiryDate" Then
                If e.Value = "" Then
                    e.ErrorText = msg0010
                    e.Valid = False
                    Exit Sub
                End If

                If Not e.Value.ToString.Length = 8 Then
                    e.ErrorText = msg0011
                    e.Valid = False
                    Exit Sub
                End If

                If Not IsNumeric(e.Value) Then
                    e.ErrorText = msg0012
                    e.Valid = False
                    Exit Sub
                End If

                If CType(e.Value.ToString, Long) > 20501231 Then
                    e.ErrorText = msg0011
                    e.Valid = False
                    Exit Sub
                End If

                ' Today is allowed because the test is strictly less than today's yyyyMMdd number.
                If CType(e.Value.ToString, Long) < CType(Format(Now.Date, "yyyyMMdd"), Long) Then
                    e.ErrorText = msg0011
                    e.Valid = False
                    Exit Sub
                End If

                ' Month must be 01 to 12 and day 01 to 31, as in the row styling.
                If CType(Mid(e.Value.ToString, 5, 2), Long) > 12 Or CType(Mid(e.Value.ToString, 5, 2), Long) < 1 Or CType(Mid(e.Value.ToString, 7, 2), Long) > 31 Or CType(Mid(e.Value.ToString, 7, 2), Long) < 1 Then
                    e.ErrorText = msg0011
                    e.Valid = False
                    Exit Sub
                End If
            End If

            If gvCardHolderImportList.FocusedColumn.Name = "IDAccessRight" Then
                If e.Value = "" Then
                    e.ErrorText = msg0013
                    e.Valid = False
                    Exit Sub
                End If

                If e.Value.ToString.Length > 50 Then
                    e.ErrorText = msg0013
                    e.Valid = False
                    Exit Sub
                End If
            End If

            ' Reached only when no rule for the focused column failed. Columns with no rules at
            ' all also end here.
            e.Valid = True

        Catch ex As Exception
            ' Any exception, such as a null value or a failed Long conversion, rejects the edit
            ' instead of letting it through.
            e.Valid = False
        End Try
    End Sub

    ''' <summary>
    ''' Hands off to ApplyAccessRightToCardHolderImportData; the button adds no checks of its own.
    ''' </summary>
    Private Sub btImportCHRAccessRightApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchImportCHRAccessRightApply.Click
        ApplyAccessRightToCardHolderImportData()
    End Sub

    Private Sub btImportCHRRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchImportCHRRegister.Click
        Dim bPass As Boolean
        ' Import runs only after CheckCardHolderImportData returns True. Otherwise nothing is
        ' imported and msg0501 is shown as a warning.
        bPass = CheckCardHolderImportData()

        If bPass Then
            ImportCardHolderData()
        Else
            MsgBox(msg0501, MsgBoxStyle.Exclamation, "VantagePoint")
        End If

    End Sub

    Private Sub tmrReadImportedFile_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReadImportedFile.Tick
        ' The timer is disabled before reading, so the read happens once per enabling and a slow
        ' read cannot be started again by a later tick.
        tmrReadImportedFile.Enabled = False
        ReadImportedCardHolderFile(m_ImportedFileName)
    End Sub

#End Region

#Region "CardHolder Batch Modification"

    ''' <summary>
    ''' Each check box enables only its own editor, so a field can be edited only while its box is
    ''' ticked. The registration date box controls both range pickers together.
    ''' </summary>
    Private Sub ceBatchModiCHRRegistrationDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiCHRRegistrationDate.CheckedChanged
        dtBatchModiCHRRegistrationStartDate.Enabled = ceBatchModiCHRRegistrationDate.Checked
        dtBatchModiCHRRegistrationEndDate.Enabled = ceBatchModiCHRRegistrationDate.Checked
    End Sub

    Private Sub ceBatchModiCompany_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiCompany.CheckedChanged
        cbeBatchModiCompany.Enabled = ceBatchModiCompany.Checked
    End Sub

    Private Sub ceBatchModiDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiDepartment.CheckedChanged
        cbeBatchModiDepartment.Enabled = ceBatchModiDepartment.Checked
    End Sub

    Private Sub ceBatchModiTitle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiTitle.CheckedChanged
        cbeBatchModiTitle.Enabled = ceBatchModiTitle.Checked
    End Sub

    Private Sub ceBatchModiAccessRight1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiAccessRight1.CheckedChanged
        cbeBatchModiAccessRight1.Enabled = ceBatchModiAccessRight1.Checked
    End Sub

    Private Sub ceBatchModiAccessRight2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiAccessRight2.CheckedChanged
        cbeBatchModiAccessRight2.Enabled = ceBatchModiAccessRight2.Checked
    End Sub

    Private Sub ceBatchModiAccessRight3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiAccessRight3.CheckedChanged
        cbeBatchModiAccessRight3.Enabled = ceBatchModiAccessRight3.Checked
    End Sub

    Private Sub ceBatchModiAccessRight4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiAccessRight4.CheckedChanged
        cbeBatchModiAccessRight4.Enabled = ceBatchModiAccessRight4.Checked
    End Sub

    Private Sub ceBatchModiAccessRight5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiAccessRight5.CheckedChanged
        cbeBatchModiAccessRight5.Enabled = ceBatchModiAccessRight5.Checked
    End Sub

    Private Sub ceBatchModiEnrollDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiEnrollDate.CheckedChanged
        dtBatchModiEnrollDate.Enabled = ceBatchModiEnrollDate.Checked
    End Sub

    Private Sub ceBatchModiExpDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceBatchModiExpDate.CheckedChanged
        dtBatchModiExpDate.Enabled = ceBatchModiExpDate.Checked
    End Sub

    Private Sub cbeBatchModiCHRCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeBatchModiCHRCompany.SelectedIndexChanged
        ' Both selection handlers read both combo boxes. The list is therefore filtered by the
        ' current company and department pair, whichever one changed.
        Dim strCompany As String = cbeBatchModiCHRCompany.Text.Trim
        Dim strDepartment As String = cbeBatchModiCHRDepartment.Text.Trim
        DisplayBatchCHRCardHolderList(strCompany, strDepartment, "Card Holder Batch Modification")
    End Sub

    Private Sub cbeBatchModiCHRDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeBatchModiCHRDepartment.SelectedIndexChanged
        Dim strCompany As String = cbeBatchModiCHRCompany.Text.Trim
        Dim strDepartment As String = cbeBatchModiCHRDepartment.Text.Trim
        DisplayBatchCHRCardHolderList(strCompany, strDepartment, "Card Holder Batch Modification")
    End Sub

    Private Sub clbBatchModiCardHolderList_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbBatchModiCardHolderList.ItemCheck
        ' Item 0 acts as a select-all entry: its state after the click is copied to every item.
        ' Clicking any other item leaves the rest unchanged.
        If e.Index = 0 Then
            Dim CheckItem As CheckedListBoxItem = clbBatchModiCardHolderList.Items(0)
            If CheckItem.CheckState = CheckState.Checked Then
                clbBatchModiCardHolderList.CheckAll()
            Else
                clbBatchModiCardHolderList.UnCheckAll()
            End If
        End If
    End Sub

    Private Sub clbBatchCardHolderList_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles clbBatchCardHolderList.ItemCheck
        ' Same select-all rule as the batch modification list, applied to clbBatchCardHolderList.
        If e.Index = 0 Then
            Dim CheckItem As CheckedListBoxItem = clbBatchCardHolderList.Items(0)
            If CheckItem.CheckState = CheckState.Checked Then
                clbBatchCardHolderList.CheckAll()
            Else
                clbBatchCardHolderList.UnCheckAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of these buttons only hands off to a form routine. The handlers pass no arguments and
    ''' keep no state of their own.
    ''' </summary>
    Private Sub btBatchModiCHRSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchModiCHRSearch.Click
        SearchCardHolderModiList()
    End Sub

    Private Sub btBatchModiApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchModiApply.Click
        ApplyBatchDataToCardHolder()
    End Sub

    Private Sub btBatchModiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBatchModiSave.Click
        SaveModifiedCardHolderData()
    End Sub

#End Region

End Class
