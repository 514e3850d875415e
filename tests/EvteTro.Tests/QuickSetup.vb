Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: a fresh database from Database/Schema.sql, the quick setup started as 006 starts it, clicks on
' its controls, waits while it works, and the message boxes it shows.
Friend Module QuickSetup
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "EvteTroTests"

    ''' <summary>The settings a program reads from Setup.xml, on a new database of the tests' own.</summary>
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
    ''' Starts the form as EvteTro.exe "id password" does: this process made to look started as bin/EvteTro.exe
    ''' (Application.StartupPath), the command line, then My.Application's main form, shown.
    ''' </summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.EvteTro.EvteTro
        mono_runtime_set_main_args(args.Length + 1, {OutputFolder() & "/EvteTro.exe"}.Concat(args).ToArray())
        Dim app As Global.EvteTro.My.MyApplication = Global.EvteTro.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.EvteTro.EvteTro = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    <DllImport("libc")>
    Private Function symlink(ByVal target As String, ByVal linkPath As String) As Integer
    End Function
    <DllImport("libc")>
    Private Function unlink(ByVal path As String) As Integer
    End Function

    ''' <summary>
    ''' Runs EvteTro.exe as 006 starts it, from a folder of links to bin/'s files and data/, whose Setup.xml names
    ''' the tests' database.
    ''' </summary>
    Friend Function StartProgram(ByVal folder As String, ByVal args As String) As Process
        RemoveProgramFolder(folder)
        IO.Directory.CreateDirectory(folder)
        For Each f As String In IO.Directory.GetFiles(OutputFolder()).Append(IO.Path.Combine(OutputFolder(), "data"))
            If IO.Path.GetFileName(f) <> "Setup.xml" Then symlink(f, IO.Path.Combine(folder, IO.Path.GetFileName(f)))
        Next
        IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "Setup.xml")).Replace("<name>AccessControl</name>", "<name>" & DatabaseName & "</name>"))
        Return Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(folder, "EvteTro.exe") & " " & args) With {.UseShellExecute = False})
    End Function

    ''' <summary>Removes the links (not what they point at), then the folder.</summary>
    Friend Sub RemoveProgramFolder(ByVal folder As String)
        If Not IO.Directory.Exists(folder) Then Return
        For Each f As String In IO.Directory.GetFileSystemEntries(folder)
            unlink(f)
        Next
        IO.Directory.Delete(folder)
    End Sub

    <DllImport("libX11")>
    Private Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")>
    Private Function XDefaultRootWindow(ByVal display As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")>
    Private Function XQueryTree(ByVal display As IntPtr, ByVal w As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function
    <DllImport("libX11")>
    Private Function XGetWindowAttributes(ByVal display As IntPtr, ByVal w As IntPtr, ByVal attributes As Byte()) As Integer
    End Function
    <DllImport("libX11")>
    Private Function XFree(ByVal data As IntPtr) As Integer
    End Function
    <DllImport("libX11")>
    Private Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    ''' <summary>The windows of the display (of any program) that are shown now.</summary>
    Friend Function WindowsShown() As List(Of IntPtr)
        Dim shown As New List(Of IntPtr)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Try
            Dim root, parent, children As IntPtr, count As Integer
            If XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count) = 0 Then Return shown
            Dim attributes(255) As Byte
            For i As Integer = 0 To count - 1
                Dim w As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size)
                ' XWindowAttributes.map_state (x86_64 layout): 2 is IsViewable.
                If XGetWindowAttributes(display, w, attributes) <> 0 AndAlso BitConverter.ToInt32(attributes, 92) = 2 Then shown.Add(w)
            Next
            XFree(children)
            Return shown
        Finally
            XCloseDisplay(display)
        End Try
    End Function

    ''' <summary>Lets the form work (its timers, the rows its receiving thread hands it) until the condition holds.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return False
    End Function

    ''' <summary>Searches and waits for the search to end (the search button comes back after its five seconds).</summary>
    Friend Sub Search(ByVal form As Global.EvteTro.EvteTro)
        Click(form.btnSearchDevice)
        Assert.True(WaitFor(Function() form.btnSearchDevice.Enabled))
    End Sub

    ''' <summary>A cell of a grid row, by the field of ControllerInfo it shows.</summary>
    Friend Function Cell(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal row As Integer, ByVal field As String) As String
        Return CStr(view.GetRowCellValue(row, field))
    End Function

End Module
