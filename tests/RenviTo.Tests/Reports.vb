Imports System.Reflection
Imports System.Collections.ObjectModel

' Test helpers: a database of the tests' own, the report program started as 006 starts it, clicks on its
' controls, the message boxes and preview windows it opens.
Friend Module Reports

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "RenviToTests"

    ''' <summary>A new database from Database/Schema.sql with the rows given, and the settings of Setup.xml pointed at it.</summary>
    Friend Sub NewDatabase(ParamArray ByVal rows() As String)
        DatabaseHelper.DisconnectDatabase()
        Common.gLanguage = "English.xml"
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = DatabaseName
        Common.gDatabaseLoginID = "sa"
        Common.gDatabaseLoginPassword = "sa"
        Common.gLoginID = ""
        DatabaseHelperForEvtReport.gDatabaseNameForEvtReport = ""
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema & vbLf & String.Join(vbLf, rows), Console.Error))
        If IO.Directory.Exists(OutputFolder() & "/GridLayout") Then
            For Each f As String In IO.Directory.GetFiles(OutputFolder() & "/GridLayout", "RenviTo_*")
                IO.File.Delete(f)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Starts the form as RenviTo.exe "id password" does: this process made to look started as bin/RenviTo.exe
    ''' (Application.StartupPath, the command line), then My.Application's main form, shown (its Load runs).
    ''' </summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.RenviTo.RenviTo
        Dim argv As New List(Of String) From {OutputFolder() & "/RenviTo.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        Dim app As Global.RenviTo.My.MyApplication = Global.RenviTo.My.MyProject.Application
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.RenviTo.RenviTo = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Closes the form and every window it left open.</summary>
    Friend Sub Close(ByVal form As Form)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot form Then f.Close()
        Next
        If Not form.IsDisposed Then form.Close()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>Checks only the items named (by their text) in a checked list.</summary>
    Friend Sub CheckOnly(ByVal list As DevExpress.XtraEditors.CheckedListBoxControl, ParamArray ByVal texts() As String)
        list.Items(0).CheckState = CheckState.Unchecked
        For i As Integer = 0 To list.ItemCount - 1
            If texts.Contains(list.Items(i).ToString()) Then list.Items(i).CheckState = CheckState.Checked
        Next
    End Sub

    ''' <summary>The rows a grid view shows, each as its cells' texts in the order of the fields named.</summary>
    Friend Function Shown(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ParamArray ByVal fields() As String) As String()
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(r) String.Join("|", fields.Select(Function(f) Convert.ToString(view.GetRowCellValue(r, f))))).ToArray()
    End Function

    ''' <summary>The print preview windows open now.</summary>
    Friend Function Previews() As Form()
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "PrintPreviewForm").ToArray()
    End Function

End Module
