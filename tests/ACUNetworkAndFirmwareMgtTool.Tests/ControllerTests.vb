Imports System.IO
Imports Xunit

Public Class ControllerTests
    <Fact>
    Public Sub SearchListsControllerOnceWithItsBoard()
        Using ctl As New ControllerStandIn("--type", "CD8X", "--board", "0,3,1,9600,100,200")
            Dim form = ToolForm.Start()
            Try
                ToolForm.SearchAndPick(form)
                Dim view = form.gvControllerList
                ' tmrGridShow runs each second: the controller's row must not be added again.
                ToolForm.WaitFor(Function() False, 2.5)
                Assert.Equal(1, view.DataRowCount)
                Assert.Equal("02-00-00-00-00-01", view.GetRowCellValue(0, view.Columns(0)))
                Assert.Equal(ControllerStandIn.IP, view.GetRowCellValue(0, view.Columns(2)))
                Assert.Equal("1", view.GetRowCellValue(0, view.Columns(11)))
                Assert.Equal(1, form.gvExtensionBoard.DataRowCount)
                Assert.Equal("AE16", form.gvExtensionBoard.GetRowCellValue(0, form.gvExtensionBoard.Columns(1)))
                Assert.Equal("3", form.gvExtensionBoard.GetRowCellValue(0, form.gvExtensionBoard.Columns(2)))
            Finally
                ToolForm.Stop(form)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SetNetworkInfoShowsNewValuesInRow()
        Using ctl As New ControllerStandIn("--type", "CD8X")
            Dim form = ToolForm.Start()
            Try
                ToolForm.SearchAndPick(form)
                Assert.True(form.btnNewSetNetworkInfo.Enabled)
                form.txtIP.Text = "10.197.20.7"
                form.txtPort.Text = "5001"
                form.btnNewSetNetworkInfo.PerformClick()
                Dim view = form.gvControllerList
                ' A count of one together with "v" in column 9 means the picked row was updated in
                ' place rather than a second row being added. Column 5 holds the port.
                Assert.True(ToolForm.WaitFor(Function() view.DataRowCount = 1 AndAlso "v".Equals(view.GetRowCellValue(0, view.Columns(9)))))
                Assert.Equal("10.197.20.7", view.GetRowCellValue(0, view.Columns(2)))
                Assert.Equal("5001", view.GetRowCellValue(0, view.Columns(5)))
                Assert.Contains("set 10.197.20.7", ctl.Log())
            Finally
                ToolForm.Stop(form)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MacSetupShowsNewValuesInThePickedRowOnly()
        Using ctl As New ControllerStandIn("--legacy"), other As New ControllerStandIn("acu020b", "10.197.21", {"--legacy", "--mac", "02-00-00-00-00-02"})
            Dim form = ToolForm.Start()
            ' Message boxes shown by the handlers are answered until this object is disposed in
            ' Finally.
            Dim answer = ToolForm.AnswerMessageBoxes()
            Try
                ToolForm.SearchAndPick(form)
                ' A second search, by IP, adds the other controller as a second row.
                form.txtIPSearch.Text = "10.197.21.2"
                form.btnSearchDevice.PerformClick()
                Dim view = form.gvControllerList
                Assert.True(ToolForm.WaitFor(Function() view.DataRowCount = 2))
                view.FocusedRowHandle = 1
                ' The picked row only follows the focus once the grid's click handler has run, so
                ' the handler is raised directly.
                ToolForm.Raise(form, "GrdSrchControllers_Click", EventArgs.Empty)
                ' The MAC setup button shows only in the tool's internal setting, so its handler is run.
                form.txtMacAddress.Text = "02-00-00-00-00-09"
                ToolForm.Raise(form, "btnMACSetup_Click", EventArgs.Empty)
                ' Only row 1 may change. Row 0 must keep its MAC and must not receive the "v"
                ' mark.
                Assert.True(ToolForm.WaitFor(Function() "02-00-00-00-00-09".Equals(view.GetRowCellValue(1, view.Columns(0)))))
                Assert.Equal("v", view.GetRowCellValue(1, view.Columns(9)))
                Assert.Equal("02-00-00-00-00-01", view.GetRowCellValue(0, view.Columns(0)))
                Assert.NotEqual("v", view.GetRowCellValue(0, view.Columns(9)))
            Finally
                answer.Dispose()
                ToolForm.Stop(form)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SetNetworkInfoRefusesAShortPasswordAndKeepsTheInputs()
        Using ctl As New ControllerStandIn("--type", "CD8X")
            Dim form = ToolForm.Start()
            Dim answer = ToolForm.AnswerMessageBoxes()
            Try
                ToolForm.SearchAndPick(form)
                form.txtIP.Text = "10.197.20.7"
                ' Four characters is short enough that the set request must be refused before
                ' anything is sent.
                form.txtWebPassword.Text = "1234"
                form.btnNewSetNetworkInfo.PerformClick()
                ' The fixed one-second pause gives the tool time to send, if it were going to,
                ' before the log is checked.
                ToolForm.WaitFor(Function() False, 1)
                Assert.DoesNotContain("set 10.197.20.7", ctl.Log())
                Assert.Equal("10.197.20.7", form.txtIP.Text)
                Assert.True(form.btnNewSetNetworkInfo.Enabled)
            Finally
                answer.Dispose()
                ToolForm.Stop(form)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DownloadSendsFirmwareThenDisconnects()
        Dim firmware As String = Path.Combine(ControllerStandIn.Folder, "firmware.bin")
        Using ctl As New ControllerStandIn("--firmware-out", firmware)
            ' An upper bound of 2500 gives 2501 bytes. The seed of 7 makes the content the same on
            ' every run.
            Dim image(2500) As Byte
            Dim random As New Random(7)
            random.NextBytes(image)
            Dim file As String = Path.GetTempFileName()
            IO.File.WriteAllBytes(file, image)
            Dim form = ToolForm.Start()
            Dim answer = ToolForm.AnswerMessageBoxes()
            Try
                ToolForm.SearchAndPick(form)
                form.btnConnect.PerformClick()
                Assert.True(ToolForm.WaitFor(Function() form.lblCommStatus.Text = "Connected"))
                form.OpenFileDialog.FileName = file
                ' Setting FileName and raising the FileOk handler takes the place of showing the
                ' dialog.
                ToolForm.Raise(form, "OpenFileDialog_FileOk", New ComponentModel.CancelEventArgs)
                form.btnDownload.PerformClick()
                ' This is checked without waiting, so the click must return only after the whole
                ' image has been sent.
                Assert.Equal(form.prgbSend.Properties.Maximum, form.prgbSend.Position)
                Assert.Equal(image, IO.File.ReadAllBytes(firmware))

                form.btnDisconnect.PerformClick()
                Assert.True(ToolForm.WaitFor(Function() ctl.Log().Contains(" closed")))
                Assert.True(ToolForm.WaitFor(Function() form.lblCommStatus.Text = "Disconnected"))
            Finally
                answer.Dispose()
                ToolForm.Stop(form)
                ' The temporary image file is removed even if an assertion fails.
                IO.File.Delete(file)
            End Try
        End Using
    End Sub
End Class
