' The meal management program (018), started by hand as TelsaVan.exe "id password" or without arguments, on a
' database made from Database/Schema.sql. The suite runs as the free edition: every start ends at the licence
' check with the permission-denied message, and what stands behind it is not reached.
Public Class MealManagementTests
    ' The refusal's message box, as its traced call begins (its title follows, as the second argument).
    Private Const Denied As String = "MsgBox(You do not have permission to use this program., "
    Private Const LoginRows As String = "SELECT COUNT(*) FROM App_Connect_Log WHERE ConLog_ConType = N'Login'"

    ' Closes the refusal's message box; the program then ends by itself, at its End. (Mono may still report a
    ' fault as it ends: its finalizers dispose forms after the X connection has closed, so the exit code is not read.)
    Private Sub EndsAfterTheMessage(ByVal program As MealManagement.Program)
        program.WaitForCall(Denied)
        Dim shown As String = program.Calls().First(Function(c) c.StartsWith(Denied))
        MealManagement.CloseWindow(shown.Substring(Denied.Length, shown.Length - Denied.Length - 1))
        Assert.True(program.Process.WaitForExit(30000))
        Assert.Equal("EndApp()", program.Calls().Last())
    End Sub

    ' The calls of a refused start, the message box's named by its text alone.
    Private Function Refusal(ByVal program As MealManagement.Program) As IEnumerable(Of String)
        Return program.Calls().Where(Function(c) Not c.StartsWith("ShowDialog")).Select(Function(c) If(c.StartsWith(Denied), Denied, c))
    End Function

    <Fact>
    Public Sub TheLoginAndPermissionPassThenTheFreeEditionEndsTheStart()
        MealManagement.NewDatabase()
        Using program As New MealManagement.Program("admin", "admin")
            EndsAfterTheMessage(program)
            Assert.Equal({"AutoLogin(CyteTecon.Login, admin, admin)", "AutoLogin = 1", "CheckUserAccountPermissioin(admin, 10)", "CheckUserAccountPermissioin = 1", Denied, "MsgBox = 2", "EndApp()"}, Refusal(program))
        End Using
        Assert.Equal(0, MealManagement.Count(LoginRows))
        Assert.Equal(0, MealManagement.Count("SELECT COUNT(*) FROM Meal_Management_Info"))
    End Sub

    ' Both refusals come before the licence: a wrong password at the login, a user without program 10 at the permission.
    <Fact>
    Public Sub AWrongPasswordOrAUserWithoutTheMealProgramIsRefusedFirst()
        MealManagement.NewDatabase("DELETE FROM Security_User_Detail WHERE UserApplication = N'10'")
        Using program As New MealManagement.Program("admin", "wrong")
            EndsAfterTheMessage(program)
            Assert.Equal({"AutoLogin(CyteTecon.Login, admin, wrong)", "AutoLogin = 0", Denied, "MsgBox = 2", "EndApp()"}, Refusal(program))
        End Using
        Using program As New MealManagement.Program("admin", "admin")
            EndsAfterTheMessage(program)
            Assert.Equal({"AutoLogin(CyteTecon.Login, admin, admin)", "AutoLogin = 1", "CheckUserAccountPermissioin(admin, 10)", "CheckUserAccountPermissioin = 0", Denied, "MsgBox = 2", "EndApp()"}, Refusal(program))
        End Using
        Assert.Equal(0, MealManagement.Count(LoginRows))
    End Sub

    ' Without arguments the Login dialog comes first; closed without a login, the permission check refuses the start.
    <Fact>
    Public Sub WithoutArgumentsTheLoginDialogComesFirst()
        MealManagement.NewDatabase()
        Using program As New MealManagement.Program()
            program.WaitForCall("ShowDialog(CyteTecon.Login, TelsaVan.TelsaVanForm)")
            MealManagement.CloseWindow("Login")
            EndsAfterTheMessage(program)
            Assert.DoesNotContain(program.Calls(), Function(c) c.StartsWith("AutoLogin"))
            Assert.Contains("CheckUserAccountPermissioin = 0", program.Calls())
        End Using
        Assert.Equal(0, MealManagement.Count(LoginRows))
    End Sub
End Class
