Imports System.Reflection
Imports ACU_Network_And_Firmware_Mgt_Tool

' Starts the tool's main form the way My.Application does (Startup, then OnCreateMainForm, then the form shown),
' and stops it without closing it: closing runs End, which would end the test run.
Friend Module ToolForm
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Friend Function Start() As frmDNXFWDN
        Dim app As ACU_Network_And_Firmware_Mgt_Tool.My.MyApplication = ACU_Network_And_Firmware_Mgt_Tool.My.MyProject.Application
        Dim args As New ApplicationServices.StartupEventArgs(New System.Collections.ObjectModel.ReadOnlyCollection(Of String)(New String() {}))
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartup", Hidden).Invoke(app, New Object() {args})
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim form As frmDNXFWDN = GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Function Field(ByVal form As frmDNXFWDN, ByVal name As String) As Object
        Return GetType(frmDNXFWDN).GetField(name, Hidden).GetValue(form)
    End Function

    ''' <summary>Runs a handler the way its event would (the grid's click, the file dialog's OK).</summary>
    Friend Sub Raise(ByVal form As frmDNXFWDN, ByVal handler As String, ByVal e As EventArgs)
        GetType(frmDNXFWDN).GetMethod(handler, Hidden).Invoke(form, New Object() {form, e})
    End Sub

    ''' <summary>Lets the form's timers and the receive thread work until the condition holds.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Date.Now < until
        Return condition()
    End Function

    ''' <summary>Searches the stand-in by its IP, waits for its row and picks it, as a click on the row does.</summary>
    Friend Sub SearchAndPick(ByVal form As frmDNXFWDN)
        form.chkIPSearch.Checked = True
        form.txtIPSearch.Text = ControllerStandIn.IP
        form.btnSearchDevice.PerformClick()
        WaitFor(Function() form.gvControllerList.DataRowCount > 0)
        form.gvControllerList.FocusedRowHandle = 0
        Raise(form, "GrdSrchControllers_Click", EventArgs.Empty)
    End Sub

    ''' <summary>Closes each message box as it opens (the OK a user gives).</summary>
    Friend Function AnswerMessageBoxes() As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not TypeOf f Is frmDNXFWDN Then f.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Friend Sub [Stop](ByVal form As frmDNXFWDN)
        DirectCast(Field(form, "startReceive"), Threading.Thread).Abort()
        DirectCast(Field(form, "myUDPClient"), Net.Sockets.UdpClient).Close()
        Dim socket = DirectCast(Field(form, "aSocket"), Net.Sockets.Socket)
        If socket IsNot Nothing Then socket.Close()
        form.Hide()
        form.Dispose()
    End Sub
End Module
