Imports System.Reflection

' Test helper: the controller stand-in in a network namespace of these tests' own (zalmevio, 10.197.19.0/24), and
' the comm module (004) connected to it in this process as CyteTec.exe runs it, on the tests' database (its
' module and members are the program's own, so they are reached by reflection). Runs as root; take
' /tmp/suite.lock around it (UDP 1973 and the namespaces are the machine's).
Public Class Controller
    Implements IDisposable

    Public Const NAME As String = "zalmevio"
    Public Const IP As String = "10.197.19.2"

    Private ReadOnly commModule As CyteTec.CyteTecModuleForm
    Private ReadOnly socket As Type = GetType(CyteTec.CyteTecModuleForm).Assembly.GetType("CyteTec.modAsyncClientSocket")

    ''' <summary>
    ''' Starts the controller and connects the comm module to it; the program's database connection must be open.
    ''' </summary>
    Public Sub New()
        Script("down", NAME)
        Script("up", NAME, "--net", "10.197.19", "--", "--port3", "5000")
        For Each pair As String() In {New String() {"gIP", IP}, New String() {"gPort", "5000"}, New String() {"gSystemWorkID", "1"},
                                      New String() {"gDeviceID", "1"}, New String() {"gDeviceType", "CD4X"}}
            socket.GetField(pair(0)).SetValue(Nothing, pair(1))
        Next
        commModule = New CyteTec.CyteTecModuleForm
        Run("StartCommunication")
        Assert.True(Map.WaitFor(Function()
                                    Run("CheckConnection")
                                    Return CBool(socket.GetField("socketConnection").GetValue(Nothing))
                                End Function, 20))
        Run("CheckConnection")
    End Sub

    Private Sub Run(ByVal method As String)
        GetType(CyteTec.CyteTecModuleForm).GetMethod(method, Map.Hidden).Invoke(commModule, Nothing)
    End Sub

    ''' <summary>
    ''' The comm module's pass over the queued rows: it sends them to the controller and marks them.
    ''' </summary>
    Public Sub SendQueued()
        Run("MakeSendData")
    End Sub

    ''' <summary>
    ''' The commands the controller received, as its log lines "COMMAND count=.. size=.. data=HEX".
    ''' </summary>
    Public Function Received(ByVal strCommand As String) As String()
        Dim lines As String() = IO.File.ReadAllLines("/tmp/controller-" & NAME & "/controller.log")
        Return lines.Where(Function(l) l.Contains(" > " & strCommand & " ")).Select(Function(l) l.Substring(l.IndexOf(" > ") + 3)).ToArray()
    End Function

    Private Shared Sub Script(ByVal ParamArray args As String())
        Dim psi As New ProcessStartInfo("bash", """" & OutputFolder() & "/../stubs/Controller/netns.sh"" " & String.Join(" ", args))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        socket.GetMethod("Disconnect").Invoke(Nothing, Nothing)
        commModule.Dispose()
        Script("down", NAME)
    End Sub

End Class
