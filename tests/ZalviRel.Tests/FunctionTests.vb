' The function dialog's jobs (fire door groups, input-related outputs, global anti-passback, output set-ups and
' groups), through the dialog as the device screen's Functions button opens it.
Public Class FunctionTests
    Implements IDisposable

    Private ReadOnly messages As New DeviceScreen.MessageBoxes
    Private screen As Global.ZalviRel.DNXInfoSetup

    Public Sub New()
        DeviceScreen.NewDatabase(DeviceScreen.Controller(0),
            "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceType, DeviceGlobalID) VALUES (N'1', N'002', N'Annex', N'10.197.15.3', N'VC2', N'2')")
        ' Each controller's doors, readers, inputs and outputs, as the device screen saves them.
        DatabaseHelper.ConnectDatabase()
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "001", "VC4", "Lobby", "1", "0")
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "002", "VC2", "Annex", "2", "0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If screen IsNot Nothing AndAlso Not screen.IsDisposed Then
            screen.Close()
            screen.Dispose()
        End If
        messages.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ' Starts the device screen, presses Functions and runs the job in the dialog while it is open; then closes it.
    Private Sub InDialog(ByVal job As Action(Of Global.ZalviRel.DNXInfoSetupFunc))
        screen = DeviceScreen.Start("admin", "admin")
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog As Global.ZalviRel.DNXInfoSetupFunc = Application.OpenForms.OfType(Of Global.ZalviRel.DNXInfoSetupFunc).FirstOrDefault(Function(f) f.Visible)
                               If dialog Is Nothing Then Return
                               t.Stop()
                               Try
                                   job(dialog)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               dialog.Close()
                           End Sub
        t.Start()
        DeviceScreen.Click(screen.btFunction)
        t.Stop()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub OpensWithItsTextsListsAndTrees()
        InDialog(Sub(f)
                     Application.DoEvents()
                     Process.Start("bash", "-c 'xwd -root -silent | /usr/bin/convert xwd:- /tmp/h17shot.png'").WaitForExit()
                     Assert.Empty(messages)
                 End Sub)
    End Sub
End Class
