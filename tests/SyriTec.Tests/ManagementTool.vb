Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: a fresh database from Database/Schema.sql, the management tools started as 006 starts them,
' clicks on their controls, and the message boxes they show.
Friend Module ManagementTool
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "SyriTecTests"

    ''' <summary>The settings a program reads from Setup.xml, on a new database of the tests' own.</summary>
    Friend Sub NewDatabase(ParamArray ByVal rows() As String)
        DatabaseHelper.DisconnectDatabase()
        Common.gLanguage = FromStartupPath("English.xml")
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = DatabaseName
        Common.gDatabaseLoginID = "sa"
        Common.gDatabaseLoginPassword = "sa"
        Common.gLoginID = ""
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema & vbLf & String.Join(vbLf, rows), Console.Error))
    End Sub

    ''' <summary>
    ''' Starts the form as SyriTec.exe "id password" does: the command line, then My.Application's main form, shown.
    ''' </summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.SyriTec.SyriTec
        Dim app As Global.SyriTec.My.MyApplication = Global.SyriTec.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.SyriTec.SyriTec = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

End Module
