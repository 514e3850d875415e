' Validates the new-cardholder entry and wires the buttons and editors of the cardholder screen.
' ValidCheckPersonNew checks the person name and ID first. For each of up to three access cards
' whose enable box is ticked, it then checks the card type, card number, four-digit password,
' first access right and optional credit. It stops at the first bad field, switches tcgCardholder
' to the page holding that field, focuses it and sets an ErrorProvider1 message. The button
' handlers pass work to the save, new, delete, photo, fingerprint and iris routines of the same
' form. The combo handlers refresh lists on focus and block typing, and the card-1 enable handler
' keeps its dependent controls in step with its check box.
Imports CyteTecon

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every checked field passes. Each failure sets Valid to False and
    ''' jumps to InvalidData, so the first failing field in order (name, ID, then card 1, 2, 3) is
    ''' the only one reported. Tab page 0 holds the person fields and pages 1 to 3 hold cards 1 to
    ''' 3. The page is selected before Focus so that the control being focused is on the shown page.
    ''' A card block is skipped entirely when its enable box is unchecked, so its contents are never
    ''' looked at.
    ''' </summary>
    Private Function ValidCheckPersonNew() As Boolean
        ' Clears any error icons left from an earlier run, since only the current first failure is
        ' set below.
        ErrorProvider1.ClearErrors()
        Dim Valid As Boolean = False
        Dim bFormatValid As Boolean
        Dim iFormatChar As Integer

        ' Name must be 1 to 50 characters; an empty name gets msg0005 and a 51-character name gets
        ' msg0006.
        With tbPersonNameNew
            If .Text = "" Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonNameNew, msg0005)
                Valid = False
                GoTo InvalidData
            ElseIf .Text.Length > 50 Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonNameNew, msg0006)
                Valid = False
                GoTo InvalidData
            End If
        End With

        ' ID must be 1 to 20 characters, in the same pattern as the name: empty gives msg0003 and
        ' 21 characters give msg0004.
        With tbPersonIDNew
            If .Text = "" Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonIDNew, msg0003)
                Valid = False
                GoTo InvalidData
            ElseIf .Text.Length > 20 Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonIDNew, msg0004)
                Valid = False
                GoTo InvalidData
            End If
        End With

        ' Card 1 is validated only when its enable box is ticked, and every one of its failures
        ' selects tab page 1.
        If ceAccessCardEnable1New.Checked = True Then
            With cbPersonCardType1New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(cbPersonCardType1New, msg0007)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            ' Card number must be 4 to 20 characters, and empty and out-of-range lengths both
            ' report msg0008. The content rule then depends on gAppOptHexaCardFormat. A blank
            ' value or "0" means the number only has to pass IsNumeric (msg0009); any other value
            ' applies the hexadecimal rule below (msg0051).
            With tbPersonCardNo1New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo1New, msg0008)
                    Valid = False
                    GoTo InvalidData
                ElseIf .Text.Length < 4 Or .Text.Length > 20 Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo1New, msg0008)
                    Valid = False
                    GoTo InvalidData
                ElseIf gAppOptHexaCardFormat = "" Or gAppOptHexaCardFormat = "0" Then
                    If Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo1New, msg0009)
                        Valid = False
                        GoTo InvalidData
                    End If
                Else
                    ' Hex mode also requires exactly 8 or 16 characters, so "12345" passes the 4
                    ' to 20 check above but fails here. Each character must have a code from 0x30
                    ' to 0x39 or from 0x41 to 0x46, which means digits and uppercase A to F.
                    ' "00A1B2C3" passes, "00a1b2c3" fails because 'a' is 0x61, and ':' (0x3A)
                    ' fails the first test.
                    bFormatValid = True
                    If .Text.Length = 8 Or .Text.Length = 16 Then
                        ' Mid is 1-based, so the index runs from 1 to Length. The loop does not
                        ' exit early; a bad character only clears bFormatValid.
                        For iFormatChar = 1 To .Text.Length
                            If Asc(Mid(.Text, iFormatChar, 1)) > &H39 And Asc(Mid(.Text, iFormatChar, 1)) < &H41 Then
                                bFormatValid = False
                            End If
                            If Asc(Mid(.Text, iFormatChar, 1)) < &H30 Or Asc(Mid(.Text, iFormatChar, 1)) > &H46 Then
                                bFormatValid = False
                            End If
                        Next
                    Else
                        bFormatValid = False
                    End If
                    If Not bFormatValid Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo1New, msg0051)
                        Valid = False
                        GoTo InvalidData
                    End If
                End If
            End With
            ' Password must be exactly 4 characters and pass IsNumeric: "0123" passes, "123" gets
            ' msg0011 and "12a4" gets msg0012.
            With tbPersonPassword1New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword1New, msg0010)
                    Valid = False
                    GoTo InvalidData
                ElseIf .Text.Length <> 4 Then
                    Valid = False
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword1New, msg0011)
                    Valid = False
                    GoTo InvalidData
                ElseIf Not IsNumeric(.Text) Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword1New, msg0012)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            ' Only the first access-right combo of the card is required here; cbAccessRight12New
            ' and cbAccessRight13New are not examined.
            With cbAccessRight11New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(cbAccessRight11New, msg0013)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            ' Credit is checked only when its own box is ticked. It must be 1 to 10 characters,
            ' pass IsNumeric, and lie between 0 and 4,000,000,000 as a Double. "9999999999" is 10
            ' characters and numeric but exceeds the limit, so it gets msg0017.
            If cePersonCredit1New.Checked = True Then
                With tbPersonCredit1New
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1New, msg0014)
                        Valid = False
                        GoTo InvalidData
                    ElseIf .Text.Length < 1 Or .Text.Length > 10 Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1New, msg0015)
                        Valid = False
                        GoTo InvalidData
                    ElseIf Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1New, msg0016)
                        Valid = False
                        GoTo InvalidData
                    ElseIf CDbl(.Text) < 0 Or CDbl(.Text) > 4000000000.0 Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1New, msg0017)
                        Valid = False
                        GoTo InvalidData
                    End If
                End With
            End If
        End If

        ' Card 2 repeats the card 1 rules with the same messages, but selects tab page 2.
        If ceAccessCardEnable2New.Checked = True Then
            With cbPersonCardType2New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(cbPersonCardType2New, msg0007)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            With tbPersonCardNo2New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo2New, msg0008)
                    Valid = False
                    GoTo InvalidData
                ElseIf .Text.Length < 4 Or .Text.Length > 20 Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo2New, msg0008)
                    Valid = False
                    GoTo InvalidData
                ElseIf gAppOptHexaCardFormat = "" Or gAppOptHexaCardFormat = "0" Then
                    If Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo2New, msg0009)
                        Valid = False
                        GoTo InvalidData
                    End If
                Else
                    ' Same hex rule as card 1: 8 or 16 characters, each a digit or uppercase A to
                    ' F.
                    bFormatValid = True
                    If .Text.Length = 8 Or .Text.Length = 16 Then
                        For iFormatChar = 1 To .Text.Length
                            If Asc(Mid(.Text, iFormatChar, 1)) > &H39 And Asc(Mid(.Text, iFormatChar, 1)) < &H41 Then
                                bFormatValid = False
                            End If
                            If Asc(Mid(.Text, iFormatChar, 1)) < &H30 Or Asc(Mid(.Text, iFormatChar, 1)) > &H46 Then
                                bFormatValid = False
                            End If
                        Next
                    Else
                        bFormatValid = False
                    End If
                    If Not bFormatValid Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo2New, msg0051)
                        Valid = False
                        GoTo InvalidData
                    End If
                End If
            End With
            With tbPersonPassword2New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword2New, msg0010)
                    Valid = False
                    GoTo InvalidData
                ElseIf .Text.Length <> 4 Then
                    Valid = False
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword2New, msg0011)
                    Valid = False
                    GoTo InvalidData
                ElseIf Not IsNumeric(.Text) Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword2New, msg0012)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            With cbAccessRight21New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(cbAccessRight21New, msg0013)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            If cePersonCredit2New.Checked = True Then
                With tbPersonCredit2New
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2New, msg0014)
                        Valid = False
                        GoTo InvalidData
                    ElseIf .Text.Length < 1 Or .Text.Length > 10 Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2New, msg0015)
                        Valid = False
                        GoTo InvalidData
                    ElseIf Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2New, msg0016)
                        Valid = False
                        GoTo InvalidData
                    ElseIf CDbl(.Text) < 0 Or CDbl(.Text) > 4000000000.0 Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2New, msg0017)
                        Valid = False
                        GoTo InvalidData
                    End If
                End With
            End If
        End If

        ' Card 3 repeats the rules again and selects tab page 3. A change to any card rule has to
        ' be made in all three blocks to keep the cards consistent.
        If ceAccessCardEnable3New.Checked = True Then
            With cbPersonCardType3New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(cbPersonCardType3New, msg0007)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            With tbPersonCardNo3New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo3New, msg0008)
                    Valid = False
                    GoTo InvalidData
                ElseIf .Text.Length < 4 Or .Text.Length > 20 Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo3New, msg0008)
                    Valid = False
                    GoTo InvalidData
                ElseIf gAppOptHexaCardFormat = "" Or gAppOptHexaCardFormat = "0" Then
                    If Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo3New, msg0009)
                        Valid = False
                        GoTo InvalidData
                    End If
                Else
                    bFormatValid = True
                    If .Text.Length = 8 Or .Text.Length = 16 Then
                        For iFormatChar = 1 To .Text.Length
                            If Asc(Mid(.Text, iFormatChar, 1)) > &H39 And Asc(Mid(.Text, iFormatChar, 1)) < &H41 Then
                                bFormatValid = False
                            End If
                            If Asc(Mid(.Text, iFormatChar, 1)) < &H30 Or Asc(Mid(.Text, iFormatChar, 1)) > &H46 Then
                                bFormatValid = False
                            End If
                        Next
                    Else
                        bFormatValid = False
                    End If
                    If Not bFormatValid Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo3New, msg0051)
                        Valid = False
                        GoTo InvalidData
                    End If
                End If
            End With
            With tbPersonPassword3New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword3New, msg0010)
                    Valid = False
                    GoTo InvalidData
                ElseIf .Text.Length <> 4 Then
                    Valid = False
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword3New, msg0011)
                    Valid = False
                    GoTo InvalidData
                ElseIf Not IsNumeric(.Text) Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword3New, msg0012)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            With cbAccessRight31New
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(cbAccessRight31New, msg0013)
                    Valid = False
                    GoTo InvalidData
                End If
            End With
            If cePersonCredit3New.Checked = True Then
                With tbPersonCredit3New
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3New, msg0014)
                        Valid = False
                        GoTo InvalidData
                    ElseIf .Text.Length < 1 Or .Text.Length > 10 Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3New, msg0015)
                        Valid = False
                        GoTo InvalidData
                    ElseIf Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3New, msg0016)
                        Valid = False
                        GoTo InvalidData
                    ElseIf CDbl(.Text) < 0 Or CDbl(.Text) > 4000000000.0 Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3New, msg0017)
                        Valid = False
                        GoTo InvalidData
                    End If
                End With
            End If
        End If

        ' Reached only when no check has jumped to InvalidData.
        Valid = True
