' Validates the cardholder entry form before it is accepted: first the person's name and ID, then
' each of three access-card slots whose enable box is ticked. Checks run in a fixed order and stop
' at the first failure. On failure the code switches the tab control to the page holding the bad
' field, focuses that field and attaches a message through ErrorProvider1. Each card slot runs the
' same sequence: card type, card number (decimal or hexadecimal depending on the global
' gAppOptHexaCardFormat option), a four-digit password, an access right when the first
' access-right type is chosen, and an optional credit amount. The function returns True only when
' every applicable check passes.
Imports CyteTecon

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'Validate Input Process
    Private Function ValidCheckPerson() As Boolean

        ' Clearing first means at most one error marker is visible after a call. Every failing
        ' branch sets exactly one error and then leaves the function.
        ErrorProvider1.ClearErrors()
        ' Defaulting the result to False lets each failing branch leave with a bare Exit Function.
        ' Only the last line of the function sets True.
        ValidCheckPerson = False

        ' The name is required and capped at 50 characters. Either failure selects tab page 0, the
        ' page this code uses for the name and ID fields.
        With tbPersonName
            If .Text = "" Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonName, msg0005)
                Exit Function
            ElseIf .Text.Length > 50 Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonName, msg0006)
                Exit Function
            End If
        End With

        ' The ID is checked after the name, so when both are invalid only the name error is shown.
        ' The ID allows up to 20 characters.
        With tbPersonID
            If .Text = "" Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonID, msg0003)
                Exit Function
            ElseIf .Text.Length > 20 Then
                tcgCardholder.SelectedTabPageIndex = 0
                .Focus()
                ErrorProvider1.SetError(tbPersonID, msg0004)
                Exit Function
            End If
        End With

        ' Slot 1 is validated only when its enable box is ticked. An unticked slot's fields are
        ' ignored even if they hold invalid text. All slot 1 failures select tab page 1.
        If ceAccessCardEnable1.Checked Then

            ' Any non-empty card type text is accepted. Only emptiness is tested.
            With cbPersonCardType1
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(cbPersonCardType1, msg0007)
                    Exit Function
                End If
            End With

            ' In both formats the card number must be 4 to 20 characters long. An empty value and
            ' an out-of-range length both report msg0008.
            With tbPersonCardNo1
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo1, msg0008)
                    Exit Function
                ElseIf .Text.Length < 4 Or .Text.Length > 20 Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo1, msg0008)
                    Exit Function
                ElseIf gAppOptHexaCardFormat = "" Or gAppOptHexaCardFormat = "0" Then
                    If Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo1, msg0009)
                        Exit Function
                    End If
                Else
                    ' In hex mode the 4–20 length rule has already passed, and this narrows it to
                    ' exactly 8 or 16 characters. For example, a 12-character value such as
                    ' "0011223344AA" fails here before any character is examined.
                    Dim HexChk As Boolean = True
                    Dim HexA As Integer
                    If (.Text.Length <> 8) And (.Text.Length <> 16) Then
                        HexChk = False
                    Else
                        ' Each character must fall in ASCII 48–57 ('0'–'9') or 65–70 ('A'–'F').
                        ' The first test rejects the symbols between digits and capitals, and the
                        ' second rejects anything outside the whole span, so lowercase a–f fail.
                        ' For example, "00FF12AB" passes while "00ff12ab" does not. The loop keeps
                        ' scanning after a failure, which does not change the outcome.
                        For HexA = 1 To .Text.Length
                            If Asc(Mid(.Text, HexA, 1)) > 57 And Asc(Mid(.Text, HexA, 1)) < 65 Then
                                HexChk = False
                            End If
                            If Asc(Mid(.Text, HexA, 1)) < 48 Or Asc(Mid(.Text, HexA, 1)) > 70 Then
                                HexChk = False
                            End If
                        Next
                    End If
                    ' In hex mode a wrong length and a bad character share the single message
                    ' msg0051.
                    If HexChk = False Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo1, msg0051)
                        Exit Function
                    End If
                End If

            End With

            ' The password must be exactly four characters and numeric. Emptiness is tested first,
            ' so a blank field gets msg0010 rather than the length message msg0011.
            With tbPersonPassword1
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword1, msg0010)
                    Exit Function
                ElseIf .Text.Length <> 4 Then
                    ValidCheckPerson = False
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword1, msg0011)
                    Exit Function
                ElseIf Not IsNumeric(.Text) Then
                    tcgCardholder.SelectedTabPageIndex = 1
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword1, msg0012)
                    Exit Function
                End If
            End With

            ' An access right is required only when the first option (index 0) of the access-right
            ' type group is selected. Any other option skips this check.
            If (rgAccessRightType1.SelectedIndex = 0) Then
                With cbAccessRight11
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(cbAccessRight11, msg0013)
                        Exit Function
                    End If
                End With
            End If

            ' The credit amount is validated only when its own box is ticked, independently of the
            ' card fields above.
            If cePersonCredit1.Checked Then
                With tbPersonCredit1
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1, msg0014)
                        Exit Function
                    ' The text is limited to 1–10 characters. Emptiness has already been reported
                    ' separately with msg0014.
                    ElseIf .Text.Length < 1 Or .Text.Length > 10 Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1, msg0015)
                        Exit Function
                    ElseIf Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1, msg0016)
                        Exit Function
                    ' Once IsNumeric has passed, the text is compared as a number against 0 and
                    ' 4,000,000,000, both inclusive. For example, "4000000000" is accepted, while
                    ' "4000000001", also 10 characters, fails with msg0017.
                    ElseIf .Text < 0 Or .Text > 4000000000 Then
                        tcgCardholder.SelectedTabPageIndex = 1
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit1, msg0017)
                        Exit Function
                    End If
                End With
            End If
        End If

        ' Slot 2 repeats slot 1's checks and messages exactly, differing only in its controls and
        ' in selecting tab page 2. Slot 1 errors are reported first because slot 1 is checked
        ' first.
        If ceAccessCardEnable2.Checked Then

            With cbPersonCardType2
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(cbPersonCardType2, msg0007)
                    Exit Function
                End If
            End With

            ' The same 4–20 length rule and msg0008 apply as for slot 1.
            With tbPersonCardNo2
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo2, msg0008)
                    Exit Function
                ElseIf .Text.Length < 4 Or .Text.Length > 20 Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo2, msg0008)
                    Exit Function
                ElseIf gAppOptHexaCardFormat = "" Or gAppOptHexaCardFormat = "0" Then
                    If Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo2, msg0009)
                        Exit Function
                    End If
                Else
                    Dim HexChk As Boolean = True
                    Dim HexA As Integer
                    ' The hex rules match slot 1: exactly 8 or 16 characters, each 0–9 or A–F.
                    If (.Text.Length <> 8) And (.Text.Length <> 16) Then
                        HexChk = False
                    Else
                        For HexA = 1 To .Text.Length
                            If Asc(Mid(.Text, HexA, 1)) > 57 And Asc(Mid(.Text, HexA, 1)) < 65 Then
                                HexChk = False
                            End If
                            If Asc(Mid(.Text, HexA, 1)) < 48 Or Asc(Mid(.Text, HexA, 1)) > 70 Then
                                HexChk = False
                            End If
                        Next
                    End If
                    If HexChk = False Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo2, msg0051)
                        Exit Function
                    End If
                End If

            End With

            ' The password rules match slot 1: exactly four numeric characters.
            With tbPersonPassword2
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword2, msg0010)
                    Exit Function
                ElseIf .Text.Length <> 4 Then
                    ValidCheckPerson = False
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword2, msg0011)
                    Exit Function
                ElseIf Not IsNumeric(.Text) Then
                    tcgCardholder.SelectedTabPageIndex = 2
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword2, msg0012)
                    Exit Function
                End If
            End With

            ' Here the access right is required only when index 0 of this slot's own type group is
            ' selected.
            If (rgAccessRightType2.SelectedIndex = 0) Then
                With cbAccessRight21
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(cbAccessRight21, msg0013)
                        Exit Function
                    End If
                End With
            End If

            ' The credit range is again 0 to 4,000,000,000, checked numerically after IsNumeric.
            If cePersonCredit2.Checked Then
                With tbPersonCredit2
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2, msg0014)
                        Exit Function
                    ElseIf .Text.Length < 1 Or .Text.Length > 10 Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2, msg0015)
                        Exit Function
                    ElseIf Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2, msg0016)
                        Exit Function
                    ElseIf .Text < 0 Or .Text > 4000000000 Then
                        tcgCardholder.SelectedTabPageIndex = 2
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit2, msg0017)
                        Exit Function
                    End If
                End With
            End If
        End If

        ' Slot 3 uses tab page 3 and the same rules. A change to the rules in one slot has to be
        ' repeated in the other two to keep them consistent.
        If ceAccessCardEnable3.Checked Then

            With cbPersonCardType3
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(cbPersonCardType3, msg0007)
                    Exit Function
                End If
            End With

            ' The same emptiness and length checks apply, both reporting msg0008.
            With tbPersonCardNo3
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo3, msg0008)
                    Exit Function
                ElseIf .Text.Length < 4 Or .Text.Length > 20 Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonCardNo3, msg0008)
                    Exit Function
                ElseIf gAppOptHexaCardFormat = "" Or gAppOptHexaCardFormat = "0" Then
                    If Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo3, msg0009)
                        Exit Function
                    End If
                Else
                    Dim HexChk As Boolean = True
                    Dim HexA As Integer
                    ' The same 8-or-16-character and 0–9/A–F character rules apply in hex mode.
                    If (.Text.Length <> 8) And (.Text.Length <> 16) Then
                        HexChk = False
                    Else
                        For HexA = 1 To .Text.Length
                            If Asc(Mid(.Text, HexA, 1)) > 57 And Asc(Mid(.Text, HexA, 1)) < 65 Then
                                HexChk = False
                            End If
                            If Asc(Mid(.Text, HexA, 1)) < 48 Or Asc(Mid(.Text, HexA, 1)) > 70 Then
                                HexChk = False
                            End If
                        Next
                    End If
                    If HexChk = False Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCardNo3, msg0051)
                        Exit Function
                    End If
                End If

            End With

            ' This slot's password also needs exactly four numeric characters.
            With tbPersonPassword3
                If .Text = "" Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword3, msg0010)
                    Exit Function
                ElseIf .Text.Length <> 4 Then
                    ValidCheckPerson = False
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword3, msg0011)
                    Exit Function
                ElseIf Not IsNumeric(.Text) Then
                    tcgCardholder.SelectedTabPageIndex = 3
                    .Focus()
                    ErrorProvider1.SetError(tbPersonPassword3, msg0012)
                    Exit Function
                End If
            End With

            ' The access right is needed only when index 0 of this slot's type group is selected.
            If (rgAccessRightType3.SelectedIndex = 0) Then
                With cbAccessRight31
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(cbAccessRight31, msg0013)
                        Exit Function
                    End If
                End With
            End If

            ' The credit amount is checked only when this slot's credit box is ticked.
            If cePersonCredit3.Checked Then
                With tbPersonCredit3
                    If .Text = "" Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3, msg0014)
                        Exit Function
                    ElseIf .Text.Length < 1 Or .Text.Length > 10 Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3, msg0015)
                        Exit Function
                    ElseIf Not IsNumeric(.Text) Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3, msg0016)
                        Exit Function
                    ' The same inclusive 0 to 4,000,000,000 range applies as in the other slots.
                    ElseIf .Text < 0 Or .Text > 4000000000 Then
                        tcgCardholder.SelectedTabPageIndex = 3
                        .Focus()
                        ErrorProvider1.SetError(tbPersonCredit3, msg0017)
                        Exit Function
                    End If
                End With
            End If
        End If

        ' This line is reached only when no check has exited early. That includes the case where
        ' no card slot is enabled, so a valid name and ID alone are enough for success.
        ValidCheckPerson = True
    End Function

End Class
