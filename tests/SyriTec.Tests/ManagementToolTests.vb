' The management tools' jobs, through the form as SyriTec.exe creates it, on a database made from Database/Schema.sql.
<Collection("SyriTec")>
Public Class ManagementToolTests
    Implements IDisposable

    ''' <summary>
    ''' Collects the text of each message box the form shows, in order; tests compare it, count it,
    ''' clear it between steps, and set Answered to act when a given text appears.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Set by each test from ManagementTool.Start; it stays Nothing if a test fails before
    ''' starting, which Dispose checks for.
    ''' </summary>
    Private form As Global.SyriTec.SyriTec

    ''' <summary>
    ''' Each test gets a fresh database with these statements run on it. The door's area and floor
    ''' become the "Lobby || 1" entry at index 1 of the area list, and the company is Acme. The
    ''' UPDATE turns on notification for event type 3, status 02, which the event-option test reads
    ''' back as checked.
    ''' </summary>
    Public Sub New()
        ManagementTool.NewDatabase(
            "INSERT INTO System_Device_Door (DoorName, DoorLocationArea, DoorLocationFloor, DoorEnable) VALUES (N'Front', N'Lobby', N'1', N'1')",
            "INSERT INTO Data_Company (CompanyID, CompanyName) VALUES (N'1', N'Acme')",
            "INSERT INTO Data_AccessRight_Master (AccessRightID, AccessRightName) VALUES (N'1', N'Staff')",
            "UPDATE App_EventOption SET EvtNoti = N'1' WHERE EvtType = N'3' AND EvtStatus = N'02'")
    End Sub

    ''' <summary>
    ''' Runs after every test. It closes the form only if one was opened and is not yet disposed,
    ''' since the exit test may already have disposed it. It then releases the message boxes and the
    ''' shared connection so the next test starts clean.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing AndAlso Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
        messages.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ' Fills in a new user: name, ID and password, the programs given, and the area and company picked alone.
    Private Sub EnterNewUser(ByVal id As String, ByVal password As String, ParamArray ByVal programs() As Integer)
        ' New is clicked before the fields are set, so the values filled in below are the ones a
        ' save sees.
        Click(form.btUserNew)
        form.teUserName.Text = "Operator " & id
        form.teUserID.Text = id
        form.teUserPassword.Text = password
        ' The confirmation equals the password so the match check passes; a test overwrites it
        ' afterwards to provoke the mismatch error.
        form.teUserPasswordConfirm.Text = password
        ' Unchecked first so only the given indices end up checked: (0, 6) leaves items 0 and 6,
        ' which a save stores as applications "0" and "6".
        form.clbUserApplication.UnCheckAll()
        For Each i As Integer In programs
            form.clbUserApplication.Items(i).CheckState = CheckState.Checked
        Next
        form.clbUserArea.UnCheckAll()
        ' Index 1 is "Lobby || 1", the door's area and floor from the constructor; every other
        ' area stays unchecked.
        form.clbUserArea.Items(1).CheckState = CheckState.Checked
        form.clbUserCompany.UnCheckAll()
        ' Index 1 is Acme, the company the constructor inserts.
        form.clbUserCompany.Items(1).CheckState = CheckState.Checked
    End Sub

    <Fact>
    Public Sub StartsLoggedInWithItsArgumentsAndListsTheUsers()
        ' Given an ID and password, Start logs in without the dialog, and the login is recorded as
        ' a single Login row.
        form = ManagementTool.Start("admin", "admin")

        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal({"admin|Login"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log"))
        Assert.Equal(1, form.gvUserList.DataRowCount)
        ' The user list is a master-detail grid; GetDetailView(0, 0) is the first detail of row 0,
        ' admin's programs, one row per stored application.
        Dim programs As DevExpress.XtraGrid.Views.Grid.GridView = form.gvUserList.GetDetailView(0, 0)
        Assert.Equal(11, programs.RowCount)
        ' Single fails if no row or more than one row has application "6", so a duplicated program
        ' would fail here too.
        Dim row As Integer = Enumerable.Range(0, 11).Single(Function(r) programs.GetRowCellValue(r, "UserApplication") = "6")
        Assert.Equal("Management Tools", programs.GetRowCellValue(row, "UserApplicationName"))

        ' Opening the user shows its account and scope; its ID can't change.
        form.gvUserList.FocusedRowHandle = 0
        ' Clicking the grid opens the focused row in the editor, so the focused handle is set
        ' first.
        Click(form.grdUserList)
        Assert.Equal("Administrator", form.teUserName.Text)
        ' The confirmation box is filled with the stored password, which lets an opened user be
        ' saved again without retyping it.
        Assert.Equal("admin", form.teUserPasswordConfirm.Text)
        Assert.False(form.teUserID.Enabled)
        Assert.Equal(11, form.clbUserApplication.CheckedItemsCount)
        Assert.Equal(CheckState.Checked, form.clbUserArea.Items(0).CheckState)
        Assert.Equal({"Lobby || 1"}, {form.clbUserArea.Items(1).ToString()})
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub StartsWithTheLoginDialogWithoutArguments()
        ' Armed before Start so that the login dialog Start opens without arguments is answered
        ' with these credentials.
        LogInWhenAsked("admin", "admin")
        form = ManagementTool.Start()

        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal(1, form.gvUserList.DataRowCount)
    End Sub

    ' The two gates the start passes a user through: the management tools' program, then the administrator type.
    <Fact>
    Public Sub LetsInOnlyAdministratorsGivenTheManagementTools()
        form = ManagementTool.Start("admin", "admin")
        ' user6 gets only program 6 and type index 0; admin5 gets only program 5 and keeps the
        ' preselected type, which the asserts show is administrator.
        EnterNewUser("user6", "pw", 6)
        ' Index 0 saves a non-administrator; the new-user test reads UserAdmin 0 after choosing
        ' it.
        form.cbeUserType.SelectedIndex = 0
        Click(form.btUserSave)
        EnterNewUser("admin5", "pw", 5)
        Click(form.btUserSave)

        ' Each new user passes exactly one gate: user6 the program, admin5 the administrator type.
        ' Neither can pass Start's combined check.
        Assert.True(CommonFunctions.CheckUserAccountPermissioin("user6", AccessRightCode.frmManagement))
        Assert.False(CommonFunctions.CheckUserAdministrator("user6"))
        Assert.False(CommonFunctions.CheckUserAccountPermissioin("admin5", AccessRightCode.frmManagement))
        Assert.True(CommonFunctions.CheckUserAdministrator("admin5"))
        Assert.True(CommonFunctions.CheckUserAdministrator("admin"))
    End Sub

    ' A user who logs in anew after Logout passes the same gates: one given the management tools but not an
    ' administrator is refused, and the refusal ends the program (End) once its message is answered: the message
    ' box is left here by ending the click instead, where End would run.
    <Fact>
    Public Sub RefusesANonAdministratorWhoLogsInAfterLogout()
        form = ManagementTool.Start("admin", "admin")
        EnterNewUser("user6", "pw", 6)
        form.cbeUserType.SelectedIndex = 0
        Click(form.btUserSave)
        ' Clears the save confirmation so the final assert sees only the logout messages.
        messages.Clear()

        ' Armed before the click: Logout shows the login dialog, which these credentials answer.
        LogInWhenAsked("user6", "pw")
        ' A ThreadAbortException is rethrown at the end of every catch block unless
        ' Thread.ResetAbort is called, which is why the catch below resets it to let the test go
        ' on.
        messages.Answered = Sub(text) If text = "Only an administrator can use this program." Then Threading.Thread.CurrentThread.Abort()
        Try
            Click(form.lkLogout)
        Catch ex As Threading.ThreadAbortException
            Threading.Thread.ResetAbort()
        End Try

        ' The new login took effect before the refusal, and the refusal closed the database
        ' connection.
        Assert.Equal("user6", Common.gLoginID)
        Assert.Equal({"Do you want to log out?", "Only an administrator can use this program."}, messages.ToArray())
        Assert.Equal(ConnectionState.Closed, DatabaseHelper.gDatabaseConnection.State)
    End Sub

    <Fact>
    Public Sub SavesANewUserWhoCanThenLogIn()
        form = ManagementTool.Start("admin", "admin")

        ' Programs 0 and 6 with the preselected type; the saved row shows UserAdmin 1 and UserType
        ' 1.
        EnterNewUser("op1", "pw1", 0, 6)
        Click(form.btUserSave)

        Assert.Equal({"The user account has been saved."}, messages.ToArray())
        Assert.Equal({"op1|Operator op1|pw1|1|1"}, Rows("SELECT UserID, UserName, UserPassword, UserAdmin, UserType FROM Security_User_Master WHERE UserID = 'op1'"))
        Assert.Equal({"0", "6"}, Rows("SELECT UserApplication FROM Security_User_Detail WHERE UserID = 'op1' ORDER BY UserApplication"))
        Assert.Equal({"Lobby || 1"}, Rows("SELECT Auth_AreaFloor FROM Security_User_Auth_AreaFloor WHERE UserID = 'op1'"))
        Assert.Equal({"Acme"}, Rows("SELECT Auth_Company FROM Security_User_Auth_Company WHERE UserID = 'op1'"))
        ' EnterNewUser picks no access right, yet the save still writes one row, ALL.
        Assert.Equal({"ALL"}, Rows("SELECT Auth_AccessRight FROM Security_User_Auth_AccessRight WHERE UserID = 'op1'"))
        Assert.Equal(2, form.gvUserList.DataRowCount)
        ' After the save the editor holds the saved user with its ID locked, so the next save
        ' updates op1 instead of inserting a row.
        Assert.False(form.teUserID.Enabled)

        ' Edited and saved again, the same user is updated.
        form.teUserName.Text = "Night operator"
        ' Switching to type 0 turns UserAdmin to 0, while the programs stay 0 and 6.
        form.cbeUserType.SelectedIndex = 0
        Click(form.btUserSave)
        Assert.Equal({"op1|Night operator|0"}, Rows("SELECT UserID, UserName, UserAdmin FROM Security_User_Master WHERE UserID = 'op1'"))
        Assert.Equal({"0", "6"}, Rows("SELECT UserApplication FROM Security_User_Detail WHERE UserID = 'op1' ORDER BY UserApplication"))

        ' The user logs in, with the programs and the scope given.
        Dim frmLogin As New Login
        ' AutoLogin signs in without showing the dialog; the area list checked below is the scope
        ' it loaded for op1.
        Assert.True(frmLogin.AutoLogin("op1", "pw1"))
        Assert.True(CommonFunctions.CheckUserAccountPermissioin("op1", "6"))
        Assert.False(CommonFunctions.CheckUserAccountPermissioin("op1", "5"))
        Assert.Equal({"Lobby || 1"}, UserAdministrativeAuthority.gUserAuthAreaList.ToArray())
    End Sub

    <Fact>
    Public Sub RefusesToSaveAnIncompleteOrDuplicateUser()
        form = ManagementTool.Start("admin", "admin")

        EnterNewUser("op2", "pw2", 6)
        ' Each failure is provoked alone while the other fields stay valid, so only the named
        ' control carries the error.
        form.teUserName.Text = ""
        Click(form.btUserSave)
        Assert.Equal("Enter the user name.", form.ErrorProvider.GetError(form.teUserName))

        form.teUserName.Text = "Operator"
        form.teUserPasswordConfirm.Text = "other"
        Click(form.btUserSave)
        Assert.Equal("The passwords do not match.", form.ErrorProvider.GetError(form.teUserPasswordConfirm))

        form.teUserPasswordConfirm.Text = "pw2"
        form.clbUserApplication.UnCheckAll()
        Click(form.btUserSave)
        Assert.Equal("Select at least one program.", form.ErrorProvider.GetError(form.clbUserApplication))
        ' None of the three refused saves wrote a row for op2.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Security_User_Master WHERE UserID = 'op2'"))

        ' admin already exists: the duplicate is reported by a message rather than the error
        ' provider, and admin's row and its 11 programs stay as they were.
        EnterNewUser("admin", "pw2", 6)
        Click(form.btUserSave)
        Assert.Equal({"This user ID is already in use."}, messages.ToArray())
        Assert.Equal({"admin|Administrator"}, Rows("SELECT UserID, UserName FROM Security_User_Master"))
        Assert.Equal("11", Scalar("SELECT COUNT(*) FROM Security_User_Detail WHERE UserID = 'admin'"))

        ' The ID corrected, the save adds the new user and changes no other.
        form.teUserID.Text = "op2"
        Click(form.btUserSave)
        Assert.Equal({"admin|Administrator|admin", "op2|Operator admin|pw2"}, Rows("SELECT UserID, UserName, UserPassword FROM Security_User_Master ORDER BY UserID"))
        Assert.Equal("11", Scalar("SELECT COUNT(*) FROM Security_User_Detail WHERE UserID = 'admin'"))
    End Sub

    ' A user whose stored program the tool does not list: opening it says why the account shows only in part.
    <Fact>
    Public Sub OpeningAUserThatCannotBeShownWholeSaysSo()
        ' RunScript's result is expected to be 0. The rows go straight to the database, bypassing
        ' the form, so op4 can hold application 11, for which the program list has no item.
        Assert.Equal(0, Global.SqlServer.Database.RunScript(ManagementTool.DatabaseName,
            "INSERT INTO Security_User_Master (UserID, UserName, UserPassword, UserAdmin, UserType) VALUES (N'op4', N'Operator', N'pw4', N'1', N'1')" & vbLf &
            "INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'op4', N'11')", Console.Error))
        form = ManagementTool.Start("admin", "admin")

        ' Row 1 is op4, after admin.
        form.gvUserList.FocusedRowHandle = 1
        Click(form.grdUserList)
        Assert.Equal("op4", form.teUserID.Text)
        ' Exactly one message, the one explaining the partial display; its text is not compared.
        Assert.Single(messages)
    End Sub

    <Fact>
    Public Sub DeletesAUserButNotAdmin()
        form = ManagementTool.Start("admin", "admin")
        EnterNewUser("op3", "pw3", 6)
        Click(form.btUserSave)
        messages.Clear()

        ' the last user of the list, opened from it
        form.gvUserList.FocusedRowHandle = 1
        Click(form.grdUserList)
        Assert.Equal("op3", form.teUserID.Text)
        ' Delete asks first. The message handling answers the question, so both the question and
        ' the result end up in messages.
        Click(form.btUserDelete)

        Assert.Equal({"Do you want to delete this user account?", "The user account has been deleted."}, messages.ToArray())
        ' Every per-user table is checked, so a delete that left program or scope rows behind
        ' fails here.
        For Each table As String In {"Security_User_Master", "Security_User_Detail", "Security_User_Auth_AreaFloor", "Security_User_Auth_Company", "Security_User_Auth_AccessRight"}
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM " & table & " WHERE UserID = 'op3'"))
        Next
        Assert.Equal(1, form.gvUserList.DataRowCount)

        messages.Clear()
        form.gvUserList.FocusedRowHandle = 0
        ' Row 0 is admin; its delete is refused before any question is asked.
        Click(form.grdUserList)
        Click(form.btUserDelete)
        Assert.Equal({"The admin account cannot be deleted."}, messages.ToArray())
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM Security_User_Master WHERE UserID = 'admin'"))
    End Sub

    <Fact>
    Public Sub ShowsAndSavesTheEventNotificationOptions()
        form = ManagementTool.Start("admin", "admin")
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = form.gvEventNotiOption

        Assert.Equal(57, gv.DataRowCount)
        ' The system alarm (type 3, status 02) is displayed with its notification and without sound.
        Dim row As Integer = Enumerable.Range(0, gv.DataRowCount).Single(Function(r) gv.GetRowCellValue(r, "EventType") = "3" AndAlso gv.GetRowCellValue(r, "EventStatus") = "02")
        Assert.Equal("Alarm", gv.GetRowCellValue(row, "EventName"))
        ' True comes from the constructor's UPDATE of EvtNoti.
        Assert.Equal(True, gv.GetRowCellValue(row, form.gcNoti))
        Assert.Equal(False, gv.GetRowCellValue(row, form.gcSound))
        Assert.Equal("Continuous", gv.GetRowCellValue(row, form.gcSoundType))

        ' The cells are set through the view, as a user's edits would be, and then saved together.
        gv.SetRowCellValue(row, form.gcSound, True)
        gv.SetRowCellValue(row, form.gcSoundType, "Auto stop")
        gv.SetRowCellValue(row, form.gcMonitoring, False)
        Click(form.btEventNotiSave)

        ' The flags are saved as 0 and 1, and "Auto stop" as "A"; EvtSave and EvtNoti keep their
        ' values.
        Assert.Equal({"0|1|1|1|A"}, Rows("SELECT EvtMonitoring, EvtSave, EvtNoti, EvtSound, EvtSoundType FROM App_EventOption WHERE EvtType = '3' AND EvtStatus = '02'"))
        ' Another row of type 3 keeps values different from the edited ones, so the save reached
        ' only the edited row.
        Assert.Equal({"1|1|0|0|N"}, Rows("SELECT EvtMonitoring, EvtSave, EvtNoti, EvtSound, EvtSoundType FROM App_EventOption WHERE EvtType = '3' AND EvtStatus = '00'"))
    End Sub

    <Fact>
    Public Sub LogsOutToTheLoginDialogAndExits()
        form = ManagementTool.Start("admin", "admin")

        ' The same admin logs in again at the dialog Logout shows, so the form stays open for the
        ' exit below.
        LogInWhenAsked("admin", "admin")
        Click(form.lkLogout)
        Assert.Equal({"Do you want to log out?"}, messages.ToArray())
        ' Once the dialog is answered, no Login form is left visible.
        Assert.False(Application.OpenForms.OfType(Of Login).Any(Function(f) f.Visible))

        Click(form.lkExit)
        Assert.Equal({"Do you want to log out?", "Do you want to exit?"}, messages.ToArray())
        ' Either outcome is accepted, depending on whether closing the form disposed it.
        Assert.True(form.IsDisposed OrElse Not form.Visible)
        Assert.Equal(ConnectionState.Closed, DatabaseHelper.gDatabaseConnection.State)
        ' Exit closed the connection, so it is reopened only to read the log.
        DatabaseHelper.ConnectDatabase()
        ' Ordered by time, then type, the log holds just admin's Login from Start and one Logout:
        ' logging in again at the dialog wrote no second Login row.
        Assert.Equal({"admin|Login", "admin|Logout"}, Rows("SELECT ConLog_ID, ConLog_ConType FROM App_Connect_Log ORDER BY ConLog_ConDateTime, ConLog_ConType"))
    End Sub

End Class
