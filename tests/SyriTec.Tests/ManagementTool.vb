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
        Common.gDatabaseLoginPassword = "vantagepoint"
        Common.gLoginID = ""
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema & vbLf & String.Join(vbLf, rows), Console.Error))
    End Sub

    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(ManagementTool).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>A file of bin/, named relative to Application.StartupPath, as the programs name their files.</summary>
    Friend Function FromStartupPath(ByVal strFile As String) As String
        Dim depth As Integer = Application.StartupPath.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries).Length
        Return String.Concat(Enumerable.Repeat("../", depth)) & OutputFolder().TrimStart("/"c) & "/" & strFile
    End Function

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

    ''' <summary>A click on a control, as the user gives it.</summary>
    Friend Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Friend Function Scalar(ByVal strSQL As String) As String
        Return Convert.ToString(DatabaseHelper.cmdExcuteScalar(strSQL))
    End Function

    Friend Function Rows(ByVal strSQL As String) As String()
        Return DatabaseHelper.cmdGetDataTable(strSQL).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ''' <summary>
    ''' Collects the text of each message box shown from now on (Mono's MessageBoxForm) and answers it:
    ''' Yes to a question unless told otherwise, OK to a message. Stop it with Dispose.
    ''' </summary>
    Friend Class MessageBoxes
        Inherits List(Of String)
        Implements IDisposable

        Private ReadOnly timer As New Timer With {.Interval = 50}
        Public Property Answer As DialogResult = DialogResult.Yes

        Public Sub New()
            AddHandler timer.Tick, AddressOf Tick
            timer.Start()
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                    Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                    Dim isQuestion As Boolean = (CType(f.GetType().GetField("msgbox_buttons", Hidden).GetValue(f), MessageBoxButtons) = MessageBoxButtons.YesNo)
                    f.DialogResult = If(isQuestion, Answer, DialogResult.OK)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
        End Sub
    End Class

    ''' <summary>Fills in the Login dialog when it opens and presses OK.</summary>
    Friend Sub LogInWhenAsked(ByVal id As String, ByVal password As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim frmLogin As Form = Application.OpenForms.OfType(Of Login).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                               If frmLogin Is Nothing Then Return
                               t.Stop()
                               frmLogin.Controls.Find("teUserID", True)(0).Text = id
                               frmLogin.Controls.Find("tePassword", True)(0).Text = password
                               CType(frmLogin.Controls.Find("btOK", True)(0), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

End Module
