Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Collections.ObjectModel

' Test helpers: the main window started as the program's own start does it, its controls and handlers, the
' message boxes and dialogs it opens, and the programs it starts.
Friend Module MainWindow

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    ''' <summary>
    ''' The shared output folder (bin/), where the programs, Setup.xml and the language file are.
    ''' </summary>
    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(MainWindow).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>
    ''' Makes this test process look started as "bin/DrameZa.exe args": under Mono, Application.StartupPath and
    ''' the command line come from the process's arguments, which are the test host's otherwise.
    ''' My.Application keeps the command line it read first, so it is given these arguments too.
    ''' </summary>
    Friend Sub StartedAs(ByVal ParamArray args As String())
        Dim argv As New List(Of String) From {OutputFolder() & "/DrameZa.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(Application(), New ReadOnlyCollection(Of String)(args))
    End Sub

    Private Function Application() As ApplicationServices.WindowsFormsApplicationBase
        Dim myProject As Type = GetType(Global.DrameZa.DrameZa).Assembly.GetType("DrameZa.My.MyProject")
        Return myProject.GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    ''' <summary>
    ''' Creates the main form as My.Application does (OnCreateMainForm) and shows it, which runs its Load.
    ''' </summary>
    Friend Function Open() As Global.DrameZa.DrameZa
        Dim app As ApplicationServices.WindowsFormsApplicationBase = Application()
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.DrameZa.DrameZa = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        System.Windows.Forms.Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Ends the window as exit does, without the question: the comm modules are ended by the test itself.
    ''' </summary>
    Friend Sub Close(ByVal form As Global.DrameZa.DrameZa)
        If form.IsDisposed Then Return
        GetType(Global.DrameZa.DrameZa).GetField("gExit", Hidden).SetValue(form, True)
        form.Close()
    End Sub

    Friend Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Friend Function Member(ByVal form As Global.DrameZa.DrameZa, ByVal name As String) As Object
        Return GetType(Global.DrameZa.DrameZa).GetProperty(name, Hidden).GetValue(form)
    End Function

    ''' <summary>
    ''' Calls the handler the form wires to an event that has no click to perform (a timer's Tick, a mouse event).
    ''' </summary>
    Friend Sub Raise(ByVal form As Global.DrameZa.DrameZa, ByVal handler As String, ByVal e As EventArgs)
        GetType(Global.DrameZa.DrameZa).GetMethod(handler, Hidden).Invoke(form, New Object() {form, e})
    End Sub

    ''' <summary>
    ''' Collects the text of each message box shown from now on (Mono's MessageBoxForm) and answers it.
    ''' </summary>
    Friend Function WatchMessageBoxes(ByVal answer As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        WhenOpen(Function(f) f.GetType().Name = "MessageBoxForm",
                 Sub(f)
                     texts.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                     f.DialogResult = answer
                 End Sub)
        Return texts
    End Function

    Private ReadOnly watchers As New List(Of Timer)

    ''' <summary>
    ''' Acts once on each form that opens from now on and matches.
    ''' </summary>
    Friend Sub WhenOpen(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim seen As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible AndAlso match(f) AndAlso seen.Add(f) Then act(f)
                               Next
                           End Sub
        watchers.Add(t)
        t.Start()
    End Sub

    Friend Sub StopWatching()
        For Each t As Timer In watchers
            t.Dispose()
        Next
        watchers.Clear()
    End Sub

    ''' <summary>
    ''' The ids of the running programs of the output folder named exe, each with its arguments. Mono runs every
    ''' program as "mono", so they are told apart by their command lines.
    ''' </summary>
    Friend Function Started(ByVal exe As String) As Dictionary(Of Integer, String())
        Dim found As New Dictionary(Of Integer, String())
        For Each dir As String In IO.Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Not Integer.TryParse(IO.Path.GetFileName(dir), pid) Then Continue For
            Dim argv As String()
            Try
                argv = IO.File.ReadAllText(dir & "/cmdline").Split(ChrW(0))
            Catch ex As Exception
                Continue For
            End Try
            Dim i As Integer = Array.FindIndex(argv, Function(a) a.Replace("\", "/") = OutputFolder() & "/" & exe)
            If i >= 0 Then found(pid) = argv.Skip(i + 1).Where(Function(a) a <> "").ToArray()
        Next
        Return found
    End Function

    Friend Sub Kill(ByVal exe As String)
        For Each pid As Integer In Started(exe).Keys
            Try
                Process.GetProcessById(pid).Kill()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Waits until the condition holds, pumping the form's messages meanwhile.
    ''' </summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            If condition() Then Return True
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While DateTime.Now < until
        Return condition()
    End Function

End Module
