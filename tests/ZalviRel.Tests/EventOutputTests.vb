' The event dialog's jobs (which outputs each event drives), through the dialog as the device screen opens it
' from its reader tab, on a database made from Database/Schema.sql.
Public Class EventOutputTests
    Implements IDisposable

    Private ReadOnly messages As New DeviceScreen.MessageBoxes
    Private form As Global.ZalviRel.DNXInfoSetup

    Public Sub New()
        DeviceScreen.NewDatabase(DeviceScreen.Controller)
        form = DeviceScreen.Start("admin", "admin")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
        messages.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Opens the dialog with the reader tab's button, as the user does, and runs the steps once it has listed the
    ''' controllers; then closes it. A failure in the steps is thrown here.
    ''' </summary>
    Private Sub WithDialog(ByVal steps As Action(Of Global.ZalviRel.DNXInfoSetupEvent))
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog As Global.ZalviRel.DNXInfoSetupEvent = Application.OpenForms.OfType(Of Global.ZalviRel.DNXInfoSetupEvent).FirstOrDefault(Function(f) f.Visible)
                               If dialog Is Nothing OrElse dialog.tmrShowDeviceList.Enabled Then Return
                               t.Stop()
                               Try
                                   steps(dialog)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               If Not dialog.IsDisposed Then dialog.Close()
                           End Sub
        t.Start()
        Click(form.btRdOutputOPMgnt)
        t.Stop()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    <Fact>
    Public Sub OpensFromTheReaderTabWithItsTextsAndTheControllers()
        WithDialog(Sub(dialog)
                       Assert.Equal("Device Event Operating Management", dialog.lbSetupTitle.Text)
                       Assert.Equal({"Lobby"}, dialog.tvwDeviceList.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   End Sub)
        Assert.Empty(messages)
    End Sub
End Class
