Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: the biometric comm module started as GalviVo.exe "<model>" "<device ID>" "<IP>" "<port>" starts, from a
' folder holding the language file and a Setup.xml that names the tests' database; readers at 127.0.23.x (a TCP
' listener each, on a port the system picks); queued rows and the waits for their status.
Friend Module CommModule
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "GalviVoTests"

    ''' <summary>A new database from Database/Schema.sql with these rows.</summary>
    Friend Sub NewDatabase(ParamArray ByVal rows() As String)
        DatabaseHelper.DisconnectDatabase()
        Global.SqlServer.Database.Drop(DatabaseName)
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, schema & vbLf & String.Join(vbLf, rows), Console.Error))
    End Sub

    Friend Sub Insert(ByVal sql As String)
        Assert.Equal(0, Global.SqlServer.Database.RunScript(DatabaseName, sql, Console.Error))
    End Sub

    ''' <summary>Starts the module with these arguments: My.Application's main form (the default instance), shown.</summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.GalviVo.CyteTecModuleFormBioMetrics
        Dim folder As String = IO.Path.Combine(OutputFolder(), "GalviVoTests")
        IO.Directory.CreateDirectory(folder)
        IO.File.Copy(IO.Path.Combine(OutputFolder(), "English.xml"), IO.Path.Combine(folder, "English.xml"), True)
        IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "Setup.xml")).Replace("<name>AccessControl</name>", "<name>" & DatabaseName & "</name>"))
        mono_runtime_set_main_args(1, {IO.Path.Combine(folder, "GalviVo.exe")})
        Dim app As Global.GalviVo.My.MyApplication = Global.GalviVo.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.GalviVo.CyteTecModuleFormBioMetrics = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Ends the module: its timer (made with no container) stopped, the form and its default instance gone.</summary>
    Friend Sub Close(ByVal form As Global.GalviVo.CyteTecModuleFormBioMetrics)
        If form Is Nothing Then Return
        form.tmrPacket.Stop()
        form.Dispose()
        Global.GalviVo.My.MyProject.Forms.CyteTecModuleFormBioMetrics = Nothing
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>A listener at this address (the reader answering), on a port the system picks.</summary>
    Friend Function Listen(ByVal ip As String, Optional ByVal port As Integer = 0) As TcpListener
        Dim listener As New TcpListener(IPAddress.Parse(ip), port)
        listener.Start()
        Return listener
    End Function

    Friend Function PortOf(ByVal listener As TcpListener) As Integer
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    ''' <summary>Queues a command for the readers at this address, as the card-holder program does.</summary>
    Friend Sub Queue(ByVal ip As String, ByVal command As String, ByVal personID As String, ByVal card As String, ByVal name As String, ByVal password As String, ByVal regUnreg As String)
        CommunicationFunctions.InsertUploadDataToDevice("1", "1", "127.0.0.1", ip, command, personID, card, name, password, regUnreg, "", "SW")
    End Sub

    ''' <summary>Runs the message loop (the module's ticks) until no row waits, then the rows' command, status and result.</summary>
    Friend Function Results() As String()
        Dim until As DateTime = DateTime.Now.AddSeconds(30)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until AndAlso CInt(DatabaseHelper.cmdExcuteScalar("SELECT COUNT(*) FROM Comm_Send_Packet WHERE PacketStatus = N'SW'")) > 0
        Return Rows("SELECT PacketCommand, PacketStatus, PacketResult FROM Comm_Send_Packet ORDER BY PacketIDX")
    End Function

End Module
