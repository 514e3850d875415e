Imports System.IO
Imports System.Runtime.InteropServices

' Runs the controller stand-in (stubs/Controller) through its netns.sh with --pc: the controller in a network
' namespace of its own, the PC side in a second one where a broadcast reaches the controller alone. The quick
' setup only broadcasts, so a test lets the form work on the PC side: its thread joins that namespace, and the
' sockets it opens there (and the threads and programs it starts) stay there.
Friend Class ControllerStandIn
    Implements IDisposable

    Private Const Name As String = "evtetro"
    Friend Const Net As String = "10.197.25"
    Private Const CLONE_NEWNET As Integer = &H40000000

    <DllImport("libc", SetLastError:=True)>
    Private Shared Function setns(ByVal fd As Integer, ByVal nstype As Integer) As Integer
    End Function

    Public Sub New()
        Run("down " & Name)
        If Run("up " & Name & " --net " & Net & " --pc") <> 0 Then Throw New InvalidOperationException("controller stand-in did not start")
    End Sub

    ''' <summary>Runs act on this thread in the PC side's network namespace, then brings the thread back.</summary>
    Friend Sub OnPcSide(ByVal act As Action)
        Using home As New FileStream("/proc/thread-self/ns/net", FileMode.Open, FileAccess.Read),
              pc As New FileStream("/var/run/netns/" & Name & "-pc", FileMode.Open, FileAccess.Read)
            Join(pc)
            Try
                act()
            Finally
                Join(home)
            End Try
        End Using
    End Sub

    Private Shared Sub Join(ByVal ns As FileStream)
        If setns(ns.SafeFileHandle.DangerousGetHandle().ToInt32(), CLONE_NEWNET) <> 0 Then Throw New ComponentModel.Win32Exception(Marshal.GetLastWin32Error())
    End Sub

    Friend Function Log() As String
        Using stream As New FileStream("/tmp/controller-" & Name & "/controller.log", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Return New StreamReader(stream).ReadToEnd()
        End Using
    End Function

    Private Shared Function Run(ByVal args As String) As Integer
        Dim script As String = Path.Combine(OutputFolder(), "..", "stubs", "Controller", "netns.sh")
        Using p As Process = Process.Start(New ProcessStartInfo("bash", script & " " & args) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("down " & Name)
    End Sub
End Class