' Every failure lands here with Valid already False.
InvalidData:
        Return Valid
    End Function

    ''' <summary>
    ''' Moves focus from name to ID on Enter or Tab alone. KeyData includes modifiers, so Shift+Tab
    ''' does not match. These handlers belong to tbPersonName and tbPersonID, not to the ...New
    ''' editors validated above.
    ''' </summary>
    Private Sub tbPersonName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPersonName.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Tab Then tbPersonID.Focus()
    End Sub

    Private Sub tbPersonID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPersonID.KeyDown
        ' Focusing the company combo fires its GotFocus handler, which refreshes the list before
        ' the user picks from it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Tab Then cbPersonCompany.Focus()
    End Sub

    ''' <summary>
    ''' The button is disabled while SaveCardholderData runs so that a second click cannot start
    ''' another save, and it is enabled again when the call returns.
    ''' </summary>
    Private Sub btPersonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonSave.Click
        btPersonSave.Enabled = False
        SaveCardholderData()
        btPersonSave.Enabled = True
    End Sub

    Private Sub btPersonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonNew.Click
        ' Delegates to NewPersonData and leaves the button state unchanged.
        NewPersonData()
    End Sub

    Private Sub btPersonUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Uses the same disable, run, re-enable pattern as save, around DeletePersonData.
    ''' </summary>
    Private Sub btPersonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonDelete.Click
        btPersonDelete.Enabled = False
        DeletePersonData()
        btPersonDelete.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads a picture into pbPersonPhoto through its LoadImage method.
    ''' </summary>
    Private Sub btUploadPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUploadPic.Click
        pbPersonPhoto.LoadImage()
    End Sub

    ''' <summary>
    ''' Resets the photo to the PersonPic image from the project resources rather than leaving it
    ''' empty.
    ''' </summary>
    Private Sub btClearPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClearPic.Click
        pbPersonPhoto.Image = My.Resources.PersonPic
    End Sub

    ''' <summary>
    ''' Passes an empty string to ShowFingerprintData; this button is only usable when the card-1
    ''' handler below finds a fingerprint device.
    ''' </summary>
    Private Sub btFingerMngmt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFingerMngmt1.Click
        ShowFingerprintData("")
    End Sub

    ''' <summary>
    ''' Passes an empty string to ShowIrisData; the card-1 handler below enables this button only
    ''' when CheckIrisDeviceExist returns True.
    ''' </summary>
    Private Sub btIrisMngmt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIrisMngmt1.Click
        ShowIrisData("")
    End Sub

    ''' <summary>
    ''' setCompanyData("") runs every time the box gains focus, including when focus arrives from
    ''' tbPersonID_KeyDown.
    ''' </summary>
    Private Sub cbPersonCompany_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonCompany.GotFocus
        setCompanyData("")
    End Sub

    ''' <summary>
    ''' Marking every key press as handled blocks typed characters, so a company can be picked from
    ''' the list but not typed in.
    ''' </summary>
    Private Sub cbPersonCompany_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCompany.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonDepartment_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonDepartment.GotFocus
        ' Refreshes the department list through setDepartmentData("") each time the box gains
        ' focus.
        setDepartmentData("")
    End Sub

    Private Sub cbPersonDepartment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonDepartment.KeyPress
        ' Swallows typed characters, so the department comes only from the list.
        e.Handled = True
    End Sub

    Private Sub cbPersonTitle_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPersonTitle.GotFocus
        ' Refreshes the title list through setTitleData("") each time the box gains focus.
        setTitleData("")
    End Sub

    Private Sub cbPersonTitle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonTitle.KeyPress
        ' Swallows typed characters, so the title comes only from the list.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Enables or disables every card-1 control to match the check box, then refines some of them
    ''' below. BeginUpdate and EndUpdate around the changes let the layout update once instead of
    ''' after each Enabled change.
    ''' </summary>
    Private Sub ceAccessCardEnable1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceAccessCardEnable1.CheckedChanged
        LayoutControlGroup.BeginUpdate()
        Dim bEnabled As Boolean = ceAccessCardEnable1.Checked
        cbPersonCardType1.Enabled = bEnabled
        tbPersonCardNo1.Enabled = bEnabled
        tbPersonPassword1.Enabled = bEnabled
        rgAccessRightType1.Enabled = bEnabled
        cbAccessRight11.Enabled = bEnabled
        cbAccessRight12.Enabled = bEnabled
        cbAccessRight13.Enabled = bEnabled
        grdAccessRightList1.Enabled = bEnabled
        btIndiAccessRight1.Enabled = bEnabled
        ' When enabled, rgAccessRightType1 index 0 selects the list mode. In that mode the three
        ' access-right combos and the grid are usable and btIndiAccessRight1 is not; any other
        ' index reverses this. Unchecking leaves all of them disabled whatever the radio group
        ' shows.
        If bEnabled = True Then
            If rgAccessRightType1.SelectedIndex = 0 Then
                cbAccessRight11.Enabled = True
                cbAccessRight12.Enabled = True
                cbAccessRight13.Enabled = True
                grdAccessRightList1.Enabled = True
                btIndiAccessRight1.Enabled = False
            Else
                cbAccessRight11.Enabled = False
                cbAccessRight12.Enabled = False
                cbAccessRight13.Enabled = False
                grdAccessRightList1.Enabled = False
                btIndiAccessRight1.Enabled = True
            End If
        End If
        ceEnrollmentDate1.Enabled = bEnabled
        ceExpirationDate1.Enabled = bEnabled
        cePersonCredit1.Enabled = bEnabled
        cePersonCardMode1.Enabled = bEnabled
        cePersonOutputGroup1.Enabled = bEnabled
        btIrisMngmt1.Enabled = bEnabled
        btFingerMngmt1.Enabled = bEnabled
        ' The device checks run only when the card is enabled. The fingerprint button stays usable
        ' if any one of the four fingerprint checks returns True, and the iris button needs
        ' CheckIrisDeviceExist. The USB card-reader layout item is shown only when
        ' CheckFingerprintUCExist returns True. When the box is unchecked, lcReadCardByUSBUC keeps
        ' whatever visibility it already had.
        If bEnabled = True Then
            If CheckFingerprintTSGExist() = False And CheckFingerprintBSExist() = False And CheckFingerprintBS2Exist() = False And CheckFingerprintUCExist() = False Then
                btFingerMngmt1.Enabled = False
            End If
            If CheckIrisDeviceExist() = False Then
                btIrisMngmt1.Enabled = False
            End If
            If CheckFingerprintUCExist() = False Then
                lcReadCardByUSBUC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                lcReadCardByUSBUC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If
        LayoutControlGroup.EndUpdate()
    End Sub

End Class
