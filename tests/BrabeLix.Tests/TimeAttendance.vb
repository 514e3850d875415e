Imports System.Reflection
Imports System.Collections.ObjectModel

' Test helpers: a database of the tests' own, the time and attendance program started as 006 starts it, clicks
' on its controls, the dialogs, message boxes and preview windows it opens.
Friend Module TimeAttendance

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "BrabeLixTests"

    ''' <summary>A new database from Database/Schema.sql with the rows given, and the settings of Setup.xml pointed at it.</summary>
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
        If IO.File.Exists(OutputFolder() & "/GridLayout/BrabeLix_grdTAReport1.xml") Then IO.File.Delete(OutputFolder() & "/GridLayout/BrabeLix_grdTAReport1.xml")
    End Sub

    ''' <summary>
    ''' Starts the form as BrabeLix.exe "id password" does: this process made to look started as bin/BrabeLix.exe
    ''' (Application.StartupPath, the command line), then My.Application's main form, shown (its Load runs).
    ''' </summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.BrabeLix.BrabeLix
        Dim argv As New List(Of String) From {OutputFolder() & "/BrabeLix.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        Dim app As Global.BrabeLix.My.MyApplication = Global.BrabeLix.My.MyProject.Application
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.BrabeLix.BrabeLix = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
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

    ''' <summary>A double-click on a grid's row: the row takes the focus, then the grid is double-clicked.</summary>
    Friend Sub DoubleClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer)
        DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rowHandle
        GetType(Control).GetMethod("OnDoubleClick", Hidden).Invoke(grid.Controls.OfType(Of DataGridView).First(), New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>A click on a grid's row: the row takes the focus, then the grid is clicked.</summary>
    Friend Sub ClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer)
        DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rowHandle
        Click(grid.Controls.OfType(Of DataGridView).First())
    End Sub

    Friend Sub Execute(ByVal strSQL As String)
        DatabaseHelper.cmdExcuteNonQuery(strSQL)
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
