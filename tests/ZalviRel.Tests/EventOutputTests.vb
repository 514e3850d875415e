' The event dialog's jobs (which outputs each event drives), through the dialog as the device screen opens it from
' its reader tab, on a database made from Database/Schema.sql: controller Lobby (001) and Annex (002), with the rows a
' saved VC4 controller has.
Public Class EventOutputTests
    Implements IDisposable

    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
    Private Const Annex As String = "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DevicePort, DeviceType, DevicePassword, DeviceDoorControlType) " &
        "VALUES (N'1', N'002', N'1', N'Annex', N'10.197.16.3', N'2005', N'VC4', N'12345678', N'0')"
    Private Const LocalRows As String = "SELECT SystemWorkID, DeviceID, EventType, EventID, EventNo, LocalOutputID, LocalOutputMode, LocalOutputONTime, LocalOutputOFFTime, LocalOutputOperationCount FROM "
    Private Const GlobalRows As String = "SELECT SystemWorkID, DeviceID, EventType, EventID, EventNo, GlobalDeviceID, GlobalOutputID, GlobalOutputMode, GlobalOutputONTime, GlobalOutputOFFTime, GlobalOutputOperationCount FROM "

    Private ReadOnly messages As New DeviceScreen.MessageBoxes
    Private ReadOnly form As Global.ZalviRel.DNXInfoSetup

    Public Sub New()
        DeviceScreen.NewDatabase(DeviceScreen.Controller(0), Annex)
        form = DeviceScreen.Start("admin", "admin")
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "001", "VC4", "Lobby", "1", "0")
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "002", "VC4", "Annex", "2", "0")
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

    ''' <summary>Picks the node of a tree with this text (at any depth), as a click on it does.</summary>
    Private Shared Sub Pick(ByVal tree As TreeView, ByVal text As String)
        tree.SelectedNode = DeviceScreen.AllNodes(tree.Nodes).First(Function(n) n.Text = text)
        Application.DoEvents()
    End Sub

    ''' <summary>A click on a grid's row: the row takes the focus, then the grid is clicked.</summary>
    Private Shared Sub ClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer)
        DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rowHandle
        Click(grid.Controls.OfType(Of DataGridView).First())
    End Sub

    ''' <summary>The rows a grid shows, each as its visible cells' texts.</summary>
    Private Shared Function Shown(ByVal grid As DevExpress.XtraGrid.GridControl) As String()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim columns = view.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Where(Function(c) c.Visible).ToList()
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(r) String.Join("|", columns.Select(Function(c) Convert.ToString(view.GetRowCellValue(r, c))))).ToArray()
    End Function

    ''' <summary>Sets an operation's output, mode, ON and OFF time and count as the user picks them (list indexes).</summary>
    Private Shared Sub Choose(ByVal output As Control, ByVal outputText As String, ByVal mode As ComboBox, ByVal modeIndex As Integer,
                              ByVal timeOn As ComboBox, ByVal onIndex As Integer, ByVal timeOff As ComboBox, ByVal offIndex As Integer, ByVal count As ComboBox, ByVal countIndex As Integer)
        output.Text = outputText
        mode.SelectedIndex = modeIndex
        timeOn.SelectedIndex = onIndex
        timeOff.SelectedIndex = offIndex
        count.SelectedIndex = countIndex
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub OpensFromTheReaderTabWithItsTextsAndTheControllers()
        WithDialog(Sub(dialog)
                       Assert.Equal("Device Event Operating Management", dialog.lbSetupTitle.Text)
                       Assert.Equal({"Annex", "Lobby"}, dialog.tvwDeviceList.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                       Assert.Equal({"Reader", "Input"}, dialog.tvwDeviceList.Nodes(1).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                       Assert.Equal(8, dialog.tvwDeviceList.Nodes(1).Nodes(1).Nodes.Count)
                   End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub AppliesALocalOutputToAControllerEventAndRefusesOneWithoutMode()
        WithDialog(Sub(dialog)
                       Pick(dialog.tvwDeviceList, "Lobby")
                       ClickRow(dialog.grdSystemEventType, 1)
                       Click(dialog.grdCoLocalOP)
                       Choose(dialog.cbeCoLocalOutputID, "2", dialog.cbeCoLocalOPMode, 2, dialog.cbeCoLocalOPTimeON, 5, dialog.cbeCoLocalOPTimeOFF, 3, dialog.cbeCoLocalOPCount, 601)
                       Click(dialog.btCoLocalOpApply)
                       Assert.Equal({"1|001|3|1|1|2|2|5|3|65535"}, Rows(LocalRows & "System_Device_Event_Local_Output_Time"))
                       Assert.Equal({"Lobby_Output.02_DoorLock|Blink|5 sec.|3 sec.|Unlimited"}, Shown(dialog.grdCoLocalOP))

                       ' Another event: its list is empty; with no mode chosen, Apply asks for the mode and stores nothing.
                       ClickRow(dialog.grdSystemEventType, 2)
                       Assert.Empty(Shown(dialog.grdCoLocalOP))
                       Click(dialog.grdCoLocalOP)
                       dialog.cbeCoLocalOutputID.Text = "3"
                       Click(dialog.btCoLocalOpApply)
                       Assert.Same(dialog.cbeCoLocalOPMode, dialog.ActiveControl)
                       Assert.Single(Rows(LocalRows & "System_Device_Event_Local_Output_Time"))
                   End Sub)
        Assert.Empty(messages)
    End Sub
End Class
