Imports CyteTec

' Test fixture: the controller stand-in in a network namespace of its own (ixnorio, 10.197.18.2, TCP port 5000),
' and the comm module of controller 1, run in the tests' process on the tests' database, which sends it the
' commands the form queues.
Public Class ControllerStandIn
    Implements IDisposable

    Public Const NAME As String = "ixnorio"
    Private ReadOnly Root As String = IO.Path.GetFullPath(DeviceControl.OutputFolder() & "/..")

    Public Sub New()
        Script("down", NAME)
        Script("up", NAME, "--net", "10.197.18", "--", "--port3", "5000")
    End Sub

    ''' <summary>
    ''' Connects the comm module to the controller, as its start does (the form's database must be open).
    ''' </summary>
    Public Sub ConnectModule()
        modAsyncClientSocket.gIP = DeviceControl.ControllerIP
        modAsyncClientSocket.gPort = "5000"
        modAsyncClientSocket.gSystemWorkID = "1"
        modAsyncClientSocket.gDeviceID = "1"
        modAsyncClientSocket.gDeviceType = "CD4X"
        Dim commModule As New CyteTecModuleForm
        commModule.StartCommunication()
        DeviceControl.WaitFor(Function()
                                  commModule.CheckConnection()
                                  Return modAsyncClientSocket.socketConnection
                              End Function)
        commModule.CheckConnection()
        mModule = commModule
        mLogStart = Log().Length
    End Sub

    Private mModule As CyteTecModuleForm
    Private mLogStart As Integer

    Private Function Log() As String()
        Return IO.File.ReadAllLines("/tmp/controller-" & NAME & "/controller.log")
    End Function

    ''' <summary>
    ''' One pass of the comm module: the queued rows go to the controller and are marked by its replies.
    ''' </summary>
    Public Sub Send()
        mModule.MakeSendData()
    End Sub

    Public Sub DisconnectModule()
        If mModule Is Nothing Then Return
        modAsyncClientSocket.Disconnect()
        mModule.Dispose()
        mModule = Nothing
    End Sub

    ''' <summary>
    ''' The commands the controller received since the module connected, as its log lines "COMMAND count=.. size=.. data=HEX".
    ''' </summary>
    Public Function Received(ByVal strCommand As String) As String()
        Return Log().Skip(mLogStart).Where(Function(l) l.Contains(" > " & strCommand & " ")).Select(Function(l) l.Substring(l.IndexOf(" > ") + 3)).ToArray()
    End Function

    Private Sub Script(ByVal ParamArray args As String())
        Dim psi As New ProcessStartInfo("bash", """" & Root & "/stubs/Controller/netns.sh"" " & String.Join(" ", args))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisconnectModule()
        Script("down", NAME)
    End Sub

End Class
