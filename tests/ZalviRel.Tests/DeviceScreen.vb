Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: a fresh database from Database/Schema.sql, the device screen started as 006 starts ZalviRel.exe,
' clicks on its controls, and the message boxes it shows.
Friend Module DeviceScreen
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "ZalviRelTests"

    ' A controller with its default rows, as a saved one has them (VC4, four doors).
    Friend ReadOnly Controller() As String = {
        "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DeviceSubnet, DeviceGateway, DeviceMAC, DevicePort, DeviceWebPort, DeviceType, DevicePassword, DeviceLocalID, DeviceGlobalID, DeviceDoorControlType, DeviceEventOverwrite, ExpansionBoardUse, DeviceMemo) " &
        "VALUES (N'1', N'001', N'1', N'Lobby', N'10.197.15.2', N'255.255.255.0', N'10.197.15.1', N'02-00-00-00-00-01', N'2005', N'80', N'VC4', N'12345678', N'001', N'1', N'0', N'0', N'0000', N'')"}

    ''' <summary>The settings a program reads from Setup.xml, on a new database of the tests' own.</summary>
    Friend Sub NewDatabase(ParamArray ByVal rows() As String)
        DatabaseHelper.DisconnectDatabase()
        Common.gLanguage = FromStartupPath("English.xml")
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
    ''' Starts the screen as ZalviRel.exe "id password" does: the command line, then My.Application's main form,
    ''' shown, and its device list loaded (tmrShowDeviceList).
    ''' </summary>
    Friend Function Start(ParamArray ByVal args() As String) As Global.ZalviRel.DNXInfoSetup
        Dim app As Global.ZalviRel.My.MyApplication = Global.ZalviRel.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.ZalviRel.DNXInfoSetup = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Assert.True(WaitFor(Function() Not form.tmrShowDeviceList.Enabled))
        Return form
    End Function

    ''' <summary>Picks the node of the device tree with this text (at any depth), as a click on it does.</summary>
    Friend Sub Pick(ByVal form As Global.ZalviRel.DNXInfoSetup, ByVal text As String)
        Dim node As TreeNode = AllNodes(form.tvwDeviceList.Nodes).First(Function(n) n.Text = text)
        form.tvwDeviceList.SelectedNode = node
        Application.DoEvents()
    End Sub

    Friend Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Now < until
        Return False
    End Function

End Module
