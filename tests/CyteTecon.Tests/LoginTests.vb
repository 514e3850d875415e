' The login as the programs use it: AutoLogin with the command line's id and password, and the Login dialog.
<Collection("Login")>
Public Class LoginTests

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so every test starts from these settings; the
    ''' Login collection makes its tests run one at a time, since they share the Common globals.
    ''' </summary>
    Public Sub New()
        ' The settings as a program's start reads them from Setup.xml, on a database of the tests' own.
        Common.gLanguage = Ui.FromStartupPath("English.xml")
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = "CyteTeconTests"
        Common.gDatabaseLoginID = "sa"
        Common.gDatabaseLoginPassword = "sa"
        Database.Create(Common.gDatabaseName)
        ' An empty login id is the baseline: the refused login must leave it empty.
        Common.gLoginID = ""
    End Sub

    <Fact>
    Public Sub AutoLoginWithTheRightPasswordLogsIn()
        Dim frmLogin As New Login
        ' Show raises the form's Load before AutoLogin is called, and the form is then hidden
        ' because no input is needed.
        frmLogin.Show()
        frmLogin.Visible = False

        Assert.True(frmLogin.AutoLogin("admin", "admin"))
        Assert.Equal("admin", Common.gLoginID)
        Assert.Equal("admin", Common.gLoginPassword)
        ' Besides the id and password, a login fills the authority list, and for admin its first
        ' entry is expected to be "ALL".
        Assert.Equal("ALL", UserAdministrativeAuthority.gUserAuthAreaList(0))

        frmLogin.Close()
    End Sub

    <Fact>
    Public Sub DialogOkWithTheRightPasswordLogsIn()
        Dim frmLogin As New Login
        Dim result As DialogResult

        Using messages As New MessageBoxes
            ' ShowDialog blocks until the dialog closes, so the actions are queued first;
            ' WhenShown runs them from a timer 200 ms after Shown, inside the dialog's modal loop.
            Ui.WhenShown(frmLogin, Sub()
                                       frmLogin.Controls("teUserID").Text = "admin"
                                       frmLogin.Controls("tePassword").Text = "admin"
                                       CType(frmLogin.Controls("btOK"), Button).PerformClick()
                                   End Sub)
            result = frmLogin.ShowDialog()

            Assert.Equal(DialogResult.OK, result)
            Assert.Equal("admin", Common.gLoginID)
            ' No message box appeared while the dialog was open.
            Assert.Empty(messages.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub DialogOkWithAWrongPasswordIsRefused()
        Dim frmLogin As New Login
        Dim stillOpen As Boolean

        Using messages As New MessageBoxes
            Ui.WhenShown(frmLogin, Sub()
                                       frmLogin.Controls("teUserID").Text = "admin"
                                       frmLogin.Controls("tePassword").Text = "wrong"
                                       CType(frmLogin.Controls("btOK"), Button).PerformClick()
                                       ' The message box shown during the click has already been
                                       ' answered by MessageBoxes' timer inside its modal loop, so
                                       ' this reads whether the refused dialog stayed open.
                                       stillOpen = frmLogin.Visible
                                       ' Setting DialogResult on the modal form closes it and ends
                                       ' ShowDialog, so the test cannot hang.
                                       frmLogin.DialogResult = DialogResult.Cancel
                                   End Sub)
            frmLogin.ShowDialog()

            Assert.True(stillOpen)
            Assert.Equal("", Common.gLoginID)
            Assert.Equal({"The user ID or password is incorrect."}, messages.Texts.ToArray())
        End Using
    End Sub

End Class
