' Runs the cardholder editing screen of a partial form: it keeps dependent inputs enabled only
' while their check boxes are ticked, stops typing in list-only combo boxes, refreshes the
' access-right grids when a right is picked, and opens the company, department and title
' maintenance dialogs. Card slots 2 and 3 of the existing-person editor and slots 1 to 3 of the
' "New" editor follow the same pattern, each with its own controls. The form-level flag
' bPersonNew, the per-slot access right lists and the LayoutControlGroup update batching are
' shared across these handlers. After each maintenance dialog, the person is reloaded from the ID
' text box and bPersonNew is put back to its earlier value.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Imaging
Imports CyteTecon
Imports UNIONCOMM.SDK.UCBioBSP


Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    '====        for cardholder      =====
    Private Sub ceAccessCardEnable2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceAccessCardEnable2.CheckedChanged
        ' BeginUpdate and EndUpdate bracket the many Enabled changes so the layout is recalculated
        ' once, not once per control; the two calls must stay paired.
        LayoutControlGroup.BeginUpdate()
        With ceAccessCardEnable2
            ' Each card-related control first copies the check box state, so unchecking disables
            ' the whole slot in one pass.
            cbPersonCardType2.Enabled = .Checked
            tbPersonCardNo2.Enabled = .Checked
            tbPersonPassword2.Enabled = .Checked
            rgAccessRightType2.Enabled = .Checked
            cbAccessRight21.Enabled = .Checked
            cbAccessRight22.Enabled = .Checked
            cbAccessRight23.Enabled = .Checked
            grdAccessRightList2.Enabled = .Checked
            btIndiAccessRight2.Enabled = .Checked

            ' When the slot is enabled, the access-right type radio group decides which controls
            ' stay active, and it overrides the blanket assignments above, so it must come after
            ' them. For example, Checked True with SelectedIndex 0 enables the three combos and
            ' the grid and disables the individual-rights button. Any other index does the
            ' reverse.
            If .Checked = True Then
                If rgAccessRightType2.SelectedIndex = 0 Then
                    cbAccessRight21.Enabled = True
                    cbAccessRight22.Enabled = True
                    cbAccessRight23.Enabled = True
                    grdAccessRightList2.Enabled = True
                    btIndiAccessRight2.Enabled = False
                Else
                    cbAccessRight21.Enabled = False
                    cbAccessRight22.Enabled = False
                    cbAccessRight23.Enabled = False
                    grdAccessRightList2.Enabled = False
                    btIndiAccessRight2.Enabled = True
                End If
            End If

            ' These check boxes gate their own editors through their own CheckedChanged handlers.
            ' Changing Enabled does not change Checked, so those handlers do not run here, and the
            ' date, credit, mode and output editors keep their current Enabled state.
            ceEnrollmentDate2.Enabled = .Checked
            ceExpirationDate2.Enabled = .Checked
            cePersonCredit2.Enabled = .Checked
            cePersonCardMode2.Enabled = .Checked
            cePersonOutputGroup2.Enabled = .Checked
        End With
        LayoutControlGroup.EndUpdate()
    End Sub

    ''' <summary>
    ''' Slot 3 uses the same rules as slot 2, applied to its own controls with the "3" suffix.
    ''' </summary>
    Private Sub ceAccessCardEnable3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceAccessCardEnable3.CheckedChanged
        LayoutControlGroup.BeginUpdate()
        With ceAccessCardEnable3
            cbPersonCardType3.Enabled = .Checked
            tbPersonCardNo3.Enabled = .Checked
            tbPersonPassword3.Enabled = .Checked
            rgAccessRightType3.Enabled = .Checked
            cbAccessRight31.Enabled = .Checked
            cbAccessRight32.Enabled = .Checked
            cbAccessRight33.Enabled = .Checked
            grdAccessRightList3.Enabled = .Checked
            btIndiAccessRight3.Enabled = .Checked

            If .Checked = True Then
                ' SelectedIndex 0 selects group access rights (combos and grid); any other index
                ' enables only the individual access right button.
                If rgAccessRightType3.SelectedIndex = 0 Then
                    cbAccessRight31.Enabled = True
                    cbAccessRight32.Enabled = True
                    cbAccessRight33.Enabled = True
                    grdAccessRightList3.Enabled = True
                    btIndiAccessRight3.Enabled = False
                Else
                    cbAccessRight31.Enabled = False
                    cbAccessRight32.Enabled = False
                    cbAccessRight33.Enabled = False
                    grdAccessRightList3.Enabled = False
                    btIndiAccessRight3.Enabled = True
                End If
            End If

            ceEnrollmentDate3.Enabled = .Checked
            ceExpirationDate3.Enabled = .Checked
            cePersonCredit3.Enabled = .Checked
            cePersonCardMode3.Enabled = .Checked
            cePersonOutputGroup3.Enabled = .Checked
        End With
        LayoutControlGroup.EndUpdate()
    End Sub

    ''' <summary>
    ''' Each date check box only enables or disables its matching date editor; the date value itself
    ''' is left unchanged when it is unticked.
    ''' </summary>
    Private Sub ceEnrollmentDate1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEnrollmentDate1.CheckedChanged
        deEnrollmentDate1.Enabled = ceEnrollmentDate1.Checked
    End Sub

    Private Sub ceExpirationDate1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceExpirationDate1.CheckedChanged
        deExpirationDate1.Enabled = ceExpirationDate1.Checked
    End Sub

    Private Sub ceEnrollmentDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEnrollmentDate2.CheckedChanged
        deEnrollmentDate2.Enabled = ceEnrollmentDate2.Checked
    End Sub

    Private Sub ceExpirationDate2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceExpirationDate2.CheckedChanged
        deExpirationDate2.Enabled = ceExpirationDate2.Checked
    End Sub

    Private Sub ceEnrollmentDate3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEnrollmentDate3.CheckedChanged
        deEnrollmentDate3.Enabled = ceEnrollmentDate3.Checked
    End Sub

    Private Sub ceExpirationDate3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceExpirationDate3.CheckedChanged
        deExpirationDate3.Enabled = ceExpirationDate3.Checked
    End Sub

    ''' <summary>
    ''' Credit check boxes only toggle their text box and do not clear the entered credit.
    ''' </summary>
    Private Sub cePersonCredit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCredit1.CheckedChanged
        tbPersonCredit1.Enabled = cePersonCredit1.Checked
    End Sub

    Private Sub cePersonCredit2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCredit2.CheckedChanged
        tbPersonCredit2.Enabled = cePersonCredit2.Checked
    End Sub

    Private Sub cePersonCredit3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCredit3.CheckedChanged
        tbPersonCredit3.Enabled = cePersonCredit3.Checked
    End Sub

    ''' <summary>
    ''' Besides disabling the combo, unticking resets it to the first list entry, so a disabled card
    ''' mode does not keep an earlier choice.
    ''' </summary>
    Private Sub cePersonCardMode1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCardMode1.CheckedChanged
        cbPersonCardMode1.Enabled = cePersonCardMode1.Checked
        If cePersonCardMode1.Checked = False Then
            cbPersonCardMode1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same reset-on-untick rule as slot 1, for slot 2's card mode combo.
    ''' </summary>
    Private Sub cePersonCardMode2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCardMode2.CheckedChanged
        cbPersonCardMode2.Enabled = cePersonCardMode2.Checked
        If cePersonCardMode2.Checked = False Then
            cbPersonCardMode2.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Same reset-on-untick rule, for slot 3's card mode combo.
    ''' </summary>
    Private Sub cePersonCardMode3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCardMode3.CheckedChanged
        cbPersonCardMode3.Enabled = cePersonCardMode3.Checked
        If cePersonCardMode3.Checked = False Then
            cbPersonCardMode3.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Output group combos are only enabled or disabled; unlike card mode, their selection is not
    ''' reset when unticked.
    ''' </summary>
    Private Sub cePersonOutputGroup1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonOutputGroup1.CheckedChanged
        cbPersonOutputGroup1.Enabled = cePersonOutputGroup1.Checked
    End Sub

    Private Sub cePersonOutputGroup2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonOutputGroup2.CheckedChanged
        cbPersonOutputGroup2.Enabled = cePersonOutputGroup2.Checked
    End Sub

    Private Sub cePersonOutputGroup3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonOutputGroup3.CheckedChanged
        cbPersonOutputGroup3.Enabled = cePersonOutputGroup3.Checked
    End Sub

    '====    SUBROUTINES for cbPerson Company =====
    '' Company Management of Person Data
    Private Sub btCompanyMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCompanyMngt.Click
        '' add company
        Dim frmCom As New BasicInformation
        ' bPersonNew is saved before the dialog and reload, because the code below restores it
        ' after DisplayPersonData runs. This keeps the form in the new-or-edit mode it was in
        ' before the dialog.
        Dim bTemp As Boolean = bPersonNew

        ' intGInfoType tells the dialog which list to maintain: 0 here, 1 in the department
        ' handler and 2 in the title handler.
        frmCom.intGInfoType = 0
        ' ShowDialog blocks until the user closes the dialog. A form shown modally is not disposed
        ' on close, so Dispose is called explicitly.
        frmCom.ShowDialog(Me)
        frmCom.Dispose()

        '' set company
        DisplayPersonData(tbPersonID.Text)

        ' Restores the flag that may have changed while the person data was reloaded.
        bPersonNew = bTemp
    End Sub

    '====    SUBROUTINES for personDepartment =====

    '' Department Management of Person Data
    Private Sub btDepartmentMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDepartmentMngt.Click
        '' Add Department
        Dim frmDep As New BasicInformation
        ' Same save-and-restore of bPersonNew as the company handler, around the department
        ' dialog.
        Dim bTemp As Boolean = bPersonNew

        ' Type 1 opens the dialog on the department list.
        frmDep.intGInfoType = 1
        frmDep.ShowDialog(Me)
        frmDep.Dispose()

        '' set department
        DisplayPersonData(tbPersonID.Text)

        ' Puts back the new-or-edit mode that was in effect before the dialog.
        bPersonNew = bTemp
    End Sub

    '====    SUBROUTINES for title =====

    Private Sub btTitleMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTitleMngt.Click
        '' Add Title
        Dim frmTit As New BasicInformation
        ' Same save-and-restore of bPersonNew, around the title dialog.
        Dim bTemp As Boolean = bPersonNew

        ' Type 2 opens the dialog on the title list.
        frmTit.intGInfoType = 2
        frmTit.ShowDialog(Me)
        frmTit.Dispose()

        '' set title
        DisplayPersonData(tbPersonID.Text)

        ' Restores bPersonNew after the person data is reloaded.
        bPersonNew = bTemp
    End Sub

    '====    SUBROUTINES for Access ID for cbPerson
    Private Sub cbPersonAccessLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAccessLevel.KeyPress
        ' Marking every key press as handled discards typed characters, so the value can only come
        ' from the drop-down list.
        e.Handled = True
    End Sub

    '====    SUBROUTINES for Anti-passback Access ID for cbPerson
    Private Sub cbPersonAntipassbackLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAntipassbackLevel.KeyPress
        e.Handled = True
    End Sub

    '====    SUBROUTINES for Arm/Disarm Access ID for cbPerson 
    Private Sub cbPersonArmDisarmLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonArmDisarmLevel.KeyPress
        e.Handled = True
    End Sub

    '====    SUBROUTINES for Visitor Access ID for cbPerson 
    Private Sub cbPersonVisitorLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonVisitorLevel.KeyPress
        e.Handled = True
    End Sub

    '====    SUBROUTINES for Card Type for cbPerson
    Private Sub cbPersonCardType1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardType1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The access-right combos reject typing in the same way; choosing from the list still raises
    ''' SelectedIndexChanged, which refreshes the grid.
    ''' </summary>
    Private Sub cbAccessRight11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight11.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight12.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight13.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Card mode and output group combos are also restricted to list selection.
    ''' </summary>
    Private Sub cbPersonCardMode1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardMode1.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonOutputGroup1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonOutputGroup1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Slot 2 combos reject typed input like those of slot 1.
    ''' </summary>
    Private Sub cbPersonCardType2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardType2.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight21.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight22.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight23_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight23.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonCardMode2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardMode2.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonOutputGroup2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonOutputGroup2.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Slot 3 combos reject typed input like those of slots 1 and 2.
    ''' </summary>
    Private Sub cbPersonCardType3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardType3.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight31_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight31.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight32_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight32.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight33_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight33.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonCardMode3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardMode3.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonOutputGroup3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonOutputGroup3.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight11.SelectedIndexChanged
        ' All three right texts of slot 1 are passed together with that slot's grid view, grid and
        ' list. The grid therefore reflects the combined selection whichever combo changed. A
        ' False result means the pick was not accepted, and the triggering combo is cleared below.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight11.Text, cbAccessRight12.Text, cbAccessRight13.Text, gvAccessRightList1, grdAccessRightList1, arPersonAccessRightList1)
        ' Only the first right of a slot drives label coloring: red while it is empty, Color.Empty
        ' (the default appearance) once it has text.
        If cbAccessRight11.Text.Length > 0 Then
            lbAccessRight11.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRight11.AppearanceItemCaption.ForeColor = Color.Red
        End If
        If bResult = False Then
            cbAccessRight11.Text = ""
        End If
    End Sub
    Private Sub cbAccessRight12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight12.SelectedIndexChanged
        ' The second and third rights refresh the same slot-1 grid but do not color any label;
        ' only the combo that changed is cleared on failure.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight11.Text, cbAccessRight12.Text, cbAccessRight13.Text, gvAccessRightList1, grdAccessRightList1, arPersonAccessRightList1)
        If bResult = False Then
            cbAccessRight12.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight13.SelectedIndexChanged
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight11.Text, cbAccessRight12.Text, cbAccessRight13.Text, gvAccessRightList1, grdAccessRightList1, arPersonAccessRightList1)
        If bResult = False Then
            cbAccessRight13.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight21_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight21.SelectedIndexChanged
        ' Slot 2 follows the slot 1 rules, using its own grid view, grid and access right list.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight21.Text, cbAccessRight22.Text, cbAccessRight23.Text, gvAccessRightList2, grdAccessRightList2, arPersonAccessRightList2)
        If cbAccessRight21.Text.Length > 0 Then
            lbAccessRight21.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRight21.AppearanceItemCaption.ForeColor = Color.Red
        End If
        If bResult = False Then
            cbAccessRight21.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight22_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight22.SelectedIndexChanged
        ' Slot 2 second right: same refresh and clear-on-failure as slot 1's second right.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight21.Text, cbAccessRight22.Text, cbAccessRight23.Text, gvAccessRightList2, grdAccessRightList2, arPersonAccessRightList2)
        If bResult = False Then
            cbAccessRight22.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight23_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight23.SelectedIndexChanged
        ' Slot 2 third right: same refresh and clear-on-failure rule.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight21.Text, cbAccessRight22.Text, cbAccessRight23.Text, gvAccessRightList2, grdAccessRightList2, arPersonAccessRightList2)
        If bResult = False Then
            cbAccessRight23.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight31_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight31.SelectedIndexChanged
        ' Slot 3 follows the same rules, using its own grid view, grid and access right list.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight31.Text, cbAccessRight32.Text, cbAccessRight33.Text, gvAccessRightList3, grdAccessRightList3, arPersonAccessRightList3)
        If cbAccessRight31.Text.Length > 0 Then
            lbAccessRight31.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRight31.AppearanceItemCaption.ForeColor = Color.Red
        End If
        If bResult = False Then
            cbAccessRight31.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight32_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight32.SelectedIndexChanged
        ' Slot 3 second right: same refresh and clear-on-failure rule.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight31.Text, cbAccessRight32.Text, cbAccessRight33.Text, gvAccessRightList3, grdAccessRightList3, arPersonAccessRightList3)
        If bResult = False Then
            cbAccessRight32.Text = ""
        End If
    End Sub

    Private Sub cbAccessRight33_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAccessRight33.SelectedIndexChanged
        ' Slot 3 third right: same refresh and clear-on-failure rule.
        Dim bResult As Boolean = DisplayPersonRegistredAccessRight(cbAccessRight31.Text, cbAccessRight32.Text, cbAccessRight33.Text, gvAccessRightList3, grdAccessRightList3, arPersonAccessRightList3)
        If bResult = False Then
            cbAccessRight33.Text = ""
        End If
    End Sub

    Private Sub tbPersonNameNew_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPersonNameNew.KeyDown
        ' KeyData includes modifier keys, so only a bare Enter or Tab matches. Shift+Tab gives
        ' Keys.Tab Or Keys.Shift and is left to normal handling.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Tab Then
            tbPersonIDNew.Focus()
        End If
    End Sub

    Private Sub tbPersonIDNew_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPersonIDNew.KeyDown
        ' Moving focus into the company combo raises its GotFocus handler, which reloads the
        ' company list before the user picks.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Tab Then
            cbPersonCompanyNew.Focus()
        End If
    End Sub

    Private Sub btPersonSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonSaveNew.Click
        ' The button is disabled while SaveCardholderDataNew runs, so a second click cannot start
        ' another save; it is re-enabled when the call returns.
        btPersonSaveNew.Enabled = False
        SaveCardholderDataNew()
        btPersonSaveNew.Enabled = True
    End Sub

    Private Sub btPersonNewNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonNewNew.Click
        ' Delegates to NewPersonDataNew, which prepares the "New" editor for a fresh cardholder.
        NewPersonDataNew()
    End Sub

    Private Sub btPersonDeleteNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonDeleteNew.Click
        ' Same disable-while-running pattern as the save button, around the delete.
        btPersonDeleteNew.Enabled = False
        DeletePersonDataNew()
        btPersonDeleteNew.Enabled = True

    End Sub

    Private Sub btUploadPicNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUploadPicNew.Click

        ' LoadImage is the DevExpress PictureEdit routine that lets the user pick an image file
        ' into the photo box.
        pbPersonPhotoNew.LoadImage()

    End Sub

    Private Sub btClearPicNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClearPicNew.Click

        ' Clearing replaces the photo with the built-in placeholder picture from the project
        ' resources instead of leaving it empty.
        pbPersonPhotoNew.Image = My.Resources.PersonPic

    End Sub

    Private Sub cbPersonCompanyNew_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonCompanyNew.GotFocus
        ' The company list is reloaded on every focus, so entries added through the maintenance
        ' dialog appear without reopening the form; "New" selects the target for setCompanyData.
        setCompanyData("New")
    End Sub

    Private Sub cbPersonCompanyNew_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCompanyNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonDepartmentNew_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonDepartmentNew.GotFocus
        ' Department list is reloaded on each focus, in the same way as the company list.
        setDepartmentData("New")
    End Sub

    Private Sub cbPersonDepartmentNew_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonDepartmentNew.KeyPress
        e.Handled = True
    End Sub

    '====    SUBROUTINES for cbPersonTitleNew   =====
    Private Sub cbPersonTitleNew_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonTitleNew.GotFocus
        ' Title list is reloaded on each focus, in the same way as the company and department
        ' lists.
        setTitleData("New")
    End Sub

    Private Sub cbPersonTitleNew_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonTitleNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub ceAccessCardEnable1New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceAccessCardEnable1New.CheckedChanged
        LayoutControlGroup.BeginUpdate()
        With ceAccessCardEnable1New
            cbPersonCardType1New.Enabled = .Checked
            tbPersonCardNo1New.Enabled = .Checked
            ' In the "New" editor the password box stays disabled whatever the check box state.
            ' Each slot here has five access-right combos instead of a radio group and a grid.
            tbPersonPassword1New.Enabled = False
            cbAccessRight11New.Enabled = .Checked
            cbAccessRight12New.Enabled = .Checked
            cbAccessRight13New.Enabled = .Checked
            cbAccessRight14New.Enabled = .Checked
            cbAccessRight15New.Enabled = .Checked

            ceEnrollmentDate1New.Enabled = .Checked
            ceExpirationDate1New.Enabled = .Checked
            cePersonCardMode1New.Enabled = .Checked
            cePersonOutputGroup1New.Enabled = .Checked
            cePersonCredit1New.Enabled = .Checked

            ' The biometric buttons first follow the check box, then may be turned off again below
            ' when no matching device is found.
            btIrisMngmt1New.Enabled = .Checked
            btFingerMngmt1New.Enabled = .Checked

            If .Checked = True Then
                '' If no finger device has been connected for bio id type
                If CheckFingerprintTSGExist() = False And _
                    CheckFingerprintBSExist() = False And _
                    CheckFingerprintBS2Exist() = False And _
                    CheckFingerprintUCExist() = False Then
                    btFingerMngmt1New.Enabled = False
                End If

                '' If none iris device has been connected for bio id type
                If CheckIrisDeviceExist() = False Then
                    btIrisMngmt1New.Enabled = False
                End If

                ' The USB card-reading item is shown only when the UC fingerprint check succeeds.
                ' When the slot is unticked, this block is skipped and the item keeps whatever
                ' visibility it last had.
                If CheckFingerprintUCExist() = False Then
                    lcReadCardByUSBUCNew.Visibility = LayoutVisibility.Never
                Else
                    lcReadCardByUSBUCNew.Visibility = LayoutVisibility.Always
                End If
            End If
        End With
        LayoutControlGroup.EndUpdate()
    End Sub

    Private Sub ceAccessCardEnable2New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceAccessCardEnable2New.CheckedChanged
        ' Slot 2 of the "New" editor has no biometric buttons, so only the card, access-right and
        ' option controls follow the check box.
        LayoutControlGroup.BeginUpdate()
        With ceAccessCardEnable2New
            cbPersonCardType2New.Enabled = .Checked
            tbPersonCardNo2New.Enabled = .Checked
            tbPersonPassword2New.Enabled = False
            cbAccessRight21New.Enabled = .Checked
            cbAccessRight22New.Enabled = .Checked
            cbAccessRight23New.Enabled = .Checked
            cbAccessRight24New.Enabled = .Checked
            cbAccessRight25New.Enabled = .Checked


            ceEnrollmentDate2New.Enabled = .Checked
            ceExpirationDate2New.Enabled = .Checked
            cePersonCardMode2New.Enabled = .Checked
            cePersonOutputGroup2New.Enabled = .Checked
            cePersonCredit2New.Enabled = .Checked

        End With
        LayoutControlGroup.EndUpdate()

    End Sub

    Private Sub ceAccessCardEnable3New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceAccessCardEnable3New.CheckedChanged
        ' Slot 3 of the "New" editor mirrors slot 2, with no device checks.
        LayoutControlGroup.BeginUpdate()
        With ceAccessCardEnable3New
            cbPersonCardType3New.Enabled = .Checked
            tbPersonCardNo3New.Enabled = .Checked
            tbPersonPassword3New.Enabled = False
            cbAccessRight31New.Enabled = .Checked
            cbAccessRight32New.Enabled = .Checked
            cbAccessRight33New.Enabled = .Checked
            cbAccessRight34New.Enabled = .Checked
            cbAccessRight35New.Enabled = .Checked

            ceEnrollmentDate3New.Enabled = .Checked
            ceExpirationDate3New.Enabled = .Checked
            cePersonCardMode3New.Enabled = .Checked
            cePersonOutputGroup3New.Enabled = .Checked
            cePersonCredit3New.Enabled = .Checked
        End With
        LayoutControlGroup.EndUpdate()
    End Sub

    ''' <summary>
    ''' Each date check box in the "New" editor only toggles its date editor and leaves the value
    ''' untouched.
    ''' </summary>
    Private Sub ceEnrollmentDate1New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEnrollmentDate1New.CheckedChanged
        deEnrollmentDate1New.Enabled = ceEnrollmentDate1New.Checked
    End Sub

    Private Sub ceExpirationDate1New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceExpirationDate1New.CheckedChanged
        deExpirationDate1New.Enabled = ceExpirationDate1New.Checked
    End Sub

    Private Sub ceEnrollmentDate2New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEnrollmentDate2New.CheckedChanged
        deEnrollmentDate2New.Enabled = ceEnrollmentDate2New.Checked

    End Sub

    Private Sub ceExpirationDate2New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceExpirationDate2New.CheckedChanged
        deExpirationDate2New.Enabled = ceExpirationDate2New.Checked
    End Sub

    Private Sub ceEnrollmentDate3New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceEnrollmentDate3New.CheckedChanged
        deEnrollmentDate3New.Enabled = ceEnrollmentDate3New.Checked
    End Sub

    Private Sub ceExpirationDate3New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceExpirationDate3New.CheckedChanged
        deExpirationDate3New.Enabled = ceExpirationDate3New.Checked
    End Sub

    Private Sub cePersonCardMode1New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCardMode1New.CheckedChanged
        ' Unticking card mode in the "New" editor also resets the combo to its first entry, as in
        ' the existing-person editor.
        cbPersonCardMode1New.Enabled = cePersonCardMode1New.Checked
        If cePersonCardMode1New.Checked = False Then
            cbPersonCardMode1New.SelectedIndex = 0
        End If

    End Sub

    Private Sub cePersonCardMode2New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCardMode2New.CheckedChanged
        ' Slot 2 card mode: same reset-on-untick rule.
        cbPersonCardMode2New.Enabled = cePersonCardMode2New.Checked
        If cePersonCardMode2New.Checked = False Then
            cbPersonCardMode2New.SelectedIndex = 0
        End If

    End Sub

    Private Sub cePersonCardMode3New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCardMode3New.CheckedChanged
        ' Slot 3 card mode: same reset-on-untick rule.
        cbPersonCardMode3New.Enabled = cePersonCardMode3New.Checked
        If cePersonCardMode3New.Checked = False Then
            cbPersonCardMode3New.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Output group combos in the "New" editor are only enabled or disabled, with no reset.
    ''' </summary>
    Private Sub cePersonOutputGroup1New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonOutputGroup1New.CheckedChanged
        cbPersonOutputGroup1New.Enabled = cePersonOutputGroup1New.Checked
    End Sub

    Private Sub cePersonOutputGroup2New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonOutputGroup2New.CheckedChanged
        cbPersonOutputGroup2New.Enabled = cePersonOutputGroup2New.Checked
    End Sub

    Private Sub cePersonOutputGroup3New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonOutputGroup3New.CheckedChanged
        cbPersonOutputGroup3New.Enabled = cePersonOutputGroup3New.Checked
    End Sub

    ''' <summary>
    ''' Credit check boxes only toggle their text box and keep any typed amount.
    ''' </summary>
    Private Sub cePersonCredit1New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCredit1New.CheckedChanged
        tbPersonCredit1New.Enabled = cePersonCredit1New.Checked

    End Sub

    Private Sub cePersonCredit2New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCredit2New.CheckedChanged
        tbPersonCredit2New.Enabled = cePersonCredit2New.Checked
    End Sub

    Private Sub cePersonCredit3New_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cePersonCredit3New.CheckedChanged
        tbPersonCredit3New.Enabled = cePersonCredit3New.Checked
    End Sub


    '' Company Management of Person Data
    Private Sub btCompanyMngtNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCompanyMngtNew.Click
        '' add company
        Dim frmCom As New BasicInformation
        ' Same save-and-restore of bPersonNew as the existing-person company handler, but the
        ' reload below uses the "New" editor's ID box and DisplayPersonDataNew.
        Dim bTemp As Boolean = bPersonNew

        ' Type 0 opens the dialog on the company list.
        frmCom.intGInfoType = 0
        frmCom.ShowDialog(Me)
        frmCom.Dispose()

        '' set company
        DisplayPersonDataNew(tbPersonIDNew.Text)

        ' Puts back the mode flag that may have changed during DisplayPersonDataNew.
        bPersonNew = bTemp
    End Sub

    Private Sub btDepartmentMngtNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDepartmentMngtNew.Click
        '' Add Department
        Dim frmDep As New BasicInformation
        ' Department handler for the "New" editor: it saves bPersonNew, opens the dialog with type
        ' 1 and reloads through DisplayPersonDataNew.
        Dim bTemp As Boolean = bPersonNew

        ' Type 1 opens the dialog on the department list, matching the existing-person department
        ' handler.
        frmDep.intGInfoType = 1
        frmDep.ShowDialog(Me)
        frmDep.Dispose()

        '' set department
        DisplayPersonDataNew(tbPersonIDNew.Text)

        ' Restores bPersonNew after the "New" editor is reloaded.
        bPersonNew = bTemp
    End Sub

End Class
