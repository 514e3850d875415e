Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' The database backup program, started as 006 starts it (TalroTo.exe "id password"), on a database made from
' Database/Schema.sql. Its backup jobs belong to the server edition, which no licence makes here: only its start is tested.
Public Class DatabaseBackupTests
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private Const DatabaseName As String = "TalroToTests"

    ''' <summary>The settings a program reads from Setup.xml, on a new database of the tests' own.</summary>
    Private Sub NewDatabase()
        DatabaseHelper.DisconnectDatabase()
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = DatabaseName
        Common.gLoginID = ""
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim folder As String = IO.Path.GetDirectoryName(New Uri(GetType(DatabaseBackupTests).Assembly.CodeBase).LocalPath)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(folder, "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema, Console.Error))
    End Sub

    ''' <summary>Starts the form as TalroTo.exe does: the command line, then My.Application's main form, shown.</summary>
    Private Function Start(ParamArray ByVal args() As String) As Global.TalroTo.ZENMELINDatabaseBackup
        Dim app As Global.TalroTo.My.MyApplication = Global.TalroTo.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.TalroTo.ZENMELINDatabaseBackup = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Outside the server edition the program closes at its start: no login, no backup plan, no timers.
    <Fact>
    Public Sub ClosesAtItsStartOutsideTheServerEdition()
        NewDatabase()
        Dim form As Global.TalroTo.ZENMELINDatabaseBackup = Start("admin", "admin")
        Try
            Assert.False(form.Visible)
            Assert.Equal("", Common.gLoginID)
            Assert.False(form.tmrAutoBackup.Enabled OrElse form.tmrExpireLogs.Enabled)
            DatabaseHelper.ConnectDatabase()
            Assert.Null(DatabaseHelper.cmdExcuteReader("SELECT * FROM App_Database_Backup_Info"))
        Finally
            form.NotifyIcon.Visible = False
            form.Dispose()
            DatabaseHelper.DisconnectDatabase()
        End Try
    End Sub
End Class
