Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Collections.ObjectModel

' Test helpers: a database of the tests' own, the event monitor started as the program starts it, its
' members and handlers, the windows and message boxes it opens.
Friend Module Monitor

    ''' <summary>
    ''' Instance members of any access; with these flags GetField and GetProperty skip private
    ''' members declared on base types, which is why Field walks the hierarchy itself.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "CalvaLixTests"

    ''' <summary>
    ''' Resolved from the running Mono runtime; Open calls it so that the process's main arguments
    ''' name the program's exe rather than the test runner.
    ''' </summary>
    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    ''' <summary>
    ''' The folder of the test assembly's file, taken from its CodeBase URI; SqlServer.exe, the
    ''' schema script and GridLayout are all found relative to it.
    ''' </summary>
    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(Monitor).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>
    ''' A new database from Database/Schema.sql, and the settings a program reads from Setup.xml pointed at it.
    ''' </summary>
    Friend Sub NewDatabase()
        Dim server As Type = Reflection.Assembly.LoadFrom(OutputFolder() & "/SqlServer.exe").GetType("SqlServer.Database")
        ' Dropping first lets each test start from the bare schema, since the test class
        ' constructor calls this.
        server.GetMethod("Drop").Invoke(Nothing, New Object() {DatabaseName})
        Dim errors As New IO.StringWriter
        ' Script errors are only printed to stderr, so a failed script shows up later as failing
        ' queries rather than here.
        server.GetMethod("RunScript").Invoke(Nothing, New Object() {DatabaseName, IO.File.ReadAllText(OutputFolder() & "/../Database/Schema.sql"), errors})
        If errors.ToString() <> "" Then Console.Error.WriteLine(errors.ToString())
        ' These globals are what the program reads to connect, so the form that Open creates uses
        ' this database.
        CyteTecon.Common.gLanguage = "English.xml"
        CyteTecon.Common.gDatabaseServer = "localhost"
        CyteTecon.Common.gDatabaseName = DatabaseName
        CyteTecon.Common.gDatabaseLoginID = "sa"
        CyteTecon.Common.gDatabaseLoginPassword = "sa"
        ' Left blank, so any login ID seen later can only come from a login made in this test.
        CyteTecon.Common.gLoginID = ""
        ' Saved layouts are deleted so that a layout file found after Exit was written by that
        ' test.
        If IO.Directory.Exists(OutputFolder() & "/GridLayout") Then
            For Each f As String In IO.Directory.GetFiles(OutputFolder() & "/GridLayout", "CalvaLix_*")
                IO.File.Delete(f)
            Next
        End If
    End Sub

    Friend Function Execute(ByVal sql As String, ByVal ParamArray values As Object()) As Integer
        Using cn As New OleDb.OleDbConnection("Provider=SQLOLEDB.1;Password=sa;User ID=sa;Initial Catalog=" & DatabaseName & ";Data Source=localhost")
            cn.Open()
            Using cmd As New OleDb.OleDbCommand(sql, cn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Friend Function Scalar(ByVal sql As String) As Object
        Using cn As New OleDb.OleDbConnection("Provider=SQLOLEDB.1;Password=sa;User ID=sa;Initial Catalog=" & DatabaseName & ";Data Source=localhost")
            cn.Open()
            Using cmd As New OleDb.OleDbCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A controller event as the comm module stores it for the monitors (stamped now).
    ''' </summary>
    Friend Sub AddEvent(ByVal strType As String, ByVal strStatus As String, Optional ByVal strPersonID As String = "", Optional ByVal strName As String = "",
                        Optional ByVal strReaderID As String = "1", Optional ByVal strInputMode As String = "", Optional ByVal strInputID As String = "",
                        Optional ByVal strIDType As String = "0", Optional ByVal stamp As DateTime = Nothing)
        ' An omitted Date holds DateTime.MinValue, so passing that value explicitly also means
        ' now.
        If stamp = Nothing Then stamp = DateTime.Now
        ' The twelve "?" markers take the twelve values in order, and the names and places are
        ' fixed. A stamp at 14:05:09 gives LogTime "140509", and type "0" with status "8" gives
        ' LogStatusName "Event 0-8". LogIDX is left to the database.
        Execute("INSERT INTO Log_Device_Normal_View (LogDate, LogTime, LogType, LogStatus, LogStatusName, LogSystemWorkID, LogDeviceID, LogDeviceName," &
                " LogReaderID, LogReaderName, LogDoorName, LogInputMode, LogInputID, LogInputName, LogLocationArea, LogLocationFloor, LogRFID, LogIDType," &
                " LogPersonID, LogPersonLastName, LogCompanyName, LogDepartmentName, LastUpdateDateTime)" &
                " VALUES (?, ?, ?, ?, ?, '1', '1', 'Controller 1', ?, 'Reader 1', 'Front Door', ?, ?, 'Input 1', 'Lobby', '1F', '12345678', ?, ?, ?, 'Acme', 'Sales', ?)",
                Format(stamp, "yyyyMMdd"), Format(stamp, "HHmmss"), strType, strStatus, "Event " & strType & "-" & strStatus, strReaderID,
                strInputMode, strInputID, strIDType, strPersonID, strName, Format(stamp, "yyyyMMddHHmmss"))
    End Sub

    ''' <summary>
    ''' Makes this process look started as "bin/CalvaLix.exe args" (Application.StartupPath, My.Application's
    ''' command line), then creates the main form as My.Application does and shows it, which runs its Load.
    ''' </summary>
    Friend Function Open(ByVal ParamArray args As String()) As Global.CalvaLix.CalvaLix
        Dim argv As New List(Of String) From {OutputFolder() & "/CalvaLix.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        Dim myProject As Type = GetType(Global.CalvaLix.CalvaLix).Assembly.GetType("CalvaLix.My.MyProject")
        Dim app As ApplicationServices.WindowsFormsApplicationBase = myProject.GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' The command line held here excludes the exe path, as My.Application.CommandLineArgs
        ' does; the property is non-public and declared on ConsoleApplicationBase, so it is looked
        ' up there.
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ReadOnlyCollection(Of String)(args))
        ' OnCreateMainForm is what the program's generated application class overrides to create
        ' its main form; calling it gives the form without starting the application's message
        ' loop.
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.CalvaLix.CalvaLix = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        ' Show runs Load, so if Load opens a modal dialog, Open returns only once that dialog
        ' closes; DoEvents then handles the messages Load queued.
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Other forms are closed from a copied list, since closing a form removes it from OpenForms;
    ''' this form is skipped if it is already disposed, as it is after lkExit_Click.
    ''' </summary>
    Friend Sub Close(ByVal form As Form)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot form Then f.Close()
        Next
        If Not form.IsDisposed Then form.Close()
    End Sub

    ''' <summary>
    ''' A field of the form (its controls, timers and lists).
    ''' </summary>
    Friend Function Field(Of T)(ByVal form As Object, ByVal name As String) As T
        ' Tries each type from the object's own up through its bases, a field before a property; a
        ' name found nowhere reaches a null type and throws.
        Dim type As Type = form.GetType()
        Do
            Dim f As FieldInfo = type.GetField(name, Hidden)
            If f IsNot Nothing Then Return DirectCast(f.GetValue(form), T)
            Dim p As PropertyInfo = type.GetProperty(name, Hidden)
            If p IsNot Nothing Then Return DirectCast(p.GetValue(form), T)
            type = type.BaseType
        Loop
    End Function

    ''' <summary>
    ''' Calls a handler the form wires (a timer's Tick, a row style), as its event would.
    ''' </summary>
    Friend Sub Raise(ByVal form As Object, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        ' Looked up on the object's own type only; the handler writes into e, which is where the
        ' caller reads its result.
        form.GetType().GetMethod(handler, Hidden).Invoke(form, New Object() {sender, e})
    End Sub

    Friend Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Answers each message box shown from now on (Mono's MessageBoxForm) and collects its text.
    ''' </summary>
    Friend Function WatchMessageBoxes(ByVal answer As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        ' A form timer ticks only while messages are pumped, and a modal box's own loop pumps
        ' them, so boxes the form's code waits on still get answered; the timer is never stopped.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' The DialogResult None check skips a box already answered but
                                   ' still visible, so each box is recorded once; setting
                                   ' DialogResult closes the modal box.
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Return texts
    End Function

    ''' <summary>
    ''' Waits until the condition holds, pumping the form's messages (and so its timers) meanwhile.
    ''' </summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        ' The condition is tried before any pumping and once more at the deadline; a timeout
        ' returns False instead of throwing, and an always-False condition makes this a plain
        ' pumping wait.
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            If condition() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return condition()
    End Function

    ''' <summary>
    ''' A blank image of known size, used as a stored photo that the tests can tell from the
    ''' placeholder by its dimensions.
    ''' </summary>
    Friend Function Png(ByVal width As Integer, ByVal height As Integer) As Byte()
        Using bmp As New Bitmap(width, height), ms As New IO.MemoryStream
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

End Module
