Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Collections.ObjectModel

' Test helpers: a database of the tests' own, the time and attendance program started as 006 starts it, clicks
' on its controls, the dialogs, message boxes and preview windows it opens.
Friend Module TimeAttendance

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "BrabeLixTests"

    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(TimeAttendance).Assembly.CodeBase).LocalPath)
    End Function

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

    ''' <summary>A click on a control, as the user gives it.</summary>
    Friend Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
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

    Friend Function Rows(ByVal strSQL As String) As String()
        Return DatabaseHelper.cmdGetDataTable(strSQL).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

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

    ''' <summary>Does what is given with a dialog of the type when it opens modally; True once it has.</summary>
    Friend Function WhenOpen(Of T As Form)(ByVal action As Action(Of T)) As Func(Of Boolean)
        Dim done As Boolean = False
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   action(dialog)
                                   done = True
                               End Sub
        timer.Start()
        Return Function() done
    End Function

    ''' <summary>Fills in the Login dialog when it opens and presses OK; True once it has.</summary>
    Friend Function LogInWhenAsked(ByVal id As String, ByVal password As String) As Func(Of Boolean)
        Return WhenOpen(Of Login)(Sub(frmLogin)
                                      frmLogin.Controls.Find("teUserID", True)(0).Text = id
                                      frmLogin.Controls.Find("tePassword", True)(0).Text = password
                                      CType(frmLogin.Controls.Find("btOK", True)(0), Button).PerformClick()
                                  End Sub)
    End Function

    ''' <summary>
    ''' Runs BrabeLix.exe as its own process (its refusal ends the process), from a folder of links to bin/ with a
    ''' Setup.xml naming the tests' database. Remove the folder with RemoveProgramFolder.
    ''' </summary>
    Friend Function RunProgram(ParamArray ByVal args() As String) As Process
        Dim folder As String = ProgramFolder()
        If Not IO.Directory.Exists(folder) Then
            IO.Directory.CreateDirectory(folder)
            For Each f As String In IO.Directory.GetFileSystemEntries(OutputFolder()).Where(Function(e) IO.Path.GetFileName(e) <> "Setup.xml")
                symlink(f, IO.Path.Combine(folder, IO.Path.GetFileName(f)))
            Next
            IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(OutputFolder() & "/Setup.xml").Replace("<name>AccessControl</name>", "<name>" & DatabaseName & "</name>"))
        End If
        Return Process.Start(New ProcessStartInfo("mono", """" & folder & "/BrabeLix.exe"" " & String.Join(" ", args)) With {.UseShellExecute = False, .WorkingDirectory = folder})
    End Function

    Private Function ProgramFolder() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "brabelix-" & Process.GetCurrentProcess().Id)
    End Function

    Friend Sub RemoveProgramFolder()
        Process.Start("rm", "-rf """ & ProgramFolder() & """").WaitForExit()
    End Sub

    <DllImport("libc")> Private Function symlink(ByVal target As String, ByVal link As String) As Integer
    End Function
    <DllImport("libX11")> Private Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")> Private Function XDefaultRootWindow(ByVal display As IntPtr) As IntPtr
    End Function
    <DllImport("libX11")> Private Function XQueryTree(ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function
    <DllImport("libX11")> Private Function XGetWindowAttributes(ByVal display As IntPtr, ByVal window As IntPtr, ByVal attributes As Byte()) As Integer
    End Function
    <DllImport("libX11")> Private Function XInternAtom(ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    End Function
    <DllImport("libX11")> Private Function XSendEvent(ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByRef e As ClientMessage) As Integer
    End Function
    <DllImport("libX11")> Private Function XFlush(ByVal display As IntPtr) As Integer
    End Function
    <DllImport("libX11")> Private Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    <StructLayout(LayoutKind.Explicit, Size:=192)>
    Private Structure ClientMessage
        <FieldOffset(0)> Public Type As Integer
        <FieldOffset(32)> Public Window As IntPtr
        <FieldOffset(40)> Public MessageType As IntPtr
        <FieldOffset(48)> Public Format As Integer
        <FieldOffset(56)> Public Data0 As IntPtr
    End Structure

    ''' <summary>
    ''' Asks the top-level window shown on the display (another process's message box: one that stays a second; the
    ''' Login that a silent login makes and hides at once doesn't) to close, as its close box does (WM_DELETE_WINDOW);
    ''' False when there is none.
    ''' </summary>
    Friend Function CloseShownWindow() As Boolean
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Try
            Dim root, parent, children As IntPtr
            Dim count As Integer
            Dim attributes(255) As Byte
            ' XWindowAttributes.map_state (x86_64 layout): 2 is IsViewable.
            Dim shown As Func(Of IntPtr, Boolean) = Function(w) XGetWindowAttributes(display, w, attributes) <> 0 AndAlso BitConverter.ToInt32(attributes, 92) = 2
            XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count)
            For i As Integer = 0 To count - 1
                Dim window As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size)
                If Not shown(window) Then Continue For
                Threading.Thread.Sleep(1000)
                If Not shown(window) Then Continue For
                Dim e As New ClientMessage With {.Type = 33, .Window = window, .MessageType = XInternAtom(display, "WM_PROTOCOLS", False), .Format = 32, .Data0 = XInternAtom(display, "WM_DELETE_WINDOW", False)}
                XSendEvent(display, window, False, IntPtr.Zero, e)
                XFlush(display)
                Return True
            Next
            Return False
        Finally
            XCloseDisplay(display)
        End Try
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

        ''' <summary>The texts shown so far, and from now on none.</summary>
        Public Function Take() As String()
            Dim texts As String() = ToArray()
            Clear()
            Return texts
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
        End Sub
    End Class

End Module
