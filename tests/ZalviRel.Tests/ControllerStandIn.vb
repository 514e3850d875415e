Imports System.IO

' Runs the controller stand-in (stubs/Controller) in a network namespace of its own through its netns.sh; the
' device screen's IP search reaches it at its address, so nothing leaves the pair of namespaces.
Friend Class ControllerStandIn
    Implements IDisposable

    Friend Const IP As String = "10.197.15.2"
    Private Const Name As String = "zalvirel"

    Friend Sub New(ByVal ParamArray options As String())
        Run("down " & Name)
        If Run("up " & Name & " --net 10.197.15 -- " & String.Join(" ", options)) <> 0 Then Throw New InvalidOperationException("controller stand-in did not start")
    End Sub

    Private Shared Function Run(ByVal args As String) As Integer
        Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "Controller", "netns.sh"))
        Using p As Process = Process.Start(New ProcessStartInfo("bash", script & " " & args) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("down " & Name)
    End Sub
End Class
