' Drives part of the person-entry and access-group tabs of the main form. On the new-person tab it
' stops typing in its combo boxes, colours the required access-right captions and turns the
' password boxes on or off by card mode. It also asks for confirmation before exit and logout. On
' the access-group side it saves, creates and deletes rows in Data_AccessRight_Master and
' Data_AccessRight_Detail by building SQL text, with single quotes doubled, for DatabaseHelper.
' Form-level state ties these steps together: bAccessGroupNew picks insert or update,
' strGlobalAccessGroupID and strGlobalAccessGroupName hold the current group, and
' blnAccessRightDetailModify decides whether cardholder data is rebuilt after a save.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports CyteTecon

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    '------------------------------------------------------------------------------------------/-
    'BasicInfo               Title        *
    '------------------------------------------------------------------------------------------/-
    Private Sub btTitleMngtNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTitleMngtNew.Click
        ' Opens the basic information dialog modally with info type 2, then refreshes the
        ' new-person view from the ID in tbPersonIDNew.
        Dim basicInformationForm As CyteTecon.BasicInformation
        basicInformationForm = New CyteTecon.BasicInformation

        ' bPersonNew is copied before the dialog and written back after DisplayPersonDataNew runs,
        ' so whatever that redisplay does to the flag, the form keeps the new/edit state it had
        ' before the button was pressed.
        Dim bPersonNewT As Boolean
        bPersonNewT = bPersonNew

        basicInformationForm.intGInfoType = 2
        basicInformationForm.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the result is no longer needed.
        basicInformationForm.Dispose()
        DisplayPersonDataNew(tbPersonIDNew.Text)

        bPersonNew = bPersonNewT

    End Sub

    '------------------------------------------------------------------------------------------/-
    'AccessLevel        cbPersonAccessLevel         *
    '                   cbPersonAccessModeLevel
    '------------------------------------------------------------------------------------------/-
    Private Sub cbPersonAccessLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAccessLevelNew.KeyPress
        ' Marking the key as handled stops typed characters from reaching the combo, so a value
        ' can only be picked from its list; every KeyPress handler in this file follows the same
        ' rule.
        e.Handled = True
    End Sub

    Private Sub cbPersonAccessModeLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAccessModeLevelNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonAccessPINLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAccessPINLevelNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonAntipassbackLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAntipassbackLevelNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonAntipassbackModeLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonAntipassbackModeLevelNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonArmDisarmLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonArmDisarmLevelNew.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonVisitorLevelNew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonVisitorLevelNew.KeyPress
        e.Handled = True
    End Sub

    '------------------------------------------------------------------------------------------/-
    'AccessRight1         cbPersonCardType1
    '                       cbAccessRight1
    '------------------------------------------------------------------------------------------/-
    Private Sub cbPersonCardType1New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardType1New.KeyPress
        ' Each access-right set (1, 2 and 3) repeats one block: card type, five access-right
        ' combos, card mode and output group, all of which refuse typed keys.
        e.Handled = True
    End Sub

    Private Sub cbAccessRight11New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight11New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight12New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight12New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight13New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight13New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight14New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight14New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight15New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight15New.KeyPress
        e.Handled = True
    End Sub


    Private Sub cbPersonCardMode1New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardMode1New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonOutputGroup1New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonOutputGroup1New.KeyPress
        e.Handled = True
    End Sub


    '------------------------------------------------------------------------------------------/-
    'AccessRight2         cbPersonCardType2
    '                       cbAccessRight2
    '------------------------------------------------------------------------------------------/-
    Private Sub cbPersonCardType2New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardType2New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight21New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight21New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight22New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight22New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight23New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight23New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight24New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight24New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight25New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight25New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonCardMode2New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardMode2New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonOutputGroup2New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonOutputGroup2New.KeyPress
        e.Handled = True
    End Sub

    '------------------------------------------------------------------------------------------/-
    'AccessRight3         cbPersonCardType3
    '                       cbAccessRight3
    '------------------------------------------------------------------------------------------/-
    Private Sub cbPersonCardType3New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardType3New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight31New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight31New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight32New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight32New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight33New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight33New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight34New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight34New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbAccessRight35New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbAccessRight35New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonCardMode3New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonCardMode3New.KeyPress
        e.Handled = True
    End Sub

    Private Sub cbPersonOutputGroup3New_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPersonOutputGroup3New.KeyPress
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Only the first access-right combo of each set marks its caption. The caption turns red when
    ''' the combo text is empty, and Color.Empty puts it back to its default colour. For example,
    ''' clearing cbAccessRight11New turns lbAccessRight11New red, and picking any entry restores it.
    ''' </summary>
    Private Sub cbAccessRight11New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight11New.SelectedIndexChanged
        If cbAccessRight11New.Text.Length > 0 Then
            lbAccessRight11New.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRight11New.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Combos 2 to 5 of each set have empty handlers, so a change in them leaves every caption
    ''' colour as it is.
    ''' </summary>
    Private Sub cbAccessRight12New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight12New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight13New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight13New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight14New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight14New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight15New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight15New.SelectedIndexChanged

    End Sub


    Private Sub cbAccessRight21New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight21New.SelectedIndexChanged
        If cbAccessRight21New.Text.Length > 0 Then
            lbAccessRight21New.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRight21New.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbAccessRight22New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight22New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight23New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight23New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight24New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight24New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight25New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight25New.SelectedIndexChanged

    End Sub


    Private Sub cbAccessRight31New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight31New.SelectedIndexChanged
        If cbAccessRight31New.Text.Length > 0 Then
            lbAccessRight31New.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lbAccessRight31New.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbAccessRight32New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight32New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight33New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight33New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight34New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight34New.SelectedIndexChanged

    End Sub

    Private Sub cbAccessRight35New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAccessRight35New.SelectedIndexChanged

    End Sub


    Private Sub cbPersonCardMode1New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPersonCardMode1New.SelectedIndexChanged
        ' Index 0 of the card mode list disables the matching password box, and any other index
        ' enables it; sets 2 and 3 below use the same rule with their own boxes.
        If cbPersonCardMode1New.SelectedIndex = 0 Then
            tbPersonPassword1New.Enabled = False
        Else
            tbPersonPassword1New.Enabled = True
        End If
    End Sub


    Private Sub cbPersonCardMode2New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPersonCardMode2New.SelectedIndexChanged
        If cbPersonCardMode2New.SelectedIndex = 0 Then
            tbPersonPassword2New.Enabled = False
        Else
            tbPersonPassword2New.Enabled = True
        End If
    End Sub

    Private Sub cbPersonCardMode3New_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPersonCardMode3New.SelectedIndexChanged
        If cbPersonCardMode3New.SelectedIndex = 0 Then
            tbPersonPassword3New.Enabled = False
        Else
            tbPersonPassword3New.Enabled = True
        End If
    End Sub

    Private Sub btFingerMngmt1New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFingerMngmt1New.Click
        ' Both buttons pass "New" to the shared fingerprint and iris helpers, so those helpers
        ' work against the new-person tab.
        ShowFingerprintData("New")
    End Sub

    Private Sub btIrisMngmt1New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIrisMngmt1New.Click
        ShowIrisData("New")
    End Sub


    '------------------------------------------------------------------------------------------/-
    'Exit               lbExit                      *
    '------------------------------------------------------------------------------------------/-
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Dim objResult As MsgBoxResult

        'verify with the user before exit
        objResult = MsgBox(msg0001, vbQuestion + vbYesNo, "VantagePoint")
        ' The form closes only on a Yes answer to msg0001; No leaves everything as it was.
        If objResult = vbYes Then
            Me.Close()
        End If
    End Sub

    '------------------------------------------------------------------------------------------/-
    'Logout              lbLogout                   *
    '------------------------------------------------------------------------------------------/-
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        Dim objResult As MsgBoxResult
        Dim loginForm As CyteTecon.Login

        'verify with the user before logout
        objResult = MsgBox(msg0002, vbQuestion + vbYesNo, "VantagePoint")
        ' On Yes the login dialog is shown modally over this form, and this handler itself neither
        ' closes nor hides the form.
        If objResult = vbYes Then
            loginForm = New CyteTecon.Login
            loginForm.ShowDialog(Me)

        End If
    End Sub

    '-------------------------------------------------------------------------------------------------------------/-
    'AccessGroup Save
    '-------------------------------------------------------------------------------------------------------------/-
    Private Sub SaveAccessGroupData()
        ' Validates the name, rejects a duplicate, writes the master row, then rebuilds the detail
        ' rows. On success it records the saved name, reloads the access-right list, may rebuild
        ' cardholder data, and finally clears the new and modified flags.
        Dim strSQL As String = ""
        Dim strT As String
        Dim strDesc As String
        Dim strGroupID As String

        strT = ""
        strDesc = ""
        strGroupID = ""

        ' A failed check leaves ErrorProvider1 marking the name box, and nothing is written to the
        ' database.
        If ValidCheckAccessGroup() = False Then Exit Sub

        strT = Trim(tbAccessRightName.Text)
        strDesc = Trim(tbAccessGroupMemo.Text)
        ' A new group always has its name checked. An existing group is checked only when the name
        ' differs from the one it was loaded with, so saving an unchanged name does not match its
        ' own row as a duplicate.
        If bAccessGroupNew = True Then
            If CheckAccessGroupNameDuplicate(strT) = True Then
                MsgBox(msg0018, MsgBoxStyle.Information, "VantagePoint")
                Exit Sub
            End If
        Else
            If strGlobalAccessGroupName <> strT Then
                If CheckAccessGroupNameDuplicate(strT) = True Then
                    MsgBox(msg0018, MsgBoxStyle.Information, "VantagePoint")
                    Exit Sub
                End If
            End If
        End If

        If bAccessGroupNew = True Then
            ' The new ID is the largest stored ID plus one, padded to three digits. With a maximum
            ' of 7 it becomes "008", and with an empty table CheckAccessGroupMaxID gives 0, so the
            ' ID is "001". Above 999 the format simply prints more digits, e.g. "1000".
            strGroupID = CheckAccessGroupMaxID()
            strGlobalAccessGroupID = Format(CDbl(strGroupID) + 1, "000")
            strSQL = "INSERT INTO Data_AccessRight_Master"
            strSQL += " (AccessRightID, AccessRightName, AccessRightMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSQL += " VALUES("
            ' Each text value is written as N'...' with its single quotes doubled by Replace, so a
            ' name such as O'Brien is stored exactly as typed.
            strSQL += "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
            strSQL += "N'" & Replace(strT, "'", "''") & "',"
            strSQL += "N'" & Replace(strDesc, "'", "''") & "',"
            ' The timestamp goes in as text in yyyy-MM-dd HH:mm:ss form, taken from the local
            ' clock at save time.
            strSQL += "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL += "N'" & Replace(Common.gLoginID, "'", "''") & "',"
            strSQL += "N'127.0.0.1')"
        Else
            ' The update is keyed on strGlobalAccessGroupID, which must already hold the loaded
            ' group's ID. Setting AccessRightID to that same value leaves the key unchanged.
            strSQL = "UPDATE Data_AccessRight_Master"
            strSQL += " SET AccessRightID = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
            strSQL += " AccessRightName = N'" & Replace(strT, "'", "''") & "',"
            strSQL += " AccessRightMemo = N'" & Replace(strDesc, "'", "''") & "',"
            strSQL += " LastUpdateDateTime = N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
            strSQL += " LastUpdateLoginID = N'" & Replace(Common.gLoginID, "'", "''") & "',"
            strSQL += " LastUpdateIP = N'192.0.0.1'"
            strSQL += " WHERE AccessRightID ="
            strSQL += "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        End If
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        ' Must run after the master write because it reads the same strGlobalAccessGroupID; for a
        ' new group, that is the ID just computed above.
        SaveAccessGroupDetail()

        ' Recorded so that the next save of this group compares the name box against the name just
        ' saved.
        strGlobalAccessGroupName = strT

        setAccessRightData("")
        ' Cardholder data is rebuilt only for an existing group whose detail list has been
        ' changed; a new group, or an unchanged detail list, skips this step.
        If bAccessGroupNew = False And blnAccessRightDetailModify = True Then CardHolderCommonFunctions.MakeRegisterCardHolderData("", strGlobalAccessGroupID, "")

        MsgBox(msg0019, MsgBoxStyle.Information, "VantagePoint")
        ' The flags are cleared last, so a later save of the same group takes the update path and
        ' does not rebuild cardholders unless the details change again.
        bAccessGroupNew = False
        blnAccessRightDetailModify = False
    End Sub

    Private Sub SaveAccessGroupDetail()
        ' Replaces every detail row of strGlobalAccessGroupID with rows built from
        ' gvAccessRightList, where column 0 holds a door name and column 1 a time schedule name.
        ' Each door can produce one row for its entry reader and one for its exit reader, and a
        ' reader whose lookup gives an empty ID is skipped. A grid row with both readers therefore
        ' yields two rows that share device, door and schedule.
        Dim strSQL As String = ""
        Dim strDoorID As String
        Dim strDeviceID As String
        Dim strReaderID As String
        Dim strID As String
        Dim strID1 As String

        Dim strTimeschedule As String
        Dim i As Integer

        strDoorID = ""
        strDeviceID = ""
        strID1 = ""
        strID = ""
        strReaderID = ""
        strTimeschedule = ""

        ' Deleting first means doors removed from the grid also leave the table. With an empty
        ' grid, the group ends up with no detail rows.
        strSQL = "DELETE FROM Data_AccessRight_Detail"
        strSQL += " WHERE AccessRightID ="
        strSQL += "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        For i = 0 To gvAccessRightList.DataRowCount - 1
            ' The device ID is looked up first because the door ID lookup takes it as its first
            ' argument.
            strDeviceID = CommonFunctions.getDeviceID(gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "Door")
            strDoorID = CommonFunctions.getID(strDeviceID, gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "Door")
            strTimeschedule = CommonFunctions.getID("", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(1)).ToString, "Timeschedule")
            ' A schedule name with no matching ID gives an empty string, which is stored as "0".
            strTimeschedule = IIf(strTimeschedule = "", "0", strTimeschedule)
            strReaderID = CommonFunctions.getID("", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "EntryReader")
            strID1 = CommonFunctions.getID("", gvAccessRightList.GetRowCellValue(i, gvAccessRightList.Columns(0)).ToString, "ExitReader")

            ' The entry-reader row and the exit-reader row below use the same insert. Only
            ' ReaderID differs, passed through strID, and SystemWorkID is always written as 1.
            If strReaderID <> "" Then
                strID = strReaderID
                strSQL = ""
                strSQL = "INSERT INTO Data_AccessRight_Detail"
                strSQL += " (AccessRightID, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL += " VALUES("
                strSQL += "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
                strSQL += "N'" & "1" & "',"
                strSQL += "N'" & Replace(strDeviceID, "'", "''") & "',"
                strSQL += "N'" & Replace(strDoorID, "'", "''") & "',"
                strSQL += "N'" & Replace(strID, "'", "''") & "',"
                strSQL += "N'" & Replace(strTimeschedule, "'", "''") & "',"
                strSQL += "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL += "N'" & Replace(Common.gLoginID, "'", "''") & "',"
                strSQL += "N'" & "127.0.0.1" & "')"
                DatabaseHelper.cmdExcuteNonQuery(strSQL)
            End If

            If strID1 <> "" Then
                strID = strID1
                strSQL = ""
                strSQL = "INSERT INTO Data_AccessRight_Detail"
                strSQL += " (AccessRightID, SystemWorkID, DeviceID, DoorID, ReaderID, TimescheduleID, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                strSQL += " VALUES("
                strSQL += "N'" & Replace(strGlobalAccessGroupID, "'", "''") & "',"
                strSQL += "N'" & "1" & "',"
                strSQL += "N'" & Replace(strDeviceID, "'", "''") & "',"
                strSQL += "N'" & Replace(strDoorID, "'", "''") & "',"
                strSQL += "N'" & Replace(strID, "'", "''") & "',"
                strSQL += "N'" & Replace(strTimeschedule, "'", "''") & "',"
                strSQL += "N'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "',"
                strSQL += "N'" & Replace(Common.gLoginID, "'", "''") & "',"
                strSQL += "N'" & "127.0.0.1" & "')"
                DatabaseHelper.cmdExcuteNonQuery(strSQL)
            End If
        Next
    End Sub

    Private Sub NewAccessGroupData()
        ' Prepares the tab for a new group. It enables the inputs, clears the name, reloads the
        ' door and schedule lists, and empties the chosen-rights list and its grid. It then sets
        ' bAccessGroupNew so that the next SaveAccessGroupData inserts, and blanks both globals so
        ' no earlier group's ID or name carries over.
        AccessRightInputEnableDisable("Enable")

        tbAccessRightName.Text = ""
        setAccessRightDoorList()
        setAccessRightTimeschedule()
        myAccessRightList.Clear()
        ' Unbinding after clearing the list leaves the grid empty until something binds a list to
        ' it again.
        grdAccessRightList.DataSource = Nothing

        bAccessGroupNew = True

        tbAccessRightName.Focus()

        strGlobalAccessGroupID = ""
        strGlobalAccessGroupName = ""
    End Sub

    Private Sub DeleteAccessGroupData()
        ' Deletes the group whose name is in tbAccessRightName. It refuses when any cardholder has
        ' the group's ID in any of its three access-right columns, and otherwise asks for
        ' confirmation. Master and detail rows are both removed, then the tab is reset and its
        ' inputs are disabled.
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader
        Dim CardholderCount As Integer
        Dim objResult As MsgBoxResult

        If ValidCheckAccessGroup() = False Then Exit Sub

        ' The ID comes from the name typed in the box, not from strGlobalAccessGroupID, so the
        ' group deleted is the one named on screen.
        strGlobalAccessGroupID = CommonFunctions.getID("", tbAccessRightName.Text.Trim, "AccessRight")

        CardholderCount = 0
        strSQL = "SELECT Count(*) AS CardholderCount FROM Data_Person_Cardholder"
        strSQL += " WHERE IDAccessRightID1 = N'" + Replace(strGlobalAccessGroupID, "'", "''") + "' OR IDAccessRightID2 = N'" + Replace(strGlobalAccessGroupID, "'", "''") + "' OR IDAccessRightID3 = N'" + Replace(strGlobalAccessGroupID, "'", "''") + "'"
        rsData = DatabaseHelper.cmdExcuteReader(strSQL)
        Try
            Do While rsData.Read
                ' The count is read as text and converted to Integer when assigned. Any exception
                ' during the read is swallowed and leaves the count at 0, so the delete goes on to
                ' the confirmation step.
                CardholderCount = rsData.Item("CardholderCount").ToString
            Loop
        Catch ex As System.Exception

        End Try
        ' The reader is closed on both paths: before the warning and exit, or just after this
        ' check.
        If CardholderCount > 0 Then
            rsData.Close()
            MsgBox(msg0039, vbExclamation + vbOKOnly, "VantagePoint")
            Exit Sub
        End If
        rsData.Close()

        objResult = MsgBox(msg0020, vbQuestion + vbYesNo, "VantagePoint")
        If objResult = vbNo Then
            Exit Sub
        End If

        strGlobalAccessGroupID = CommonFunctions.getID("", tbAccessRightName.Text.Trim, "AccessRight")

        ' The master row and then the detail rows are removed by the same ID, so no detail rows of
        ' the group are left behind.
        strSQL = "DELETE FROM Data_AccessRight_Master"
        strSQL += " WHERE AccessRightID = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)

        strSQL = ""
        strSQL = "DELETE FROM Data_AccessRight_Detail"
        strSQL += " WHERE AccessRightID = N'" & Replace(strGlobalAccessGroupID, "'", "''") & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSQL)


        ' NewAccessGroupData also sets bAccessGroupNew to True and blanks both globals. The list
        ' is then reloaded and the inputs are disabled through AccessRightInputEnableDisable.
        NewAccessGroupData()
        setAccessRightData("")
        AccessRightInputEnableDisable("Disable")
        MsgBox(msg0016, MsgBoxStyle.Information, "VantagePoint")
    End Sub

    Private Function CheckAccessGroupNameDuplicate(ByVal strT As String) As Boolean
        Dim objResult As Object
        ' Only a result equal to Nothing means no row has exactly this name and returns False; any
        ' other result is treated as a duplicate.
        objResult = DatabaseHelper.cmdExcuteScalar("SELECT * FROM Data_AccessRight_Master WHERE AccessRightName = N'" & Replace(strT, "'", "''") & "'")
        If objResult = Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function CheckAccessGroupMaxID() As Long
        Dim objResult As Object
        Dim intCount As Long

        ' MAX over an empty table gives a database NULL, which is mapped to 0 so the first new ID
        ' becomes "001". Otherwise the stored ID text is parsed as a Long, so "012" becomes 12.
        objResult = DatabaseHelper.cmdExcuteScalar("SELECT MAX(AccessRightID) FROM Data_AccessRight_Master")
        If IsDBNull(objResult) = True Then
            intCount = 0
        Else
            intCount = CLng(objResult.ToString)
        End If
        Return intCount
    End Function

    Private Function ValidCheckAccessGroup() As Boolean
        ' Earlier error marks are cleared first, so a name fixed since the last attempt no longer
        ' shows its error.
        ErrorProvider1.ClearErrors()

        Dim Valid As Boolean = False

        With tbAccessRightName
            ' An empty name, or one of spaces only, fails here. Leading and trailing spaces are
            ' trimmed afterwards by the callers.
            If .Text.Trim = "" Then
                ErrorProvider1.SetError(tbAccessRightName, msg0021)
            Else
                Valid = True
            End If
        End With

        Return Valid
    End Function


    Private Sub setAccessRightDoorList()
        ' Loads every door that is enabled, or has no DoorEnable value, into myDoorList and binds
        ' that single list to both the edit-tab and the new-tab door grids. The grids are unbound
        ' before the list is cleared and rebound after it is filled. Column captions and widths
        ' are set after binding, once the three columns exist.
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader

        myDoorList.Clear()
        grdAccessRightDoorList.DataSource = Nothing
        grdAccessRightDoorListNew.DataSource = Nothing

        strSQL = "SELECT * FROM System_Device_Door"
        ' A NULL DoorEnable counts as enabled, so only a stored '0' hides a door from both lists.
        strSQL += " WHERE DoorEnable <> N'0' OR DoorEnable IS NULL"
        rsData = DatabaseHelper.cmdExcuteReader(strSQL)
        Do While rsData.Read
            myDoorList.Add(New AccessRightDoorList(rsData.Item("DoorName").ToString, rsData.Item("DoorLocationArea").ToString, rsData.Item("DoorLocationFloor").ToString))
        Loop
        rsData.Close()

        grdAccessRightDoorList.DataSource = myDoorList
        gvDoorList.RefreshData()

        gvDoorList.Columns(0).Caption = grdColDoor
        gvDoorList.Columns(1).Caption = grdColArea
        gvDoorList.Columns(2).Caption = grdColFloor
        gvDoorList.BestFitColumns()

        grdAccessRightDoorListNew.DataSource = myDoorList
        gvDoorListNew.RefreshData()

        gvDoorListNew.Columns(0).Caption = grdColDoor
        gvDoorListNew.Columns(1).Caption = grdColArea
        gvDoorListNew.Columns(2).Caption = grdColFloor
        gvDoorListNew.BestFitColumns()
    End Sub

    Private Sub setAccessRightTimeschedule()
        ' Builds myTimescheduleList with one fixed first entry, captioned itm1003, followed by
        ' every schedule sorted by name, and binds that one list to both schedule grids. The fixed
        ' entry is added before the query, so it stays at index 0 whatever the sort order.
        Dim strSQL As String = ""
        Dim rsData As OleDbDataReader

        myTimescheduleList.Clear()
        grdAccessRightTimezoneList.DataSource = Nothing
        grdAccessRightTimezoneListNew.DataSource = Nothing

        myTimescheduleList.Add(New AccessRightTimescheduleList(itm1003))

        strSQL = "SELECT * FROM System_Timeschedule_Master"
        strSQL += " ORDER BY TimescheduleName"
        rsData = DatabaseHelper.cmdExcuteReader(strSQL)
        Do While rsData.Read
            myTimescheduleList.Add(New AccessRightTimescheduleList(rsData.Item("TimescheduleName").ToString))
        Loop
        rsData.Close()

        grdAccessRightTimezoneList.DataSource = myTimescheduleList
        gvTimeList.RefreshData()

        gvTimeList.Columns(0).Caption = grdColTimeschedule
        gvTimeList.BestFitColumns()

        ' The new-tab grid shares the same list object as the edit-tab grid, so both show the same
        ' entries after every reload.
        grdAccessRightTimezoneListNew.DataSource = myTimescheduleList
        gvTimeListNew.RefreshData()

        gvTimeListNew.Columns(0).Caption = grdColTimeschedule
        gvTimeListNew.BestFitColumns()
    End Sub

End Class
