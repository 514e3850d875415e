' The event dialog's jobs (which outputs each event drives), through the dialog as the device screen opens it from
' its reader tab, on a database made from Database/Schema.sql: controller Lobby (001) and Annex (002), with the rows a
' saved VC4 controller has.
Public Class EventOutputTests
    Implements IDisposable

    ''' <summary>
    ''' Annex (002) is a second VC4, whose outputs serve as the global outputs of Lobby's events.
    ''' </summary>
    Private Const Annex As String = "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceEnable, DeviceName, DeviceIP, DevicePort, DeviceType, DevicePassword, DeviceDoorControlType) " &
        "VALUES (N'1', N'002', N'1', N'Annex', N'10.197.16.3', N'2005', N'VC4', N'12345678', N'0')"
    ''' <summary>
    ''' Ends with " FROM ", so each use appends the table and any clause. Rows come back in this
    ''' column order.
    ''' </summary>
    Private Const LocalRows As String = "SELECT SystemWorkID, DeviceID, EventType, EventID, EventNo, LocalOutputID, LocalOutputMode, LocalOutputONTime, LocalOutputOFFTime, LocalOutputOperationCount FROM "
    ''' <summary>
    ''' The same for global outputs, with GlobalDeviceID and GlobalOutputID naming the other
    ''' controller's output.
    ''' </summary>
    Private Const GlobalRows As String = "SELECT SystemWorkID, DeviceID, EventType, EventID, EventNo, GlobalDeviceID, GlobalOutputID, GlobalOutputMode, GlobalOutputONTime, GlobalOutputOFFTime, GlobalOutputOperationCount FROM "

    ''' <summary>
    ''' Message box texts and answers, as in the device screen tests.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Started once per test in the constructor, and every test opens the dialog from it.
    ''' </summary>
    Private ReadOnly form As Global.ZalviRel.DNXInfoSetup

    Public Sub New()
        DeviceScreen.NewDatabase(DeviceScreen.Controller(0), Annex)
        form = DeviceScreen.Start("admin", "admin")
        ' Adds the readers, doors, inputs and outputs of both controllers after the screen has
        ' started. Annex's global ID 2 is the GlobalDeviceID later stored for its outputs.
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "001", "VC4", "Lobby", "1", "0")
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "002", "VC4", "Annex", "2", "0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that exits the dialog leaves the form open, so the form is closed here. The check
        ' skips a form that is already disposed.
        If Not form.IsDisposed Then
            form.Close()
            form.Dispose()
        End If
        ' The status window the upload opened.
        For Each status As Form In Application.OpenForms.OfType(Of CommunicationStatus).ToList()
            status.Close()
        Next
        messages.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Opens the dialog with the reader tab's button, as the user does, and runs the steps once it has listed the
    ''' controllers; then closes it. A failure in the steps is thrown here.
    ''' </summary>
    Private Sub WithDialog(ByVal steps As Action(Of Global.ZalviRel.DNXInfoSetupEvent))
        ' An exception raised in the tick would surface in the dialog's message loop rather than
        ' in the test, so it is kept here.
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog As Global.ZalviRel.DNXInfoSetupEvent = Application.OpenForms.OfType(Of Global.ZalviRel.DNXInfoSetupEvent).FirstOrDefault(Function(f) f.Visible)
                               ' Waits until the dialog is visible and its timer has finished
                               ' listing the controllers.
                               If dialog Is Nothing OrElse dialog.tmrShowDeviceList.Enabled Then Return
                               t.Stop()
                               Try
                                   steps(dialog)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               ' The steps may close the dialog themselves, as the exit test does.
                               If Not dialog.IsDisposed Then dialog.Close()
                           End Sub
        t.Start()
        ' Click does not return until the dialog closes, so the steps run inside it, from the
        ' timer.
        Click(form.btRdOutputOPMgnt)
        t.Stop()
        ' ExceptionDispatchInfo rethrows the steps' failure with its original stack trace.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Picks the node of a tree with this text (at any depth), as a click on it does.</summary>
    Private Shared Sub Pick(ByVal tree As TreeView, ByVal text As String)
        ' The same search as DeviceScreen.Pick, for any tree the dialog has.
        tree.SelectedNode = DeviceScreen.AllNodes(tree.Nodes).First(Function(n) n.Text = text)
        Application.DoEvents()
    End Sub

    ''' <summary>A click on a grid's row: the row takes the focus, then the grid is clicked.</summary>
    Private Shared Sub ClickRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal rowHandle As Integer)
        ' The row is focused first, then the grid's inner DataGridView is clicked, as a user's
        ' click on that row would do.
        DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = rowHandle
        Click(grid.Controls.OfType(Of DataGridView).First())
    End Sub

    ''' <summary>The rows a grid shows, each as its visible cells' texts.</summary>
    Private Shared Function Shown(ByVal grid As DevExpress.XtraGrid.GridControl) As String()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim columns = view.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Where(Function(c) c.Visible).ToList()
        ' One line per data row, with the visible columns' values joined by "|". Convert.ToString
        ' turns a missing value into "".
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(r) String.Join("|", columns.Select(Function(c) Convert.ToString(view.GetRowCellValue(r, c))))).ToArray()
    End Function

    ''' <summary>Sets an operation's output, mode, ON and OFF time and count as the user picks them (list indexes).</summary>
    Private Shared Sub Choose(ByVal output As Control, ByVal outputText As String, ByVal mode As ComboBox, ByVal modeIndex As Integer,
                              ByVal timeOn As ComboBox, ByVal onIndex As Integer, ByVal timeOff As ComboBox, ByVal offIndex As Integer, ByVal count As ComboBox, ByVal countIndex As Integer)
        ' The output is set by its text, the lists by index: mode 0 is Off, 1 Pulse, 2 Blink, and
        ' a time index equals the seconds shown.
        output.Text = outputText
        mode.SelectedIndex = modeIndex
        timeOn.SelectedIndex = onIndex
        timeOff.SelectedIndex = offIndex
        count.SelectedIndex = countIndex
        ' Lets the change handlers run before the next click.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub OpensFromTheReaderTabWithItsTextsAndTheControllers()
        WithDialog(Sub(dialog)
                       Assert.Equal("Device Event Operating Management", dialog.lbSetupTitle.Text)
                       ' Controllers are listed by name. Lobby's node holds Reader and Input, and
                       ' Input holds a VC4's 8 inputs.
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
                       ' Row 1 of the controller events, stored as EventType 3, EventID 1 and
                       ' EventNo 1.
                       ClickRow(dialog.grdSystemEventType, 1)
                       Click(dialog.grdCoLocalOP)
                       ' Output 2, Blink, 5 s on and 3 s off. Count index 601 is stored as 65535
                       ' and shown as "Unlimited".
                       Choose(dialog.cbeCoLocalOutputID, "2", dialog.cbeCoLocalOPMode, 2, dialog.cbeCoLocalOPTimeON, 5, dialog.cbeCoLocalOPTimeOFF, 3, dialog.cbeCoLocalOPCount, 601)
                       Click(dialog.btCoLocalOpApply)
                       ' Traced: 1|001 is work and device, 3|1|1 the event, 2 the output, 2 the
                       ' mode, 5 and 3 the seconds, 65535 the count.
                       Assert.Equal({"1|001|3|1|1|2|2|5|3|65535"}, Rows(LocalRows & "System_Device_Event_Local_Output_Time"))
                       Assert.Equal({"Lobby_Output.02_DoorLock|Blink|5 sec.|3 sec.|Unlimited"}, Shown(dialog.grdCoLocalOP))

                       ' Another event: its list is empty; with no mode chosen, Apply asks for the mode and stores nothing.
                       ClickRow(dialog.grdSystemEventType, 2)
                       ' Changing the event reloads the output list, which is empty for this one.
                       Assert.Empty(Shown(dialog.grdCoLocalOP))
                       Click(dialog.grdCoLocalOP)
                       dialog.cbeCoLocalOutputID.Text = "3"
                       Click(dialog.btCoLocalOpApply)
                       ' Without a mode, Apply moves the focus to the mode list instead of saving.
                       Assert.Same(dialog.cbeCoLocalOPMode, dialog.ActiveControl)
                       Assert.Single(Rows(LocalRows & "System_Device_Event_Local_Output_Time"))
                   End Sub)
        Assert.Empty(messages)
    End Sub
    <Fact>
    Public Sub AppliesAndRemovesAnotherControllersOutputOnAControllerEvent()
        WithDialog(Sub(dialog)
                       Pick(dialog.tvwDeviceList, "Lobby")
                       ClickRow(dialog.grdSystemEventType, 0)
                       ' Global outputs have their own tab page, which is picked before their
                       ' fields are set.
                       dialog.TabbedControlGroup9.SelectedTabPage = dialog.tabCoGlobalOP
                       Choose(dialog.cbeCoGlobalOutput, "Annex_Output.03_DoorLock", dialog.cbeCoGlobalOPMode, 1, dialog.cbeCoGlobalOPTimeON, 10, dialog.cbeCoGlobalOPTimeOFF, 0, dialog.cbeCoGlobalOPCount, 0)
                       Click(dialog.btCoGlobalOpApply)
                       Choose(dialog.cbeCoGlobalOutput, "Annex_Output.04_DoorLock", dialog.cbeCoGlobalOPMode, 0, dialog.cbeCoGlobalOPTimeON, 0, dialog.cbeCoGlobalOPTimeOFF, 0, dialog.cbeCoGlobalOPCount, 0)
                       Click(dialog.btCoGlobalOpApply)
                       ' Each Apply adds a row: Annex's outputs 3 and 4, with GlobalDeviceID 2, on
                       ' event 3|1|0 from row 0.
                       Assert.Equal({"1|001|3|1|0|2|3|1|10|0|0", "1|001|3|1|0|2|4|0|0|0|0"}, Rows(GlobalRows & "System_Device_Event_Global_Output_Time ORDER BY GlobalOutputID"))
                       Assert.Equal({"Annex_Output.03_DoorLock|Pulse|10 sec.|0 sec.|0 times", "Annex_Output.04_DoorLock|Off|0 sec.|0 sec.|0 times"}, Shown(dialog.grdCoGlobalOP))

                       ' Its row picked in the list shows its operation; Remove takes that output alone off the event.
                       ClickRow(dialog.grdCoGlobalOP, 0)
                       ' Picking a row loads its output, mode and ON time back into the fields,
                       ' and Remove then acts on that output.
                       Assert.Equal({"Annex_Output.03_DoorLock", "Pulse", "10 sec."}, {dialog.cbeCoGlobalOutput.Text, dialog.cbeCoGlobalOPMode.Text, dialog.cbeCoGlobalOPTimeON.Text})
                       Click(dialog.btCoGlobalOpRemove)
                       ' Output 4's row remains.
                       Assert.Equal({"1|001|3|1|0|2|4|0|0|0|0"}, Rows(GlobalRows & "System_Device_Event_Global_Output_Time"))
                       Assert.Equal({"Annex_Output.04_DoorLock|Off|0 sec.|0 sec.|0 times"}, Shown(dialog.grdCoGlobalOP))
                   End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub AppliesLocalAndGlobalOutputsToAReaderEventPickedFromTheAreaTree()
        WithDialog(Sub(dialog)
                       dialog.TabbedControlGroup5.SelectedTabPage = dialog.tabAreaList
                       Application.DoEvents()
                       ' The area tab's tree lists doors. Lobby's door 2 is expanded before its
                       ' reader node is picked.
                       Dim door As TreeNode = DeviceScreen.AllNodes(dialog.tvwDoorList.Nodes).First(Function(n) n.Text = "Lobby_Door.02")
                       door.Expand()
                       Pick(dialog.tvwDoorList, "Lobby_Reader.02")
                       ' Picking the reader fills in its ID and name.
                       Assert.Equal({"2", "Lobby_Reader.02"}, {dialog.cbeReaderID.Text, dialog.teReaderName.Text})
                       ' Row 43 of the reader events is stored as EventNo 48, with EventType 0 and
                       ' EventID 2, the reader.
                       ClickRow(dialog.grdReaderEventType, 43)

                       Click(dialog.grdRdLocalOP)
                       Choose(dialog.cbeRdLocalOutputID, "2", dialog.cbeRdLocalOPMode, 1, dialog.cbeRdLocalOPTimeON, 30, dialog.cbeRdLocalOPTimeOFF, 0, dialog.cbeRdLocalOPCount, 0)
                       Click(dialog.btRdLocalOPApply)
                       dialog.TabbedControlGroup1.SelectedTabPage = dialog.tabRdGlobalOP
                       Choose(dialog.cbeRdGlobalOutput, "Annex_Output.01_DoorLock", dialog.cbeRdGlobalOPMode, 2, dialog.cbeRdGlobalOPTimeON, 5, dialog.cbeRdGlobalOPTimeOFF, 5, dialog.cbeRdGlobalOPCount, 3)
                       Click(dialog.btRdGlobalOPApply)

                       ' The local row: output 2, Pulse, 30 s.
                       Assert.Equal({"1|001|0|2|48|2|1|30|0|0"}, Rows(LocalRows & "System_Device_Event_Local_Output_Time"))
                       ' The global row: Annex (2) output 1, Blink, 5 s on, 5 s off, 3 times.
                       Assert.Equal({"1|001|0|2|48|2|1|2|5|5|3"}, Rows(GlobalRows & "System_Device_Event_Global_Output_Time"))
                       Assert.Equal({"Lobby_Output.02_DoorLock|Pulse|30 sec.|0 sec.|0 times"}, Shown(dialog.grdRdLocalOP))
                       Assert.Equal({"Annex_Output.01_DoorLock|Blink|5 sec.|5 sec.|3 times"}, Shown(dialog.grdRdGlobalOP))
                   End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub AppliesLocalAndGlobalOutputsToAnInputEventAndLinkOutputsToItsEventOne()
        WithDialog(Sub(dialog)
                       Pick(dialog.tvwDeviceList, "Lobby_Input.03_ExitButton")
                       ' Row 2 of the input events is EventType 1, EventID 3 (the input) and
                       ' EventNo 2. It has no link outputs, so their tab is hidden.
                       ClickRow(dialog.grdInputEventType, 2)
                       Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, dialog.tabInLocalLinkOPSetup.Visibility)
                       Click(dialog.grdInLocalOP)
                       Choose(dialog.cbeInLocalOPOutputID, "4", dialog.cbeInLocalOPMode, 1, dialog.cbeInLocalOPTimeON, 2, dialog.cbeInLocalOPTimeOFF, 0, dialog.cbeInLocalOPCount, 0)
                       Click(dialog.btInLocalOPApply)
                       dialog.tabInputEventOP.SelectedTabPage = dialog.tabInGlobalOPSetup
                       Choose(dialog.cbeInGlobalOutput, "Annex_Output.02_DoorLock", dialog.cbeInGlobalOPMode, 1, dialog.cbeInGlobalOPTimeON, 7, dialog.cbeInGlobalOPTimeOFF, 0, dialog.cbeInGlobalOPCount, 0)
                       Click(dialog.btInGlobalOPApply)
                       ' Locally, output 4 with Pulse for 2 s; globally, Annex output 2 with Pulse
                       ' for 7 s.
                       Assert.Equal({"1|001|1|3|2|4|1|2|0|0"}, Rows(LocalRows & "System_Device_Event_Local_Output_Time"))
                       Assert.Equal({"1|001|1|3|2|2|2|1|7|0|0"}, Rows(GlobalRows & "System_Device_Event_Global_Output_Time"))
                       Assert.Equal({"Lobby_Output.04_DoorLock|Pulse|2 sec.|0 sec.|0 times"}, Shown(dialog.grdInLocalOP))
                       Assert.Equal({"Annex_Output.02_DoorLock|Pulse|7 sec.|0 sec.|0 times"}, Shown(dialog.grdInGlobalOP))

                       ' Event 1 has link outputs too: what outputs do while the input stays in its status.
                       ClickRow(dialog.grdInputEventType, 1)
                       ' Event row 1 shows the link output tabs.
                       Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, dialog.tabInLocalLinkOPSetup.Visibility)
                       dialog.tabInputEventOP.SelectedTabPage = dialog.tabInLocalLinkOPSetup
                       Click(dialog.grdInLocalLinkOP)
                       ' Output 3, Blink, 1 s on and 1 s off, 9 times.
                       Choose(dialog.cbeInLocalLinkOPOutputID, "3", dialog.cbeInLocalLinkOPMode, 2, dialog.cbeInLocalLinkOPTimeON, 1, dialog.cbeInLocalLinkOPTimeOFF, 1, dialog.cbeInLocalLinkOPCount, 9)
                       Click(dialog.btInLocalLinkOPApply)
                       dialog.tabInputEventOP.SelectedTabPage = dialog.tabInGlobalLinkOPSetup
                       Choose(dialog.cbeInGlobalLinkOutput, "Annex_Output.04_DoorLock", dialog.cbeInGlobalLinkOPMode, 0, dialog.cbeInGlobalLinkOPTimeON, 0, dialog.cbeInGlobalLinkOPTimeOFF, 0, dialog.cbeInGlobalLinkOPCount, 0)
                       Click(dialog.btInGlobalLinkOPApply)
                       ' Link rows are keyed by input and status: InputID 3 with InputStatusType
                       ' 0, for event row 1.
                       Assert.Equal({"1|001|3|0|3|2|1|1|9"}, Rows("SELECT SystemWorkID, DeviceID, InputID, InputStatusType, LocalOutputID, LocalOutputMode, LocalOutputONTime, LocalOutputOFFTime, LocalOutputOperationCount FROM System_Device_Event_Input_Local_Link_Output_Time"))
                       Assert.Equal({"1|001|3|0|2|4|0|0|0|0"}, Rows("SELECT SystemWorkID, DeviceID, InputID, InputStatusType, GlobalDeviceID, GlobalOutputID, GlobalOutputMode, GlobalOutputONTime, GlobalOutputOFFTime, GlobalOutputOperationCount FROM System_Device_Event_Input_Global_Link_Output_Time"))
                       Assert.Equal({"Lobby_Output.03_DoorLock|Blink|1 sec.|1 sec.|9 times"}, Shown(dialog.grdInLocalLinkOP))
                       Assert.Equal({"Annex_Output.04_DoorLock|Off|0 sec.|0 sec.|0 times"}, Shown(dialog.grdInGlobalLinkOP))
                       ClickRow(dialog.grdInGlobalLinkOP, 0)
                       ' Removing the only global link output empties both its table and its list.
                       Click(dialog.btInGlobalLinkOPRemove)
                       Assert.Empty(Rows("SELECT InputID FROM System_Device_Event_Input_Global_Link_Output_Time"))
                       Assert.Empty(Shown(dialog.grdInGlobalLinkOP))

                       ' Back on event 2, its global output is listed and found again.
                       ClickRow(dialog.grdInputEventType, 2)
                       ' The earlier event's outputs are still stored and listed after going back
                       ' to it.
                       ClickRow(dialog.grdInGlobalOP, 0)
                       Assert.Equal({"Annex_Output.02_DoorLock", "Pulse", "7 sec."}, {dialog.cbeInGlobalOutput.Text, dialog.cbeInGlobalOPMode.Text, dialog.cbeInGlobalOPTimeON.Text})
                       Click(dialog.btInGlobalOPRemove)
                       ' Its one global row has been removed.
                       Assert.Empty(Rows(GlobalRows & "System_Device_Event_Global_Output_Time"))
                   End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub UploadsTheControllersEventOutputsAndInputsAfterTheQuestion()
        ' The comm module of each controller runs already (the main window started it).
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, CommActivated) VALUES (N'1', N'001', N'1')")
        DatabaseHelper.cmdExcuteNonQuery("DELETE FROM Comm_Send_Packet")
        ' Three local outputs: two on event 3|1|2 (outputs 1 and 2) and one on event 0|1|4.
        DeviceInformationManagementFunctions.UpdateEventLocalOutput("1", "001", "3", "1", "2", "1", "1", "5", "0", "0")
        DeviceInformationManagementFunctions.UpdateEventLocalOutput("1", "001", "3", "1", "2", "2", "1", "5", "0", "0")
        DeviceInformationManagementFunctions.UpdateEventLocalOutput("1", "001", "0", "1", "4", "2", "1", "5", "0", "0")
        WithDialog(Sub(dialog)
                       Pick(dialog.tvwDeviceList, "Lobby")
                       ' Answering No to the question queues nothing.
                       messages.Answer = DialogResult.No
                       Click(dialog.btCoUpload)
                       Assert.Empty(Rows("SELECT PacketCommand FROM Comm_Send_Packet"))

                       messages.Answer = DialogResult.Yes
                       Click(dialog.btCoUpload)
                       ' Both clicks asked the same question, prefixed with the controller's name,
                       ' and Distinct leaves one text.
                       Assert.Equal({"Lobby-Initialization resets the chosen settings of the controllers. Do you want to continue?"}, messages.Distinct().ToArray())
                       ' One IOD0 per event, 0|1|4 and 3|1|2, where the two outputs of event 3|1|2
                       ' share a single packet. A FLW0 naming IOD0 ends them, followed by one ITO0
                       ' for each input 1 to 8 and a FLW0 naming ITO0.
                       Assert.Equal({"IOD0|0|1|4", "IOD0|3|1|2", "FLW0|IOD0||"}.Concat(Enumerable.Range(1, 8).Select(Function(i) "ITO0|0|" & i & "|")).Concat({"FLW0|ITO0||"}),
                                    Rows("SELECT PacketCommand, PacketData1, PacketData2, PacketData3 FROM Comm_Send_Packet WHERE DeviceID = N'001' AND SystemWorkID = N'1' AND PacketStatus = N'SW'"))
                       ' Only the Yes upload opened a status window, and the dialog owns it.
                       Assert.Single(Application.OpenForms.OfType(Of CommunicationStatus).Where(Function(f) f.Owner Is dialog))
                   End Sub)
    End Sub

    <Fact>
    Public Sub LogsOutToTheLoginDialogAndClosesOnExit()
        ' op gets no Security_User_Detail row here, yet the dialog still takes the login.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES (N'op', N'Operator', N'pw')")
        WithDialog(Sub(dialog)
                       ' Logout shows the Login dialog; another user logs in there, and the dialog stays open.
                       LogInWhenAsked("op", "pw")
                       Click(dialog.lkLogout)
                       Assert.Equal({"Do you want to log out?"}, messages.ToArray())
                       Assert.Equal("op", Common.gLoginID)
                       ' Unlike the screen, the dialog stays open after logout.
                       Assert.True(dialog.Visible)
                       Click(dialog.lkExit)
                       ' lkExit closes only the dialog.
                       Assert.False(dialog.Visible)
                   End Sub)
        ' The device screen behind the dialog stays visible.
        Assert.True(form.Visible)
    End Sub
End Class
