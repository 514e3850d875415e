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

    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(DeviceScreen).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>A file of bin/, named relative to Application.StartupPath, as the programs name their files.</summary>
    Friend Function FromStartupPath(ByVal strFile As String) As String
        Dim depth As Integer = Application.StartupPath.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries).Length
        Return String.Concat(Enumerable.Repeat("../", depth)) & OutputFolder().TrimStart("/"c) & "/" & strFile
    End Function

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

    ''' <summary>A click on a control, as the user gives it.</summary>
    Friend Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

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

    Friend Function Scalar(ByVal strSQL As String) As String
        Return Convert.ToString(DatabaseHelper.cmdExcuteScalar(strSQL))
    End Function

    Friend Function Rows(ByVal strSQL As String) As String()
        Return DatabaseHelper.cmdGetDataTable(strSQL).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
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

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
        End Sub
    End Class

    ''' <summary>Fills in the Login dialog when it opens and presses OK.</summary>
    Friend Sub LogInWhenAsked(ByVal id As String, ByVal password As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim frmLogin As Form = Application.OpenForms.OfType(Of Login).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                               If frmLogin Is Nothing Then Return
                               t.Stop()
                               frmLogin.Controls.Find("teUserID", True)(0).Text = id
                               frmLogin.Controls.Find("tePassword", True)(0).Text = password
                               CType(frmLogin.Controls.Find("btOK", True)(0), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

End Module
