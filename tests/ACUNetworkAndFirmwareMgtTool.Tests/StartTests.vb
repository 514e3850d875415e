Imports System.Net
Imports System.Net.Sockets
Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub MainFormLoadBindsDiscoveryPort()
        Dim form = ToolForm.Start()
        Try
            Assert.True(form.Visible)
            ' The form's private UdpClient, read by reflection after Load, must be bound locally
            ' on port 1973.
            Dim client As UdpClient = ToolForm.Field(form, "myUDPClient")
            Assert.Equal(1973, DirectCast(client.Client.LocalEndPoint, IPEndPoint).Port)
        Finally
            ToolForm.Stop(form)
        End Try
    End Sub
End Class
