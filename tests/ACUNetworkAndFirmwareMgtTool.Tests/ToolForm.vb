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

    Friend Sub [Stop](ByVal form As frmDNXFWDN)
        DirectCast(Field(form, "startReceive"), Threading.Thread).Abort()
        DirectCast(Field(form, "myUDPClient"), Net.Sockets.UdpClient).Close()
        form.Hide()
    End Sub
End Module
