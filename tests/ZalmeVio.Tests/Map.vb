Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Test helpers: a database of the tests' own, the graphic map started as 006 starts it, what its user does with
' the mouse, the windows and message boxes it opens, and the pictures it shows.
Friend Module Map

    Friend Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Friend Const DatabaseName As String = "ZalmeVioTests"

    ''' <summary>
    ''' A new database from Database/Schema.sql and the given rows, and the settings a program reads from Setup.xml
    ''' pointed at it.
    ''' </summary>
    Friend Sub NewDatabase(ByVal ParamArray rows As String())
        DatabaseHelper.DisconnectDatabase()
        Common.gLanguage = "English.xml"
        Common.gDatabaseServer = "localhost"
        Common.gDatabaseName = DatabaseName
        Common.gDatabaseLoginID = "sa"
        Common.gDatabaseLoginPassword = "sa"
        Common.gLoginID = ""
        Dim server As Type = Reflection.Assembly.LoadFrom(OutputFolder() & "/SqlServer.exe").GetType("SqlServer.Database")
        server.GetMethod("Drop").Invoke(Nothing, New Object() {DatabaseName})
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(OutputFolder(), "..", "Database", "Schema.sql"))
        Assert.Equal(0, server.GetMethod("RunScript").Invoke(Nothing, New Object() {DatabaseName, schema & vbLf & String.Join(vbLf, rows) & vbLf & "GO", Console.Error}))
    End Sub

    Private Function Command(ByVal cn As OleDb.OleDbConnection, ByVal sql As String, ByVal values As Object()) As OleDb.OleDbCommand
        Dim cmd As New OleDb.OleDbCommand(sql, cn)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function

    Private Function Connection() As OleDb.OleDbConnection
        Dim cn As New OleDb.OleDbConnection("Provider=SQLOLEDB.1;Password=sa;User ID=sa;Initial Catalog=" & DatabaseName & ";Data Source=localhost")
        cn.Open()
        Return cn
    End Function

    Friend Sub Execute(ByVal sql As String, ByVal ParamArray values As Object())
        Using cn As OleDb.OleDbConnection = Connection(), cmd As OleDb.OleDbCommand = Command(cn, sql, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The rows of a query, each as its values joined by "|".
    ''' </summary>
    Friend Function Rows(ByVal sql As String) As String()
        Dim dt As New DataTable
        Using cn As OleDb.OleDbConnection = Connection(), da As New OleDb.OleDbDataAdapter(sql, cn)
            da.Fill(dt)
        End Using
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) Convert.ToString(v)))).ToArray()
    End Function

    ''' <summary>
    ''' A controller event as the comm module stores it for the monitors, stamped now.
    ''' </summary>
    Friend Sub AddEvent(ByVal strType As String, ByVal strStatus As String, ByVal strArea As String, ByVal strFloor As String, Optional ByVal stamp As DateTime = Nothing)
        If stamp = Nothing Then stamp = DateTime.Now
        Execute("INSERT INTO Log_Device_Normal_View (LogDate, LogTime, LogType, LogStatus, LogStatusName, LogSystemWorkID, LogDeviceID, LogDeviceName, LogDoorName," &
                " LogLocationArea, LogLocationFloor, LogRFID, LogPersonLastName, LogCompanyName, LogDepartmentName, LastUpdateDateTime)" &
                " VALUES (?, ?, ?, ?, ?, '1', '1', 'Controller 1', 'Front Door', ?, ?, '12345678', 'Kim', 'Acme', 'Sales', ?)",
                Format(stamp, "yyyyMMdd"), Format(stamp, "HHmmss"), strType, strStatus, "Event " & strType & "-" & strStatus, strArea, strFloor, Format(stamp, "yyyyMMddHHmmss"))
    End Sub

    ''' <summary>
    ''' A saved map, as the definition tab saves it: its floor plan, icon size 2, enabled, and its icons.
    ''' </summary>
    Friend Sub AddMap(ByVal strArea As String, ByVal strFloor As String, ByVal ParamArray icons As String())
        Execute("INSERT INTO System_Map_Master (MapLocationArea, MapLocationFloor, MapImageWidth, MapImageHeight, MapIconSize, MapSizeMode, MapEnable, MapImage)" &
                " VALUES (?, ?, 400, 300, 2, '0', '0', ?)", strArea, strFloor, Png(400, 300))
        Dim strIDX As String = Rows("SELECT MAX(IDX) FROM System_Map_Master").Single()
        For Each icon As String In icons
            Dim f As String() = icon.Split("|"c)
            Execute("INSERT INTO System_Map_Detail (IDX, MapLocationArea, MapLocationFloor, MapItemType, MapItemPositionX, MapItemPositionY, SystemWorkID, DeviceID, ItemID, ExpBoardType, ExpBoardIndex)" &
                    " VALUES (?, ?, ?, ?, 40, 40, '1', '1', ?, '', '')", CInt(strIDX), strArea, strFloor, f(0), f(1))
        Next
    End Sub

    ''' <summary>
    ''' Makes this process look started as "bin/ZalmeVio.exe args" (Application.StartupPath, My.Application's
    ''' command line), then creates the main form as My.Application does and shows it, which runs its Load.
    ''' </summary>
    Friend Function Open(ByVal ParamArray args As String()) As Global.ZalmeVio.ZalmeVio
        Dim argv As New List(Of String) From {OutputFolder() & "/ZalmeVio.exe"}
        argv.AddRange(args)
        mono_runtime_set_main_args(argv.Count, argv.ToArray())
        Dim app As WindowsFormsApplicationBase = Global.ZalmeVio.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", Hidden).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As Global.ZalmeVio.ZalmeVio = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Sub Close(ByVal form As Form)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot form Then f.Close()
        Next
        If Not form.IsDisposed Then form.Close()
    End Sub

    ''' <summary>
    ''' A private field of the form.
    ''' </summary>
    Friend Function Field(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetField(name, Hidden).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Calls a method the control or form holds (an On... event raiser, a handler), as its event would.
    ''' </summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal ParamArray args As Object())
        target.GetType().GetMethod(method, Hidden, Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(target, args)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A double click on the focused row of a grid control's rows.
    ''' </summary>
    Friend Sub DoubleClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer)
        DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rowHandle
        Raise(grid.Controls.OfType(Of DataGridView).First(), "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A left click on a cell of a grid control, through the grid's own mouse handling.
    ''' </summary>
    Friend Sub ClickCell(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer, ByVal fieldName As String)
        Dim rows As DataGridView = grid.Controls.OfType(Of DataGridView).First()
        Dim column As Integer = rows.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = fieldName).Index
        Dim cell As Rectangle = rows.GetCellDisplayRectangle(column, rowHandle, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        Raise(rows, "OnMouseDown", e)
        Raise(rows, "OnMouseUp", e)
        Raise(rows, "OnClick", e)
    End Sub

    ''' <summary>
    ''' A mouse button pressed on a map icon with the cursor at one point of the screen and let go at another.
    ''' </summary>
    Friend Sub PressAndRelease(ByVal icon As Control, ByVal down As Point, ByVal up As Point, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Cursor.Position = down
        Raise(icon, "OnMouseDown", New MouseEventArgs(button, 1, 5, 5, 0))
        Cursor.Position = up
        Raise(icon, "OnMouseUp", New MouseEventArgs(button, 1, 5, 5, 0))
    End Sub

    Friend Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Does something with the first window of the kind that opens from now on (a dialog waiting for its user).
    ''' </summary>
    Friend Sub WhenShown(ByVal kind As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Visible AndAlso kind(o))
                               If f Is Nothing Then Return
                               t.Stop()
                               action(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Types a file's path in an open-file dialog (Mono's dialog window) and presses its Open button.
    ''' </summary>
    Friend Sub ChooseFile(ByVal dialogWindow As Form, ByVal path As String)
        Dim dialog As FileDialog = DirectCast(dialogWindow.GetType().GetField("owner", Hidden).GetValue(dialogWindow), FileDialog)
        DirectCast(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = path
        GetType(FileDialog).GetMethod("OnClickOpenSaveButton", Hidden).Invoke(dialog, New Object() {Nothing, EventArgs.Empty})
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

    Friend Function Png(ByVal width As Integer, ByVal height As Integer) As Byte()
        Using bmp As New Bitmap(width, height), ms As New IO.MemoryStream
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.LightSteelBlue)
            End Using
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Whether a map icon shows the program's picture of that name (one of its embedded state pictures).
    ''' </summary>
    Friend Function Shows(ByVal icon As PictureBox, ByVal picture As String) As Boolean
        If icon.Image Is Nothing Then Return False
        Using expected As New Bitmap(GetType(Global.ZalmeVio.ZalmeVio), picture & ".png")
            Dim shown As Bitmap = DirectCast(icon.Image, Bitmap)
            If shown.Size <> expected.Size Then Return False
            For y As Integer = 0 To expected.Height - 1
                For x As Integer = 0 To expected.Width - 1
                    If shown.GetPixel(x, y) <> expected.GetPixel(x, y) Then Return False
                Next
            Next
        End Using
        Return True
    End Function

End Module
