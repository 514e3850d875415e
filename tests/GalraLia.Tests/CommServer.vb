Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: the UC fingerprint comm server started as GalraLia.exe starts, on a database of the tests' own
' named in a Setup.xml of their own; terminals (TCP clients of its port 9870) and the lines they are sent.
Friend Module CommServer
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "GalraLiaTests"
    Friend Const Port As Integer = 9870

    ''' <summary>A new database from Database/Schema.sql with these rows.</summary>
    Friend Sub NewDatabase(ParamArray ByVal rows() As String)
        DatabaseHelper.DisconnectDatabase()
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema & vbLf & String.Join(vbLf, rows), Console.Error))
    End Sub

    ''' <summary>
    ''' Starts the server as GalraLia.exe does, from a folder holding the language file and a Setup.xml that names
    ''' the tests' database: My.Application's main form, shown, under the message loop's synchronization context.
    ''' </summary>
    Friend Function Start() As Global.GalraLia.GalraLia
        Dim folder As String = IO.Path.Combine(OutputFolder(), "GalraLiaTests")
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy(IO.Path.Combine(OutputFolder(), "English.xml"), IO.Path.Combine(folder, "English.xml"), True)
        IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "Setup.xml")).Replace("<name>AccessControl</name>", "<name>" & DatabaseName & "</name>"))
        mono_runtime_set_main_args(1, {IO.Path.Combine(folder, "GalraLia.exe")})
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())

        Dim app As Global.GalraLia.My.MyApplication = Global.GalraLia.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.GalraLia.GalraLia = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Ends the server without the tray: its timers (made with no container, so not ended with the form) stopped,
    ''' its port freed, its icon gone, the database closed.
    ''' </summary>
    Friend Sub Close(ByVal form As Global.GalraLia.GalraLia)
        form.tmrConnect.Stop()
        form.tmrPacket.Stop()
        If form.ucsAPI IsNot Nothing Then form.ucsAPI.ServerStop()
        form.NotifyIcon.Visible = False
        form.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>Runs the message loop until the condition holds (True) or the time is up (False).</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return False
    End Function

    Friend Function Listening() As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", Port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Friend Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    ''' <summary>A terminal: connects to the server, sends its ID, and keeps the lines it is sent.</summary>
    Friend Class Terminal
        Implements IDisposable

        Private ReadOnly client As New TcpClient
        Private ReadOnly received As New List(Of String)

        Public Sub New(ByVal id As Integer)
            client.Connect("127.0.0.1", Port)
            Dim stream As NetworkStream = client.GetStream()
            Send(id.ToString())
            Dim reader As New IO.StreamReader(stream)
            Dim t As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      Dim line As String = reader.ReadLine()
                                                      If line Is Nothing Then Exit Do
                                                      SyncLock received
                                                          received.Add(line)
                                                      End SyncLock
                                                  Loop
                                              Catch ex As Exception
                                              End Try
                                          End Sub) With {.IsBackground = True}
            t.Start()
        End Sub

        Public Sub Send(ByVal line As String)
            Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(line & vbLf)
            client.GetStream().Write(bytes, 0, bytes.Length)
        End Sub

        Public ReadOnly Property Lines As String()
            Get
                SyncLock received
                    Return received.ToArray()
                End SyncLock
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            client.Close()
        End Sub
    End Class

End Module
