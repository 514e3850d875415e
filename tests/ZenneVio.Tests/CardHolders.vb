Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: a fresh database from Database/Schema.sql, the card-holder program started as 006 starts it
' (ZenneVio.exe "id password", its form the default instance), clicks, the message boxes and windows it opens.
Friend Module CardHolders
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "ZenneVioTests"

    ''' <summary>The settings a program reads from Setup.xml, on a new database of the tests' own with these rows.</summary>
    Friend Sub NewDatabase(ParamArray ByVal rows() As String)
        DatabaseHelper.DisconnectDatabase()
        Common.gLanguage = "English.xml"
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
    ''' Starts the program as ZenneVio.exe "id password" does, from bin/ (Application.StartupPath, where it reads
    ''' Setup.xml and the language file): the command line, then My.Application's main form (the default instance), shown.
    ''' </summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.ZenneVio.ZenneVio
        Dim argv As New List(Of String) From {OutputFolder() & "/ZenneVio.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        Dim app As Global.ZenneVio.My.MyApplication = Global.ZenneVio.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.ZenneVio.ZenneVio = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Closes the program's windows and forgets its default instance, for the next start.</summary>
    Friend Sub Close(ByVal form As Form)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot form Then f.Dispose()
        Next
        If form IsNot Nothing AndAlso Not form.IsDisposed Then form.Dispose()
        Global.ZenneVio.My.MyProject.Forms.ZenneVio = Nothing
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>The focus coming to a control, as a click in it gives it.</summary>
    Friend Sub Focus(ByVal control As Control)
        GetType(Control).GetMethod("OnGotFocus", Hidden).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A double click on a grid's rows, as the user gives it.</summary>
    Friend Sub DoubleClick(ByVal grid As DevExpress.XtraGrid.GridControl)
        Dim rows As Control = grid.Controls.OfType(Of DataGridView)().First()
        GetType(Control).GetMethod("OnDoubleClick", Hidden).Invoke(rows, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A field or property of an object, whatever its access.</summary>
    Friend Function Field(Of T)(ByVal target As Object, ByVal name As String) As T
        Dim type As Type = target.GetType()
        Do
            Dim f As FieldInfo = type.GetField(name, Hidden)
            If f IsNot Nothing Then Return DirectCast(f.GetValue(target), T)
            type = type.BaseType
        Loop
    End Function

    Friend Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Raised out of a message box (ending the start that showed it), so that the End after it is not reached.</summary>
    Friend Class StoppedAtMessage
        Inherits Exception

        Public Sub New(ByVal text As String)
            MyBase.New(text)
        End Sub
    End Class

    ''' <summary>
    ''' Starts the program, stopping it at the first message box it shows (the refusal before its End), and hands back
    ''' that message's text.
    ''' </summary>
    Friend Function StartUntilMessage(ParamArray ByVal args() As String) As String
        Dim text As String = Nothing
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                                  If box Is Nothing Then Return
                                  poll.Stop()
                                  text = CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box))
                                  Throw New StoppedAtMessage(text)
                              End Sub
        poll.Start()
        Try
            Start(args)
        Catch ex As Exception
        Finally
            poll.Stop()
        End Try
        Close(Global.ZenneVio.My.MyProject.Forms.m_ZenneVio)
        Return text
    End Function

End Module
