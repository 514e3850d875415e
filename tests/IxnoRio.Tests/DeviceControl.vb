Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Collections.ObjectModel
Imports DevExpress.XtraGrid.Views.Grid

' Test helpers: a database of the tests' own with one controller and its door, lock, output and inputs, device
' monitoring and control started as the program starts it, its members, grids and buttons, the windows and
' message boxes it opens.
Friend Module DeviceControl

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "IxnoRioTests"
    Friend Const ControllerIP As String = "10.197.18.2"

    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(DeviceControl).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>
    ''' A new database from Database/Schema.sql with the site (Seed), and the settings a program reads from
    ''' Setup.xml pointed at it; no saved grid layouts.
    ''' </summary>
    Friend Sub NewDatabase()
        Dim server As Type = Reflection.Assembly.LoadFrom(OutputFolder() & "/SqlServer.exe").GetType("SqlServer.Database")
        server.GetMethod("Drop").Invoke(Nothing, New Object() {DatabaseName})
        Dim errors As New IO.StringWriter
        server.GetMethod("RunScript").Invoke(Nothing, New Object() {DatabaseName, IO.File.ReadAllText(OutputFolder() & "/../Database/Schema.sql"), errors})
        If errors.ToString() <> "" Then Console.Error.WriteLine(errors.ToString())
        CyteTecon.Common.gLanguage = "English.xml"
        CyteTecon.Common.gDatabaseServer = "localhost"
        CyteTecon.Common.gDatabaseName = DatabaseName
        CyteTecon.Common.gDatabaseLoginID = "sa"
        CyteTecon.Common.gDatabaseLoginPassword = "sa"
        CyteTecon.Common.gLoginID = ""
        If IO.Directory.Exists(OutputFolder() & "/GridLayout") Then
            For Each f As String In IO.Directory.GetFiles(OutputFolder() & "/GridLayout", "IxnoRio_*")
                IO.File.Delete(f)
            Next
        End If
        Seed()
    End Sub

    ''' <summary>
    ''' Controller 1 (its comm module marked running, so the form starts none) with, in Lobby 1F: the Front Door
    ''' (contact input 1, relay output 1, readers 1 and 2), the door lock Back Lock on relay board 0, the output
    ''' Siren (3) and the inputs Smoke Sensor (5) and Window (input board 0, input 1).
    ''' </summary>
    Private Sub Seed()
        Execute("INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DevicePort, DeviceType) VALUES ('1', '1', 'Controller 1', ?, '5000', 'VC4')", ControllerIP)
        Execute("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceType, ConnectionStatus, CommunicationStatus, CommActivated)" &
                " VALUES ('1', '1', 'Controller 1', ?, 'VC4', '1', '1', '1')", ControllerIP)
        SetStatus("0000000000000000", "0000", "00000000", "0000", "0000000000000000")
        Execute("INSERT INTO System_Device_Door (SystemWorkID, DeviceID, DoorID, DoorName, DoorLocationArea, DoorLocationFloor, DoorEntryReader, DoorExitReader, DoorExit, DoorContact, DoorRelay, DoorEnable)" &
                " VALUES ('1', '1', '1', 'Front Door', 'Lobby', '1F', '1', '2', '2', '1', '1', '1')")
        Execute("INSERT INTO System_Device_Output_Exp (SystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputEnable)" &
                " VALUES ('1', '1', '1', '0', '2', 'Back Lock', 'Lobby', '1F', '1', '1')")
        Execute("INSERT INTO System_Device_Output (SystemWorkID, DeviceID, OutputID, OutputName, OutputLocationArea, OutputLocationFloor, OutputType, OutputEnable) VALUES ('1', '1', '3', 'Siren', 'Lobby', '1F', '2', '1')")
        Execute("INSERT INTO System_Device_Input (SystemWorkID, DeviceID, InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputEnable)" &
                " VALUES ('1', '1', '5', '0', '0', 'Smoke Sensor', 'Lobby', '1F', '0', '1')")
        Execute("INSERT INTO System_Device_Input_Exp (SystemWorkID, DeviceID, ExpBoardType, ExpBoardIndex, InputID, InputStatusType, InputOPType, InputName, InputLocationArea, InputLocationFloor, InputType, InputEnable)" &
                " VALUES ('1', '1', '0', '0', '1', '10', '0', 'Window', 'Lobby', '1F', '0', '1')")
    End Sub

    ''' <summary>
    ''' The controller's status as its comm module stores it: main inputs (4 states), main inputs (2 states),
    ''' main outputs, arming by reader, relay board 0's outputs.
    ''' </summary>
    Friend Sub SetStatus(ByVal strInput4 As String, ByVal strInput2 As String, ByVal strOutput As String, ByVal strArm As String, ByVal strRelayBoard As String)
        Execute("UPDATE Comm_Device_Status SET Log4Status = ?, Log2Status = ?, LogOutputStatus = ?, LogArmStatus = ?, LogExpREOutputStatus1 = ?, LogExpREOutputStatus2 = '0000000000000000'," &
                " LogExpAEInput4Status1 = '0000000000000000', LogExpAEInput4Status2 = '0000000000000000', LogExpAEInput2Status1 = '0000', LogExpAEInput2Status2 = '0000'," &
                " LogExpREInput2Status1 = '0000', LogExpREInput2Status2 = '0000'", strInput4, strInput2, strOutput, strArm, strRelayBoard)
    End Sub

    ''' <summary>
    ''' A folder holding bin/'s programs (links to them) and their database folder, beside a Setup.xml that
    ''' names the tests' database: a program started from there runs as from bin/, on that database.
    ''' </summary>
    Friend Function ProgramFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ixnorio-tests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim links As New ProcessStartInfo("ln", "-s " & String.Join(" ", IO.Directory.GetFileSystemEntries(OutputFolder()).Where(Function(f) IO.Path.GetFileName(f) <> "Setup.xml").Select(Function(f) """" & f & """")) & " """ & folder & """")
        links.UseShellExecute = False
        Process.Start(links).WaitForExit()
        IO.File.WriteAllText(IO.Path.Combine(folder, "Setup.xml"), IO.File.ReadAllText(OutputFolder() & "/Setup.xml").Replace("<name>AccessControl</name>", "<name>" & DatabaseName & "</name>"))
        Return folder
    End Function

    ''' <summary>
    ''' Removes a ProgramFolder: its links, not what they point at.
    ''' </summary>
    Friend Sub RemoveProgramFolder(ByVal folder As String)
        Dim remove As New ProcessStartInfo("rm", "-rf " & folder)
        remove.UseShellExecute = False
        Process.Start(remove).WaitForExit()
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

    ''' <summary>
    ''' The rows a query returns, each as its values joined by "|".
    ''' </summary>
    Friend Function Rows(ByVal sql As String) As String()
        Dim dt As New DataTable
        Using cn As New OleDb.OleDbConnection("Provider=SQLOLEDB.1;Password=sa;User ID=sa;Initial Catalog=" & DatabaseName & ";Data Source=localhost")
            cn.Open()
            Using da As New OleDb.OleDbDataAdapter(sql, cn)
                da.Fill(dt)
            End Using
        End Using
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) v.ToString()))).ToArray()
    End Function

    ''' <summary>
    ''' Makes this process look started as "bin/IxnoRio.exe args" (Application.StartupPath, My.Application's
    ''' command line), then creates the main form as My.Application does and shows it, which runs its Load.
    ''' </summary>
    Friend Function Open(ByVal ParamArray args As String()) As Global.IxnoRio.IxnoRio
        Dim argv As New List(Of String) From {OutputFolder() & "/IxnoRio.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        Dim myProject As Type = GetType(Global.IxnoRio.IxnoRio).Assembly.GetType("IxnoRio.My.MyProject")
        Dim app As ApplicationServices.WindowsFormsApplicationBase = myProject.GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.IxnoRio.IxnoRio = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Sub Close(ByVal form As Form)
        StopWatchingMessageBoxes()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot form Then f.Close()
        Next
        If Not form.IsDisposed Then form.Close()
    End Sub

    ''' <summary>
    ''' A field of the form (its controls, grids and timers).
    ''' </summary>
    Friend Function Field(Of T)(ByVal form As Object, ByVal name As String) As T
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
    ''' Calls a handler the form wires (a row style), as its event would.
    ''' </summary>
    Friend Sub Raise(ByVal form As Object, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        form.GetType().GetMethod(handler, Hidden).Invoke(form, New Object() {sender, e})
    End Sub

    Friend Function Grid(ByVal form As Object, ByVal name As String) As GridView
        Return Field(Of GridView)(form, name)
    End Function

    ''' <summary>
    ''' Presses a button or link of the form: its Click, which the form handles.
    ''' </summary>
    Friend Sub Click(ByVal form As Object, ByVal name As String)
        Dim control As Control = Field(Of Control)(form, name)
        control.GetType().GetMethod("OnClick", Hidden).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Selects just these rows of a grid, as Ctrl-clicks would.
    ''' </summary>
    Friend Sub SelectRows(ByVal view As GridView, ByVal ParamArray rowHandles As Integer())
        view.ClearSelection()
        For Each rowHandle As Integer In rowHandles
            view.SelectRow(rowHandle)
        Next
    End Sub

    ''' <summary>
    ''' Clicks a cell: its row alone is selected, the cell takes the focus, then the grid's click reaches the view's Click.
    ''' </summary>
    Friend Sub ClickCell(ByVal view As GridView, ByVal rowHandle As Integer, ByVal fieldName As String)
        SelectRows(view, rowHandle)
        view.FocusedRowHandle = rowHandle
        view.FocusedColumn = view.Columns(fieldName)
        Dim shown As Control = view.GridControl.Controls(0)
        shown.GetType().GetMethod("OnClick", Hidden).Invoke(shown, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Friend Function RowOf(ByVal view As GridView, ByVal fieldName As String, ByVal value As String) As Integer
        For i As Integer = 0 To view.DataRowCount - 1
            If value.Equals(view.GetRowCellValue(i, fieldName)) Then Return i
        Next
        Return -1
    End Function

    Friend Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Answers each message box shown from now on (Mono's MessageBoxForm) and collects its text.
    ''' </summary>
    Friend Function WatchMessageBoxes(ByVal answer As DialogResult) As List(Of String)
        StopWatchingMessageBoxes()
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        watcher = t
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Return texts
    End Function

    Private watcher As Timer

    Friend Sub StopWatchingMessageBoxes()
        If watcher IsNot Nothing Then watcher.Dispose()
        watcher = Nothing
    End Sub

    ''' <summary>
    ''' Waits until the condition holds, pumping the form's messages (and so its timers) meanwhile.
    ''' </summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            If condition() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return condition()
    End Function

End Module
