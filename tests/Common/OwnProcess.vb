Imports System.Runtime.InteropServices

' Test helpers that the test projects of 009 and 011 share (each compiles this file in): a program run as a process of
' its own, and its message box closed as the user closes it.
Friend Module OwnProcess

    ''' <summary>
    ''' Runs the program (bin/<program>.exe) with these arguments as a program of its own: from a folder beside bin/ whose
    ''' Setup.xml names the tests' database (its programs and data/ are bin/'s). Remove the folder with RemoveProgramFolder.
    ''' </summary>
    Friend Function RunProgram(ByVal program As String, ByVal database As String, ParamArray ByVal args() As String) As Process
        Dim folder As String = ProgramFolder()
        If Not IO.Directory.Exists(folder) Then
            IO.Directory.CreateDirectory(folder)
            For Each f As String In IO.Directory.GetFileSystemEntries(OutputFolder()).Where(Function(e) IO.Path.GetFileName(e) <> "Setup.xml")
                symlink(f, IO.Path.Combine(folder, IO.Path.GetFileName(f)))
            Next
            IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(OutputFolder() & "/Setup.xml").Replace("<name>AccessControl</name>", "<name>" & database & "</name>"))
        End If
        Return Process.Start(New ProcessStartInfo("mono", """" & folder & "/" & program & ".exe"" " & String.Join(" ", args)) With {.UseShellExecute = False, .WorkingDirectory = folder})
    End Function

    Private Function ProgramFolder() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), GetType(OwnProcess).Assembly.GetName().Name & "-" & Process.GetCurrentProcess().Id)
    End Function

    ''' <summary>Removes RunProgram's folder: its links, not what they point at.</summary>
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

End Module
