Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports CyteTecon

Partial Public Class SyriTec
    Inherits DevExpress.XtraEditors.XtraForm

    Dim m_bUserAccountNew As Boolean
    Dim m_UserID As String

    Dim msg0001 As String
    Dim msg0002 As String
    Dim msg0003 As String
    Dim msg0004 As String
    Dim msg0005 As String
    Dim msg0006 As String
    Dim msg0007 As String
    Dim msg0008 As String
    Dim msg0009 As String
    Dim msg0010 As String
    Dim msg0011 As String
    Dim msg0012 As String

    Dim msgUserPermissionDeny As String
    Dim msgAdminPermissionDeny As String
    Dim msg0801 As String
    Dim msg0901 As String

    Dim itm1001 As String


    Private Sub SyriTec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Management Tools :: VantagePoint"

        Try
            ' Item throws when fewer than two command-line arguments are given, which sends
            ' control to the Catch below and so to the interactive login dialog instead of the
            ' automatic one.
            Dim UserID As String = My.Application.CommandLineArgs.Item(0)
            Dim Password As String = My.Application.CommandLineArgs.Item(1)

            Dim bLogin As Boolean
            Dim ObjLogin As New CyteTecon.Login
            ' The login form is created and shown, then hidden at once, so AutoLogin runs on a
            ' live form without a login window staying on screen.
            ObjLogin.Show()
            ObjLogin.Visible = False

            bLogin = ObjLogin.AutoLogin(UserID, Password)
            ' A failed automatic login ends the whole process with End. A wrong password here does
            ' not throw, so the interactive dialog is not offered as a second chance.
            If bLogin = False Then
                LoadLanguageXml(Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        Catch

            ' The dialog's return value is ignored. The two permission checks below alone decide
            ' whether the form stays open.
            Dim ObjLogin As New CyteTecon.Login
            ObjLogin.ShowDialog(Me)
        End Try

        'Load Language
        LoadLanguageXml(Common.gLanguage)

        ' The connection is opened before the permission checks, and each failure path closes it
        ' again before End stops the process.
        DatabaseHelper.ConnectDatabase()

        ' Both checks must pass, in this order. A missing access right shows
        ' msgUserPermissionDeny, and a user who has the right but is not an administrator shows
        ' msgAdminPermissionDeny.
        If CommonFunctions.CheckUserAccountPermissioin(Common.gLoginID, AccessRightCode.frmManagement) = False Then
            DatabaseHelper.DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        If CommonFunctions.CheckUserAdministrator(Common.gLoginID) = False Then
            DatabaseHelper.DisconnectDatabase()
            MsgBox(msgAdminPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        ' The inputs start disabled. btUserNew_Click enables them through EnableUserAccount.
        LoadAllItemList()
        DisableAllInputs()

        ' The "Login" entry is written only after every check has passed, with the title label's
        ' text as its second value.
        LogManagement.SaveConnectionLog(Common.gLoginID, lbManagementToolTitle.Text, "Login", "")

    End Sub

    Private Sub SyriTec_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    ''' <summary>
    ''' The user list and the event options are filled on Shown, which comes after Load has finished
    ''' its checks.
    ''' </summary>
    Private Sub SyriTec_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ShowUserAccountList()
        ShowEventOption()

    End Sub

    ''' <summary>
    ''' Logout asks msg0002 first. On Yes it shows the login dialog modally and repeats both checks
    ''' from SyriTec_Load for Common.gLoginID, ending the process if either fails. The connection
    ''' opened at load is used as it is, and the lists on this form are not reloaded here.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkLogout.Click

        Dim result As MsgBoxResult

        result = MsgBox(msg0002, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")

        If result = MsgBoxResult.Yes Then

            Dim ObjLogin As New CyteTecon.Login
            ObjLogin.ShowDialog(Me)

            If CommonFunctions.CheckUserAccountPermissioin(Common.gLoginID, AccessRightCode.frmManagement) = False Then
                DatabaseHelper.DisconnectDatabase()
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If

            If CommonFunctions.CheckUserAdministrator(Common.gLoginID) = False Then
                DatabaseHelper.DisconnectDatabase()
                MsgBox(msgAdminPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        End If

    End Sub

    ''' <summary>
    ''' The form closes only on Yes to msg0001. No leaves everything as it is.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lkExit.Click

        Dim result As MsgBoxResult

        result = MsgBox(msg0001, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")

        If result = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The inputs are cleared and enabled, and m_bUserAccountNew is set last, so the next save
    ''' inserts a new row instead of updating one.
    ''' </summary>
    Private Sub btUserNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUserNew.Click

        Cursor.Current = Cursors.WaitCursor

        NewUserAccountData()

        EnableUserAccount()

        m_bUserAccountNew = True

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btUserSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUserSave.Click

        Cursor.Current = Cursors.WaitCursor

        SaveUserAccountData()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' An ID whose text is exactly "admin" is refused with msg0012 before anything else runs.
    ''' </summary>
    Private Sub btUserDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUserDelete.Click

        If teUserID.Text = "admin" Then
            MsgBox(msg0012, MsgBoxStyle.Exclamation, "VantagePoint")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        DeleteUserAccountData()

        ' These run whether or not DeleteUserAccountData went ahead, so a delete cancelled by
        ' validation or by No also clears and disables the inputs.
        NewUserAccountData()

        DisableUserAccount()

        m_bUserAccountNew = False

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Every data row of the event option grid is written back to App_EventOption, one UPDATE per
    ''' row keyed by EventType and EventStatus. The filter is turned off first so that DataRowCount
    ''' and row handles 0 to n-1 cover all rows, not only those passing the filter.
    ''' </summary>
    Private Sub btEventNotiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEventNotiSave.Click

        Try

            gvEventNotiOption.ActiveFilterEnabled = False

            Dim strSqlMapping As String
            Dim strEventType As Object
            Dim strEventStatus As Object
            Dim strEventMonitoring As String
            Dim strEventSave As String
            Dim strNotificationDisplay As String
            Dim strAlarmSound As String
            Dim strSoundType As Object

            Dim n As Integer


            With gvEventNotiOption

                For n = 0 To .DataRowCount - 1

                    strEventType = ""
                    strSoundType = ""
                    gvEventNotiOption.ExpandMasterRow(n, 0)

                    strEventType = gvEventNotiOption.GetRowCellValue(n, "EventType")
                    strEventStatus = gvEventNotiOption.GetRowCellValue(n, "EventStatus")

                    ' Each check box becomes "1" or "0", which goes unquoted into the SQL. A
                    ' ticked box gives "1".
                    strEventMonitoring = IIf(gvEventNotiOption.GetRowCellValue(n, "EventMonitoring") = True, "1", "0")
                    strEventSave = IIf(gvEventNotiOption.GetRowCellValue(n, "EventSave") = True, "1", "0")
                    strNotificationDisplay = IIf(gvEventNotiOption.GetRowCellValue(n, "NotificationDisplay") = True, "1", "0")
                    strAlarmSound = IIf(gvEventNotiOption.GetRowCellValue(n, "AlarmSound") = True, "1", "0")
                    strSoundType = gvEventNotiOption.GetRowCellValue(n, "SoundType")

                    ' The SoundType cell text is stored as a one-letter code. Text equal to
                    ' itm1001 becomes "N", and any other text becomes "A".
                    Select Case strSoundType
                        Case itm1001
                            strSoundType = "N"
                        Case Else
                            strSoundType = "A"
                    End Select

                    strSqlMapping = "UPDATE App_EventOption"
                    strSqlMapping += " SET EvtMonitoring = " & strEventMonitoring & ","
                    strSqlMapping += " EvtSave = " & strEventSave & ","
                    strSqlMapping += " EvtNoti = " & strNotificationDisplay & ","
                    strSqlMapping += " EvtSound= " & strAlarmSound & ","
                    strSqlMapping += " EvtSoundType = N'" & SqlText(strSoundType) & "'"
                    ' Text values pass through SqlText, which doubles single quotes, so a'b is
                    ' written as N'a''b'.
                    strSqlMapping += " WHERE EvtType = N'" & SqlText(strEventType) & "' AND EvtStatus = N'" & SqlText(strEventStatus) & "'"

                    DatabaseHelper.cmdExcuteNonQuery(strSqlMapping)

                Next
            End With

            gvEventNotiOption.ActiveFilterEnabled = True
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Only data rows (handle 0 or above) are styled. Each of the four flag columns gets DarkOrange
    ''' when its display text is "Checked", and otherwise the back colour of the EventType column.
    ''' </summary>
    Private Sub gvEventNotiOption_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvEventNotiOption.RowStyle

        Dim strValue As String
        Dim colorRow As Color

        Try
            Dim grid As GridView = CType(sender, GridView)

            If e.RowHandle >= 0 Then

                ' Matching is on display text, so a ticked box must display exactly "Checked" for
                ' the orange colour to apply.
                strValue = grid.GetRowCellDisplayText(e.RowHandle, grid.Columns("EventMonitoring"))
                Select Case strValue
                    Case "Checked"
                        colorRow = Color.DarkOrange
                    Case Else
                        colorRow = grid.Columns("EventType").AppearanceCell.BackColor
                End Select
                grid.Columns("EventMonitoring").AppearanceCell.BackColor = colorRow

                strValue = grid.GetRowCellDisplayText(e.RowHandle, grid.Columns("EventSave"))
                Select Case strValue
                    Case "Checked"
                        colorRow = Color.DarkOrange
                    Case Else
                        colorRow = grid.Columns("EventType").AppearanceCell.BackColor
                End Select
                grid.Columns("EventSave").AppearanceCell.BackColor = colorRow

                strValue = grid.GetRowCellDisplayText(e.RowHandle, grid.Columns("NotificationDisplay"))
                Select Case strValue
                    Case "Checked"
                        colorRow = Color.DarkOrange
                    Case Else
                        colorRow = grid.Columns("EventType").AppearanceCell.BackColor
                End Select
                grid.Columns("NotificationDisplay").AppearanceCell.BackColor = colorRow

                strValue = grid.GetRowCellDisplayText(e.RowHandle, grid.Columns("AlarmSound"))
                Select Case strValue
                    Case "Checked"
                        colorRow = Color.DarkOrange
                    Case Else
                        colorRow = grid.Columns("EventType").AppearanceCell.BackColor
                End Select
                grid.Columns("AlarmSound").AppearanceCell.BackColor = colorRow

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each click on the grid calls ShowUserAccount. The call is not tied to a change of the
    ''' focused row.
    ''' </summary>
    Private Sub grdUserList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles grdUserList.Click


        ShowUserAccount()


    End Sub

    ''' <summary>
    ''' The caption turns red while the box is empty and goes back to the default colour
    ''' (Color.Empty) once text is entered. A single space counts as filled here, and this is only a
    ''' visual cue: saving is decided by ValidCheckUserAccount.
    ''' </summary>
    Private Sub teUserName_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teUserName.EditValueChanged

        If teUserName.Text.Length > 0 Then
            lblUserName.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lblUserName.AppearanceItemCaption.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same red-caption rule as for the user name, applied to the ID box.
    ''' </summary>
    Private Sub teUserID_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teUserID.EditValueChanged

        If teUserID.Text.Length > 0 Then
            lblUserID.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lblUserID.AppearanceItemCaption.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same red-caption rule, applied to the password box.
    ''' </summary>
    Private Sub teUserPassword_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teUserPassword.EditValueChanged

        If teUserPassword.Text.Length > 0 Then
            lblUserPassword.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lblUserPassword.AppearanceItemCaption.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same red-caption rule, applied to the confirmation box.
    ''' </summary>
    Private Sub teUserPasswordConfirm_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teUserPasswordConfirm.EditValueChanged

        If teUserPasswordConfirm.Text.Length > 0 Then
            lblUserPasswordConfirm.AppearanceItemCaption.ForeColor = Color.Empty
        Else
            lblUserPasswordConfirm.AppearanceItemCaption.ForeColor = Color.Red
        End If

    End Sub


    ''' <summary>
    ''' Saves in a fixed order. First it validates, then checks the ID for duplicates, then inserts
    ''' or updates the master row. Each of the four detail tables is then rewritten from the checked
    ''' lists. It finally refreshes the list and reports msg0004. A validation or duplicate failure
    ''' returns before any SQL runs.
    ''' </summary>
    Private Sub SaveUserAccountData()

        Dim strSql As String = ""
        Dim arrPara(0) As String

        If ValidCheckUserAccount() = False Then
            Exit Sub
        End If

        Dim strUserType As String
        Dim strUserName As String
        Dim strUserID As String
        Dim strUserPassword As String
        Dim strUserMemo As String

        ' SelectedIndex is an Integer turned into text, so the first type gives "0" and the second
        ' "1". That same text is written to both UserAdmin and UserType.
        strUserType = cbeUserType.SelectedIndex
        ' Values are trimmed here, after ValidCheckUserAccount has checked the untrimmed text.
        strUserName = Trim(teUserName.Text)
        strUserID = Trim(teUserID.Text)
        strUserPassword = Trim(teUserPassword.Text)
        strUserMemo = Trim(teUserRemark.Text)

        ' A new account is always checked for a duplicate ID. An edited one is checked only when
        ' its ID differs from m_UserID, so saving u1 unchanged does not find itself, while
        ' renaming it to u2 queries for u2.
        If m_bUserAccountNew = True Then
            If CheckUserIDDuplicate(strUserID) = True Then
                MsgBox(msg0003, MsgBoxStyle.Exclamation, "VantagePoint")
                Exit Sub
            End If
        Else
            If Not m_UserID = strUserID Then
                If CheckUserIDDuplicate(strUserID) = True Then
                    MsgBox(msg0003, MsgBoxStyle.Exclamation, "VantagePoint")
                    Exit Sub
                End If
            End If
        End If

        ' m_bUserAccountNew picks INSERT or UPDATE. The UPDATE matches on m_UserID, the ID before
        ' editing, so a changed ID renames the existing row. The timestamp uses the local clock in
        ' 24-hour form, so 2:05:09 pm is written 14:05:09.
        If m_bUserAccountNew = True Then
            strSql = "INSERT INTO Security_User_Master"
            strSql += " (UserID, UserName, UserPassword, UserAdmin ,UserType, UserMemo, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
            strSql += " VALUES("
            strSql += "N'" & SqlText(strUserID) & "',"
            strSql += "N'" & SqlText(strUserName) & "',"
            strSql += "N'" & SqlText(strUserPassword) & "',"
            strSql += "N'" & strUserType & "',"
            strSql += "N'" & strUserType & "',"
            strSql += "N'" & SqlText(strUserMemo) & "',"
            strSql += "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSql += "N'" & SqlText(Common.gLoginID) & "',"
            strSql += "N'127.0.0.1')"

        Else
            strSql = "UPDATE Security_User_Master"
            strSql += " SET UserID = N'" & SqlText(strUserID) & "',"
            strSql += " UserName = N'" & SqlText(strUserName) & "',"
            strSql += " UserPassword = N'" & SqlText(strUserPassword) & "',"
            strSql += " UserAdmin = N'" & strUserType & "',"
            strSql += " UserType = N'" & strUserType & "',"
            strSql += " UserMemo = N'" & SqlText(strUserMemo) & "',"
            strSql += " LastUpdateDateTime = N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
            strSql += " LastUpdateLoginID = N'" & SqlText(Common.gLoginID) & "',"
            strSql += " LastUpdateIP = N'192.0.0.1'"

            strSql += " WHERE UserID = N'" & SqlText(m_UserID) & "'"
        End If

        DatabaseHelper.cmdExcuteNonQuery(strSql)

        ' Each detail table is rewritten the same way, keyed by the saved ID. All its rows for
        ' that ID are deleted, then one row is inserted per checked item, so unchecked items
        ' disappear.
        strSql = "DELETE FROM Security_User_Detail"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        Dim i As Integer
        Dim j As Integer
        Dim m As Integer

        If Not clbUserApplication.CheckedItemsCount = 0 Then
            If IIf(Not clbUserApplication.CheckedItemsCount = 0, True, False) = True Then
                ' The item's position i, not its text, goes into both UserApplication and
                ' UserApplicationName. With items 0 and 2 ticked, the rows hold "0" and "2". At
                ' least one item is ticked here, since ValidCheckUserAccount requires it.
                For i = 0 To clbUserApplication.ItemCount - 1
                    If clbUserApplication.Items.Item(i).CheckState = CheckState.Checked Then

                        strSql = "INSERT INTO Security_User_Detail"
                        strSql += " (UserID, UserApplication, UserApplicationName, LastUpdateDateTime, LastUpdateLoginID, LastUpdateIP)"
                        strSql += " VALUES("
                        strSql += "N'" & SqlText(strUserID) & "',"
                        strSql += "N'" & i & "',"
                        strSql += "N'" & i & "',"
                        strSql += "N'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "',"
                        strSql += "N'" & SqlText(Common.gLoginID) & "',"
                        strSql += "N'127.0.0.1')"

                        DatabaseHelper.cmdExcuteNonQuery(strSql)
                    End If
                Next
            End If
        End If

        strSql = "DELETE FROM Security_User_Auth_AreaFloor"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        ' Item 0 acts as an "all" entry. When it is ticked, a single "ALL" row is written and the
        ' other items are ignored. Otherwise each ticked item from index 1 on is written by its
        ' text. Example: with items ALL, A and B and only A and B ticked, two rows A and B are
        ' written. With nothing ticked, no rows are written.
        If Not clbUserArea.CheckedItemsCount = 0 Then
            If clbUserArea.Items.Item(0).CheckState = CheckState.Checked Then
                strSql = "INSERT INTO Security_User_Auth_AreaFloor"
                strSql += " (UserID, Auth_AreaFloor)"
                strSql += " VALUES("
                strSql += "N'" & SqlText(strUserID) & "',"
                strSql += "N'" & "ALL" & "')"
                DatabaseHelper.cmdExcuteNonQuery(strSql)
            Else
                For i = 1 To clbUserArea.ItemCount - 1
                    If clbUserArea.Items.Item(i).CheckState = CheckState.Checked Then
                        strSql = "INSERT INTO Security_User_Auth_AreaFloor"
                        strSql += " (UserID, Auth_AreaFloor)"
                        strSql += " VALUES("
                        strSql += "N'" & SqlText(strUserID) & "',"
                        strSql += "N'" & SqlText(clbUserArea.Items.Item(i).ToString) & "')"
                        DatabaseHelper.cmdExcuteNonQuery(strSql)
                    End If
                Next
            End If
        End If

        ' Same "ALL"-or-each-item rule as the area list, for companies.
        strSql = "DELETE FROM Security_User_Auth_Company"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        If Not clbUserCompany.CheckedItemsCount = 0 Then
            If clbUserCompany.Items.Item(0).CheckState = CheckState.Checked Then
                strSql = "INSERT INTO Security_User_Auth_Company"
                strSql += " (UserID, Auth_Company)"
                strSql += " VALUES("
                strSql += "N'" & SqlText(strUserID) & "',"
                strSql += "N'" & "ALL" & "')"
                DatabaseHelper.cmdExcuteNonQuery(strSql)
            Else
                For j = 1 To clbUserCompany.ItemCount - 1
                    If clbUserCompany.Items.Item(j).CheckState = CheckState.Checked Then
                        strSql = "INSERT INTO Security_User_Auth_Company"
                        strSql += " (UserID, Auth_Company)"
                        strSql += " VALUES("
                        strSql += "N'" & SqlText(strUserID) & "',"
                        strSql += "N'" & SqlText(clbUserCompany.Items.Item(j).ToString) & "')"
                        DatabaseHelper.cmdExcuteNonQuery(strSql)
                    End If
                Next
            End If
        End If

        ' Same "ALL"-or-each-item rule, for access rights.
        strSql = "DELETE FROM Security_User_Auth_AccessRight"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        If Not clbUserAccessRight.CheckedItemsCount = 0 Then
            If clbUserAccessRight.Items.Item(0).CheckState = CheckState.Checked Then
                strSql = "INSERT INTO Security_User_Auth_AccessRight"
                strSql += " (UserID, Auth_AccessRight)"
                strSql += " VALUES("
                strSql += "N'" & SqlText(strUserID) & "',"
                strSql += "N'" & "ALL" & "')"
                DatabaseHelper.cmdExcuteNonQuery(strSql)
            Else
                For m = 1 To clbUserAccessRight.ItemCount - 1
                    If clbUserAccessRight.Items.Item(m).CheckState = CheckState.Checked Then
                        strSql = "INSERT INTO Security_User_Auth_AccessRight"
                        strSql += " (UserID, Auth_AccessRight)"
                        strSql += " VALUES("
                        strSql += "N'" & SqlText(strUserID) & "',"
                        strSql += "N'" & SqlText(clbUserAccessRight.Items.Item(m).ToString) & "')"
                        DatabaseHelper.cmdExcuteNonQuery(strSql)
                    End If
                Next
            End If
        End If

        ' After a save, m_UserID holds the saved ID, the ID box is locked and the new flag is
        ' cleared. A further save therefore updates this same row.
        m_UserID = strUserID

        ShowUserAccountList()

        teUserID.Enabled = False
        m_bUserAccountNew = False

        MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")

    End Sub

    ''' <summary>
    ''' Deleting needs the same validation as saving, so a form with an empty password or
    ''' confirmation cannot delete. The user must then answer msg0005, after which the master row
    ''' and the four detail tables are deleted for the trimmed ID. No check is made that the row
    ''' existed.
    ''' </summary>
    Private Sub DeleteUserAccountData()

        Dim strSql As String

        If ValidCheckUserAccount() = False Then
            Exit Sub
        End If

        Dim result As MsgBoxResult
        result = MsgBox(msg0005, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")

        ' The box offers only Yes and No, so anything but No goes on to delete.
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim strUserID As String

        strUserID = Trim(teUserID.Text)

        strSql = ""

        strSql = "DELETE FROM Security_User_Master"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        strSql = "DELETE FROM Security_User_Detail"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        strSql = "DELETE FROM Security_User_Auth_AreaFloor"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        strSql = "DELETE FROM Security_User_Auth_Company"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        strSql = "DELETE FROM Security_User_Auth_AccessRight"
        strSql += " WHERE UserID = N'" & SqlText(strUserID) & "'"
        DatabaseHelper.cmdExcuteNonQuery(strSql)

        ' After deleting, the inputs are disabled and cleared and the list is reloaded before
        ' msg0006 is shown.
        DisableAllInputs()

        NewUserAccountData()

        ShowUserAccountList()

        MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. That control is focused and given
    ''' the message as its error marker. Earlier markers are cleared first, so at most one shows at
    ''' a time. Empty means exactly "", so spaces pass, and the two passwords must match exactly,
    ''' including spaces and case.
    ''' </summary>
    Private Function ValidCheckUserAccount() As Boolean

        ErrorProvider.Clear()

        If teUserName.Text = "" Then
            ValidCheckUserAccount = False
            teUserName.Focus()
            ErrorProvider.SetError(teUserName, msg0007)
            Exit Function
        End If

        If teUserID.Text = "" Then
            ValidCheckUserAccount = False
            teUserID.Focus()
            ErrorProvider.SetError(teUserID, msg0008)
            Exit Function
        End If

        If teUserPassword.Text = "" Then
            ValidCheckUserAccount = False
            teUserPassword.Focus()
            ErrorProvider.SetError(teUserPassword, msg0009)
            Exit Function
        End If

        If teUserPasswordConfirm.Text = "" Then
            ValidCheckUserAccount = False
            teUserPasswordConfirm.Focus()
            ErrorProvider.SetError(teUserPasswordConfirm, msg0009)
            Exit Function
        End If

        If Not teUserPassword.Text = teUserPasswordConfirm.Text Then
            ValidCheckUserAccount = False
            teUserPasswordConfirm.Focus()
            ErrorProvider.SetError(teUserPasswordConfirm, msg0010)
            Exit Function
        End If

        ' At least one application must be ticked. Area, company and access-right lists may be
        ' left empty.
        If clbUserApplication.CheckedItemsCount = 0 Then
            ValidCheckUserAccount = False
            clbUserApplication.Focus()
            ErrorProvider.SetError(clbUserApplication, msg0011)
            Exit Function
        End If

        ValidCheckUserAccount = True

    End Function

    ''' <summary>
    ''' Runs SELECT * for this ID through cmdExcuteScalar. Any result other than Nothing counts as a
    ''' duplicate.
    ''' </summary>
    Private Function CheckUserIDDuplicate(ByVal strUserID As String) As Boolean
        Dim Obj As Object
        Dim sqlComm As String

        sqlComm = "SELECT * FROM Security_User_Master WHERE UserID = N'" & SqlText(strUserID) & "'"
        Obj = DatabaseHelper.cmdExcuteScalar(sqlComm)

        If Obj = Nothing Then
            CheckUserIDDuplicate = False
        Else
            CheckUserIDDuplicate = True
        End If
    End Function

    ''' <summary>
    ''' Nothing and DBNull become empty text. Any other value is converted with CStr and each single
    ''' quote is doubled so the text fits inside N'...' quotes; for example, it's becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return Replace(CStr(value), "'", "''")
    End Function

End Class
