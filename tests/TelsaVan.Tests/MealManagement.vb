Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

' Test helpers: the meal management program run as its own process (its refusals end it with End), in a folder
' of its own whose Setup.xml names the tests' database; the calls it makes, as Mono's trace prints them; its
' windows on the X display, closed as a user closes them.
Friend Module MealManagement

    Friend Const DatabaseName As String = "TelsaVanTests"

    ' The calls whose entry (with the arguments) and result the trace prints.
    Private Const Traced As String = "M:CyteTecon.Login:AutoLogin,M:CyteTecon.CommonFunctions:CheckUserAccountPermissioin," &
        "M:System.Windows.Forms.Form:ShowDialog,M:Microsoft.VisualBasic.Interaction:MsgBox," &
        "M:Microsoft.VisualBasic.CompilerServices.ProjectData:EndApp"

    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(MealManagement).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>A new database from Database/Schema.sql with the statements given; this process connected to it.</summary>
    Friend Sub NewDatabase(ParamArray ByVal statements() As String)
        DatabaseHelper.DisconnectDatabase()
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = DatabaseName
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema & vbLf & String.Join(vbLf, statements), Console.Error))
        DatabaseHelper.ConnectDatabase()
    End Sub

    Friend Function Count(ByVal sql As String) As Integer
        Return CInt(DatabaseHelper.cmdExcuteScalar(sql))
    End Function

    ''' <summary>A run of TelsaVan.exe: the process and the lines its trace printed.</summary>
    Friend Class Program
        Implements IDisposable

        Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Private ReadOnly lines As New List(Of String)
        Friend ReadOnly Process As Process

        ''' <summary>Starts TelsaVan.exe with the arguments, as it is started by hand.</summary>
        Friend Sub New(ParamArray ByVal args() As String)
            IO.Directory.CreateDirectory(folder)
            Dim files = IO.Directory.GetFiles(OutputFolder(), "*.dll").Where(Function(f) Not f.EndsWith(".Tests.dll")).Select(Function(f) IO.Path.GetFileName(f))
            For Each f As String In files.Concat({"TelsaVan.exe", "TelsaVan.exe.config", "SqlServer.exe", "English.xml"})
                IO.File.Copy(IO.Path.Combine(OutputFolder(), f), IO.Path.Combine(folder, f))
            Next
            IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "Setup.xml")).Replace("<name>AccessControl</name>", "<name>" & DatabaseName & "</name>"))
            ' The database files of the program's SQL stand-in (data/ beside it) are the tests' own.
            Process.Start("ln", "-s """ & Global.SqlServer.Database.DataFolder & """ """ & folder & "/data""").WaitForExit()
            Dim psi As New ProcessStartInfo("mono", "--trace=" & Traced & " """ & folder & "/TelsaVan.exe"" " & String.Join(" ", args))
            psi.UseShellExecute = False
            psi.RedirectStandardOutput = True
            psi.RedirectStandardError = True
            psi.EnvironmentVariables("MONO_IOMAP") = "all"
            Process = New Process With {.StartInfo = psi}
            AddHandler Process.OutputDataReceived, Sub(s, e)
                                                      If e.Data Is Nothing Then Return
                                                      SyncLock lines
                                                          lines.Add(e.Data)
                                                      End SyncLock
                                                  End Sub
            Process.Start()
            Process.BeginOutputReadLine()
            Process.BeginErrorReadLine()
        End Sub

        ''' <summary>The traced calls so far, in order: "Name(argument, ...)" on entry, "Name = result" on return.</summary>
        Friend Function Calls() As List(Of String)
            Dim found As New List(Of String)
            SyncLock lines
                For Each line As String In lines
                    Dim m As Match = Regex.Match(line, "(ENTER|LEAVE): (?:\(wrapper[^)]*\) )?[\w.]+:(\w+) \([^)]*\)(.*)$")
                    If Not m.Success OrElse line.Contains("(wrapper") Then Continue For
                    If m.Groups(1).Value = "LEAVE" Then
                        found.Add(m.Groups(2).Value & " = " & m.Groups(3).Value.Replace("result=", ""))
                    Else
                        Dim arguments = Regex.Matches(m.Groups(3).Value, "\[STRING:[^:]*:([^\]]*)\]|\[([\w.]+)(?: [\w.]+|:0x\w+)\]").Cast(Of Match).Select(Function(a) a.Groups(1).Value & a.Groups(2).Value)
                        found.Add(m.Groups(2).Value & "(" & String.Join(", ", arguments) & ")")
                    End If
                Next
            End SyncLock
            Return found
        End Function

        ''' <summary>Waits until the call has been entered (a traced entry that begins so is among the calls).</summary>
        Friend Sub WaitForCall(ByVal entry As String)
            Dim until As Date = Now.AddSeconds(30)
            Do Until Calls().Any(Function(c) c.StartsWith(entry))
                Assert.True(Now < until AndAlso Not Process.HasExited, "no call " & entry & " in: " & String.Join(" | ", Calls()))
                Threading.Thread.Sleep(100)
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not Process.HasExited Then Process.Kill()
            Process.WaitForExit()
            IO.Directory.Delete(folder, True)
        End Sub
    End Class

    ' The X display the tests run on (Xvfb), through libX11: the program's top-level windows by title, and the
    ' window manager's close request (WM_DELETE_WINDOW), which the program's toolkit takes as the title bar's close box.
    <StructLayout(LayoutKind.Sequential, Size:=192)>
    Private Structure XClientMessageEvent
        Public type As Integer
        Public serial As IntPtr
        Public sendEvent As Integer
        Public display, window, messageType As IntPtr
        Public format As Integer
        Public data0, data1, data2, data3, data4 As IntPtr
    End Structure

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef name As IntPtr) As Integer
    Private Declare Function XFree Lib "libX11.so.6" (ByVal data As IntPtr) As Integer
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    Private Declare Function XSendEvent Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByRef e As XClientMessageEvent) As Integer

    ''' <summary>Closes the top-level window of this title, once it is there.</summary>
    Friend Sub CloseWindow(ByVal title As String)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Try
            Dim window As IntPtr = IntPtr.Zero
            Dim until As Date = Now.AddSeconds(30)
            Do While window = IntPtr.Zero
                Assert.True(Now < until, "no window " & title)
                Dim root, parent, children As IntPtr, n As Integer
                XQueryTree(display, XDefaultRootWindow(display), root, parent, children, n)
                For i As Integer = 0 To n - 1
                    Dim w As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size), name As IntPtr
                    If XFetchName(display, w, name) <> 0 Then
                        If Marshal.PtrToStringAnsi(name) = title Then window = w
                        XFree(name)
                    End If
                Next
                If children <> IntPtr.Zero Then XFree(children)
                If window = IntPtr.Zero Then Threading.Thread.Sleep(100)
            Loop
            Dim e As New XClientMessageEvent With {.type = 33, .window = window, .format = 32,
                .messageType = XInternAtom(display, "WM_PROTOCOLS", False), .data0 = XInternAtom(display, "WM_DELETE_WINDOW", False)}
            XSendEvent(display, window, False, IntPtr.Zero, e)
        Finally
            XCloseDisplay(display)
        End Try
    End Sub

End Module
