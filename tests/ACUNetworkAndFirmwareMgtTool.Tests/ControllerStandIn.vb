Imports System.IO

' Runs the controller stand-in (stubs/Controller) in a network namespace of its own through its netns.sh; the
' tool reaches it at its address (the IP search option), so nothing leaves the pair of namespaces.
Friend Class ControllerStandIn
    Implements IDisposable

    Friend Const IP As String = "10.197.20.2"
    Private Const Name As String = "acu020"
    Friend Const Folder As String = "/tmp/controller-" & Name
    Private ReadOnly Own As String

    Friend Sub New(ByVal ParamArray options As String())
        Me.New(Name, "10.197.20", options)
    End Sub

    ''' <summary>A controller of its own name and network A.B.C (it is at A.B.C.2), beside the first one.</summary>
    Friend Sub New(ByVal own As String, ByVal net As String, ByVal options As String())
        Me.Own = own
        Run("down " & own)
        If Run("up " & own & " --net " & net & " -- " & String.Join(" ", options)) <> 0 Then Throw New InvalidOperationException("controller stand-in did not start")
    End Sub

    Friend Function Log() As String
        Using stream As New FileStream(Path.Combine(Folder, "controller.log"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Return New StreamReader(stream).ReadToEnd()
        End Using
    End Function

    Private Shared Function Run(ByVal args As String) As Integer
        Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "Controller", "netns.sh"))
        Using p As Process = Process.Start(New ProcessStartInfo("bash", script & " " & args) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("down " & Own)
    End Sub
End Class
