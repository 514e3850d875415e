' The function dialog's jobs (fire door groups, input-related outputs, global anti-passback, output set-ups and
' groups), through the dialog as the device screen's Functions button opens it.
Public Class FunctionTests
    Implements IDisposable

    ''' <summary>
    ''' The tests read this as the message texts shown so far, in order, and set its Answer to
    ''' choose the reply to a question; it is disposed before the database is disconnected.
    ''' </summary>
    Private ReadOnly messages As New MessageBoxes
    ''' <summary>
    ''' Set by InDialog; it stays Nothing if Start throws, which is why Dispose checks it before
    ''' closing.
    ''' </summary>
    Private screen As Global.ZalviRel.DNXInfoSetup

    ''' <summary>
    ''' Each test gets a fresh instance, so every test starts from its own database holding two
    ''' controllers with default doors, readers, inputs and outputs.
    ''' </summary>
    Public Sub New()
        ' The second argument adds a second controller, Annex, with device ID 002, type VC2 and
        ' global ID 2; the anti-passback rows below refer to that global ID.
        DeviceScreen.NewDatabase(DeviceScreen.Controller(0),
            "INSERT INTO System_Device (SystemWorkID, DeviceID, DeviceName, DeviceIP, DeviceType, DeviceGlobalID) VALUES (N'1', N'002', N'Annex', N'10.197.15.3', N'VC2', N'2')")
        ' Each controller's doors, readers, inputs and outputs, as the device screen saves them.
        DatabaseHelper.ConnectDatabase()
        ' Lobby (VC4) gets four doors, readers and door-lock outputs and Annex (VC2) two, as the
        ' lists in the tests show: six lock rows and six readers in all, with Lobby_Input.07
        ' existing only on Lobby.
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "001", "VC4", "Lobby", "1", "0")
        DeviceInformationManagementFunctions.InsertReaderDoorInputOutputDefaultData("1", "002", "VC2", "Annex", "2", "0")
    End Sub

    ''' <summary>
    ''' Runs after each test, whether it passed or failed, so the next test finds no windows left
    ''' open and the database disconnected.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The IsDisposed check keeps Close and Dispose from running on a screen that is already
        ' gone.
        If screen IsNot Nothing AndAlso Not screen.IsDisposed Then
            screen.Close()
            screen.Dispose()
        End If
        ' The status windows the uploads opened.
        For Each status As Form In Application.OpenForms.OfType(Of CommunicationStatus).ToList()
            ' The forms are copied with ToList first because closing a form removes it from
            ' Application.OpenForms, and changing that collection while enumerating it would
            ' throw.
            status.Close()
        Next
        messages.Dispose()
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ' Starts the device screen, presses Functions and runs the job in the dialog while it is open; then closes it.
    Private Sub InDialog(ByVal job As Action(Of Global.ZalviRel.DNXInfoSetupFunc))
        ' The admin login is recorded by the dialog as LastUpdateLoginID on saved rows, as the
        ' anti-passback test shows.
        screen = DeviceScreen.Start("admin", "admin")
        ' An exception thrown inside the Tick handler would not reach the calling test, so it is
        ' kept here and rethrown after Click returns.
        Dim failure As Exception = Nothing
        ' This is a Windows Forms timer, so Tick fires on the UI thread from the message loop that
        ' runs while the Functions click is in progress; it polls every 100 ms until the dialog
        ' appears.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Only a visible instance counts, so a dialog created but not yet
                               ' shown is skipped and looked for again on the next tick.
                               Dim dialog As Global.ZalviRel.DNXInfoSetupFunc = Application.OpenForms.OfType(Of Global.ZalviRel.DNXInfoSetupFunc).FirstOrDefault(Function(f) f.Visible)
                               If dialog Is Nothing Then Return
                               ' The timer stops before the job runs, because the job pumps
                               ' messages (DoEvents), and a further tick would otherwise start the
                               ' job a second time.
                               t.Stop()
                               ' Every exception is caught, so the dialog is still closed below;
                               ' otherwise a failed assertion would leave the dialog open and the
                               ' click would never return.
                               Try
                                   job(dialog)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               ' Closing the dialog lets the Functions click finish, which returns
                               ' control to InDialog.
                               dialog.Close()
                           End Sub
        t.Start()
        Click(screen.btFunction)
        ' Stops the timer even when no dialog was ever found, so it cannot fire during a later
        ' test.
        t.Stop()
        ' The original exception is kept as the inner exception, so the failing assertion's
        ' details are not lost.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' A double click on a grid, as the user gives it.
    Private Shared Sub DoubleClick(ByVal control As Control)
        ' OnDoubleClick is protected, so it is reached through reflection with the NonPublic and
        ' Instance flags; Invoke dispatches to the control's own override, and the grid's
        ' DoubleClick handlers run as they would for a real double click.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
        ' Lets the messages posted by the handlers be processed before the test checks the grids.
        Application.DoEvents()
    End Sub

    ' Picks an item in the combo editor of a grid's cell, as the user does in the grid.
    Private Shared Sub PickInCell(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer, ByVal field As String, ByVal item As String)
        ' The grid's cells are a DataGridView among the grid control's child controls; First
        ' throws if there is none.
        Dim cells As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        ' The column is found by the field it is bound to (e.g. "OutputMode"), not by its
        ' position; First throws if no column is bound to that field.
        cells.CurrentCell = cells.Rows(row).Cells(cells.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = field).Index)
        ' BeginEdit returns False for a cell that cannot be edited; the assert makes the test fail
        ' here rather than at the cast below, where EditingControl would be Nothing.
        Assert.True(cells.BeginEdit(True))
        ' The cast holds only for combo columns; setting SelectedItem is what the dialog reacts
        ' to, e.g. picking "Blink" resets the row's times.
        CType(cells.EditingControl, ComboBox).SelectedItem = item
        Application.DoEvents()
    End Sub

    ' Selects these rows of a grid alone, as clicks on them do.
    Private Shared Sub SelectRows(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ParamArray rows() As Integer)
        ' Focus moves to the last row first and the selection is cleared after it, so any row the
        ' focus change selected is dropped and only the listed rows stay selected; with rows 0 and
        ' 4, row 4 ends up focused. Passing no rows makes Last throw.
        view.FocusedRowHandle = rows.Last()
        view.ClearSelection()
        For Each row As Integer In rows
            ' SelectRow adds to the selection, so each listed row stays selected.
            view.SelectRow(row)
        Next
    End Sub

    ''' <summary>
    ''' Reads one level only; child texts are read by passing a node's Nodes, e.g. Nodes(0).Nodes.
    ''' </summary>
    Private Shared Function Texts(ByVal nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    ''' <summary>
    ''' Uses the grid's display text rather than the stored value, so times read as "1sec." and
    ''' modes as names; index is the position in view.Columns, and rows are read by handles 0 to
    ''' DataRowCount − 1.
    ''' </summary>
    Private Shared Function Column(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal index As Integer) As String()
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(r) view.GetRowCellDisplayText(r, view.Columns(index))).ToArray()
    End Function

    <Fact>
    Public Sub OpensWithItsTextsListsAndTrees()
        ' Empty system, device and input IDs give a group with no fire input, which is why its
        ' tree text ends in an empty part.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Fire_Alarm_Door_Group_Code (FireAlarmCode, FireAlarmName, SystemWorkID, DeviceID, InputID, InputStatusType) VALUES (N'9', N'East', N'', N'', N'', N'')")
        ' The group holds one lock, Annex output 2, shown below as its only child node.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Fire_Alarm_Door_Group_List (FireAlarmCode, SystemWorkID, DeviceID, OutputID) VALUES (N'9', N'1', N'002', N'2')")
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Output_Group_Code (OutputGroupCode, OutputGroupName) VALUES (N'4', N'Gate')")
        ' Two readers of one name, on two controllers, each with its own anti-passback partner.
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Reader SET ReaderName = N'Lobby_Reader.01' WHERE DeviceID = N'002' AND ReaderID = N'1'")
        ' Lobby door 1 reader 1 permits Annex door 2 reader 2, and Annex door 1 reader 1 denies
        ' Lobby door 2 reader 2; in the tree, Annex's node comes first, so Nodes(0) carries the
        ' Deny child and Nodes(1) the Permit child.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Global_AntiPassback (SystemWorkID, DeviceID, DoorID, ReaderID, APBSystemWorkID, APBDeviceID, APBGlobalDeviceID, APBDoorID, APBReaderID, APBPermitDeny) " &
                                         "VALUES (N'1', N'001', N'1', N'1', N'1', N'002', N'2', N'2', N'2', N'P'), (N'1', N'002', N'1', N'1', N'1', N'001', N'1', N'2', N'2', N'D')")
        InDialog(Sub(f)
                     Assert.Equal("Device Information Management", f.lbSetupTitle.Text)
                     ' Tabs set to Never are left out of the comparison; the arm/disarm tab is not
                     ' among the four.
                     Assert.Equal({"Door Unlock on Fire", "Outputs on Input Event", "Global Anti-passback", "Output Groups"},
                                  f.TabbedControlGroup3.TabPages.Where(Function(p) p.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never).Select(Function(p) p.Text).ToArray())
                     Assert.Equal("Disable Fire Output Operation", f.btDisableFireOutputOP.Text)
                     Assert.Equal(255, CType(f.cmbFireGroupCode, ComboBox).Items.Count)
                     ' The controllers are listed by name after an empty first entry.
                     Assert.Equal({"", "Annex", "Lobby"}, CType(f.cmbFuOutputSetUpController, ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
                     ' Six rows: Lobby's four locks and Annex's two, including Annex output 2,
                     ' which group 9 already holds.
                     Assert.Equal(6, f.gvFuDoorLockListInFireDoorGroupSetting.DataRowCount)
                     Assert.Equal({"9 :: East :: "}, Texts(f.tvwFuFireDoorLockGroupList.Nodes))
                     Assert.Equal({"Annex_Output.02_DoorLock -  - "}, Texts(f.tvwFuFireDoorLockGroupList.Nodes(0).Nodes))
                     Assert.Equal({"4 :: Gate"}, Texts(f.tvwFuOutputGroupList.Nodes))
                     Assert.Equal({"Annex_Door.01 :: Lobby_Reader.01 ::  :: ", "Lobby_Door.01 :: Lobby_Reader.01 ::  :: "}, Texts(f.tvwFuGAPBReaderList.Nodes))
                     Assert.Equal({"(Deny) Lobby_Door.02 - Lobby_Reader.02 -  - "}, Texts(f.tvwFuGAPBReaderList.Nodes(0).Nodes))
                     Assert.Equal({"(Permit) Annex_Door.02 - Annex_Reader.02 -  - "}, Texts(f.tvwFuGAPBReaderList.Nodes(1).Nodes))
                     ' Opening the dialog with this data shows no message box.
                     Assert.Empty(messages)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FireDoorGroupIsSavedWithItsLocksAndInputPickedAgainAndDeleted()
        ' The fire input: an input of the fire type.
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Input SET InputType = N'3' WHERE InputName = N'Lobby_Input.07_ExitButton'")
        InDialog(Sub(f)
                     Assert.Equal({"(No fire input)", "Lobby_Input.07_ExitButton"}, CType(f.cmbFireInputDevice, ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
                     ' A new group without a name: the name box is marked and nothing is stored.
                     f.cmbFireGroupCode.SelectedIndex = 4
                     ' Index 4 picks code 5 (the code saved below), so index i gives code i + 1.
                     Click(f.btnFireDoorLockGroupSave)
                     ' The error text is a single space, so the box is marked with the provider's
                     ' icon but shows no wording.
                     Assert.Equal(" ", f.ErrorProvider.GetError(f.txtFireDoorLockGroupName))
                     ' The refused save stores nothing.
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Fire_Alarm_Door_Group_Code"))

                     f.txtFireDoorLockGroupName.Text = "North"
                     f.cmbFireInputDevice.Text = "Lobby_Input.07_ExitButton"
                     ' Three locks go in (button and double click), one comes back out.
                     SelectRows(f.gvFuDoorLockListInFireDoorGroupSetting, 0, 4)
                     ' Rows 0 and 4 are added, then the new row 0 by a double click, and removing
                     ' row 2 takes that third lock back out; two locks remain, and 6 − 2 = 4 locks
                     ' stay available.
                     Click(f.btFireDoorLockAdd)
                     SelectRows(f.gvFuDoorLockListInFireDoorGroupSetting, 0)
                     DoubleClick(f.grdFuDoorLockListInFireDoorGroupSetting)
                     SelectRows(f.gvFuDoorLockListOfFireDoorGroup, 2)
                     Click(f.btFireDoorLockRemove)
                     Assert.Equal({"Lobby_Output.01_DoorLock", "Annex_Output.01_DoorLock"}, Column(f.gvFuDoorLockListOfFireDoorGroup, 0))
                     Assert.Equal(4, f.gvFuDoorLockListInFireDoorGroupSetting.DataRowCount)

                     Click(f.btnFireDoorLockGroupSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     ' The input Lobby_Input.07 is stored as system 1, device 001, input 7, with
                     ' status type 0.
                     Assert.Equal({"5|North|1|001|7|0"}, Rows("SELECT FireAlarmCode, FireAlarmName, SystemWorkID, DeviceID, InputID, InputStatusType FROM Fire_Alarm_Door_Group_Code"))
                     ' One list row per lock: output 1 on each controller.
                     Assert.Equal({"5|001|1", "5|002|1"}, Rows("SELECT FireAlarmCode, DeviceID, OutputID FROM Fire_Alarm_Door_Group_List ORDER BY DeviceID"))
                     Assert.Equal({"5 :: North :: Lobby_Input.07_ExitButton"}, Texts(f.tvwFuFireDoorLockGroupList.Nodes))
                     ' The tree lists the locks Annex first, not in the order they were added to
                     ' the grid.
                     Assert.Equal({"Annex_Output.01_DoorLock -  - ", "Lobby_Output.01_DoorLock -  - "}, Texts(f.tvwFuFireDoorLockGroupList.Nodes(0).Nodes))

                     ' Picked again in the tree: its name, input and locks come back; then it is deleted.
                     f.cmbFireGroupCode.SelectedIndex = 0
                     ' Selecting a child node loads its whole group; the code was set back to
                     ' index 0 first, so the "5" below can only have come from the tree.
                     f.tvwFuFireDoorLockGroupList.SelectedNode = f.tvwFuFireDoorLockGroupList.Nodes(0).Nodes(1)
                     Assert.Equal("5", f.cmbFireGroupCode.Text)
                     Assert.Equal("North", f.txtFireDoorLockGroupName.Text)
                     Assert.Equal("Lobby_Input.07_ExitButton", f.cmbFireInputDevice.Text)
                     Assert.Equal(2, f.gvFuDoorLockListOfFireDoorGroup.DataRowCount)
                     ' Deleting removes the code row and all of its list rows and empties the
                     ' tree.
                     Click(f.btnFireDoorLockGroupDelete)
                     Assert.Equal("The data has been deleted.", messages.Last())
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Fire_Alarm_Door_Group_Code"))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Fire_Alarm_Door_Group_List"))
                     Assert.Empty(f.tvwFuFireDoorLockGroupList.Nodes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AStoredFireDoorGroupStaysWhenItsSaveIsRefused()
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Input SET InputType = N'3' WHERE InputName = N'Lobby_Input.07_ExitButton'")
        ' Group 8 already uses Lobby input 7 as its fire input; group 9 has no input.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Fire_Alarm_Door_Group_Code (FireAlarmCode, FireAlarmName, SystemWorkID, DeviceID, InputID, InputStatusType) VALUES (N'8', N'West', N'1', N'001', N'7', N'0'), (N'9', N'East', N'', N'', N'', N'')")
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Fire_Alarm_Door_Group_List (FireAlarmCode, SystemWorkID, DeviceID, OutputID) VALUES (N'8', N'1', N'001', N'1'), (N'9', N'1', N'002', N'2')")
        ' Each entry is code|name|device|input, with group 9's device and input empty.
        Dim stored As String() = {"8|West|001|7", "9|East||"}
        InDialog(Sub(f)
                     ' Groups are listed by code, so Nodes(1) is group 9, East; selecting its lock
                     ' loads it.
                     f.tvwFuFireDoorLockGroupList.SelectedNode = f.tvwFuFireDoorLockGroupList.Nodes(1).Nodes(0)
                     Assert.Equal("East", f.txtFireDoorLockGroupName.Text)

                     ' Without a name, or with the input of the other group, the save is refused and both groups stay stored.
                     f.txtFireDoorLockGroupName.Text = ""
                     ' The missing name only marks the box: the message list below holds no text
                     ' for this refusal.
                     Click(f.btnFireDoorLockGroupSave)
                     Assert.Equal(" ", f.ErrorProvider.GetError(f.txtFireDoorLockGroupName))
                     f.txtFireDoorLockGroupName.Text = "East"
                     f.cmbFireInputDevice.Text = "Lobby_Input.07_ExitButton"
                     ' The input already belongs to group 8, so giving it to group 9 is refused
                     ' with the only message shown so far.
                     Click(f.btnFireDoorLockGroupSave)
                     Assert.Equal({"This input already triggers another group."}, messages.ToArray())
                     ' Both code rows are unchanged after the two refusals.
                     Assert.Equal(stored, Rows("SELECT FireAlarmCode, FireAlarmName, DeviceID, InputID FROM Fire_Alarm_Door_Group_Code ORDER BY FireAlarmCode"))
                     ' Both lock lists are unchanged as well.
                     Assert.Equal({"8|001|1", "9|002|2"}, Rows("SELECT FireAlarmCode, DeviceID, OutputID FROM Fire_Alarm_Door_Group_List ORDER BY FireAlarmCode"))

                     ' The group that holds the input saves again with it.
                     f.tvwFuFireDoorLockGroupList.SelectedNode = f.tvwFuFireDoorLockGroupList.Nodes(0).Nodes(0)
                     ' The duplicate-input check does not count the group being saved, so group 8
                     ' saves again with its own input, and the rows stay as they were.
                     Click(f.btnFireDoorLockGroupSave)
                     Assert.Equal("The data has been saved.", messages.Last())
                     Assert.Equal(stored, Rows("SELECT FireAlarmCode, FireAlarmName, DeviceID, InputID FROM Fire_Alarm_Door_Group_Code ORDER BY FireAlarmCode"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub InputRelatedOutputGroupTakesTheModesPickedInTheGridAndIsDeleted()
        InDialog(Sub(f)
                     f.TabbedControlGroup3.SelectedTabPage = f.tabOutputGroupOnInputEvent
                     ' Index 1 picks code 2, as the stored row shows.
                     f.cmbInputRelationOutputGroupCode.SelectedIndex = 1
                     f.txtInputRelationOutputGroupName.Text = "Alarm"
                     ' Annex input 2 is stored as device 002, input 2.
                     f.cmbInputRelationOutputGroupInputDevice.Text = "Annex_Input.02_DoorContact"
                     ' Rows 0 and 1 turn out to be Annex outputs 1 and 2, as the saved list shows;
                     ' added rows start as Pulse with a 1-second on time.
                     SelectRows(f.gvFuInputRelationOutputList, 0, 1)
                     Click(f.btInputRelationOutputAdd)
                     Assert.Equal({"Pulse", "Pulse"}, Column(f.gvFuInputRelationOutputListOfOutputGroup, 3))
                     Assert.Equal({"1sec.", "1sec."}, Column(f.gvFuInputRelationOutputListOfOutputGroup, 4))

                     ' Picking a mode sets the times it takes.
                     PickInCell(f.grdFuInputRelationOutputListOfOutputGroup, 1, "OutputMode", "Blink")
                     ' Columns 3 to 6 are mode, on time, off time and count; Blink sets all three
                     ' to zero.
                     Assert.Equal({"Blink", "0sec.", "0sec.", "0times"}, Enumerable.Range(3, 4).Select(Function(c) f.gvFuInputRelationOutputListOfOutputGroup.GetRowCellDisplayText(1, f.gvFuInputRelationOutputListOfOutputGroup.Columns(c))).ToArray())
                     PickInCell(f.grdFuInputRelationOutputListOfOutputGroup, 0, "OutputMode", "Off")
                     ' Off clears all three times to empty.
                     Assert.Equal({"Off", "", "", ""}, Enumerable.Range(3, 4).Select(Function(c) f.gvFuInputRelationOutputListOfOutputGroup.GetRowCellDisplayText(0, f.gvFuInputRelationOutputListOfOutputGroup.Columns(c))).ToArray())
                     ' Row 1, Blink, gets a 7-second on time, saved below as 7.
                     PickInCell(f.grdFuInputRelationOutputListOfOutputGroup, 1, "OutputONTime", "7sec.")

                     Click(f.btnInputRelationOutputGroupSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     Assert.Equal({"2|Alarm|1|002|2|0"}, Rows("SELECT InputRelationOutputGroupCode, InputRelationOutputGroupName, SystemWorkID, DeviceID, InputID, InputStatusType FROM Input_Relation_Output_Group_Code"))
                     ' Off is stored as mode 0 with its empty times as 0, and Blink as mode 2 with
                     ' an on time of 7.
                     Assert.Equal({"002|1|0|0|0|0", "002|2|2|7|0|0"}, Rows("SELECT DeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount FROM Input_Relation_Output_Group_List ORDER BY OutputID"))
                     Assert.Equal({"2 :: Alarm :: Annex_Input.02_DoorContact"}, Texts(f.tvwFuInputRelationOutputGroupList.Nodes))

                     f.cmbInputRelationOutputGroupCode.SelectedIndex = 0
                     ' The code was reset to index 0 before selecting the node, so the loaded
                     ' values come from the tree.
                     f.tvwFuInputRelationOutputGroupList.SelectedNode = f.tvwFuInputRelationOutputGroupList.Nodes(0)
                     Assert.Equal("Alarm", f.txtInputRelationOutputGroupName.Text)
                     Assert.Equal({"Off", "Blink"}, Column(f.gvFuInputRelationOutputListOfOutputGroup, 3))
                     ' Saved again without a name, it is refused and stays stored; with its name and its own input it saves.
                     f.txtInputRelationOutputGroupName.Text = ""
                     ' No message is shown for the missing name: only two save messages appear in
                     ' all.
                     Click(f.btnInputRelationOutputGroupSave)
                     Assert.Equal({"2|Alarm"}, Rows("SELECT InputRelationOutputGroupCode, InputRelationOutputGroupName FROM Input_Relation_Output_Group_Code"))
                     ' Both list rows remain after the refused save.
                     Assert.Equal("2", Scalar("SELECT COUNT(*) FROM Input_Relation_Output_Group_List"))
                     f.txtInputRelationOutputGroupName.Text = "Alarm"
                     ' Saved with its name and its own input, it is not refused as a duplicate
                     ' input.
                     Click(f.btnInputRelationOutputGroupSave)
                     Assert.Equal({"The data has been saved.", "The data has been saved."}, messages.ToArray())
                     ' The deletion takes the code row and its list rows and empties the tree.
                     Click(f.btnInputRelationOutputGroupDelete)
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Input_Relation_Output_Group_Code"))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Input_Relation_Output_Group_List"))
                     Assert.Empty(f.tvwFuInputRelationOutputGroupList.Nodes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FireOutputOperationIsDisabledAndEnabledOnEveryControllerAndQueued()
        ' The comm module of each controller runs already (the main window started it).
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Comm_Device_Status (SystemWorkID, DeviceID, CommActivated) VALUES (N'1', N'001', N'1'), (N'1', N'002', N'1')")
        InDialog(Sub(f)
                     ' Disabling shows only the "Saving data..." message.
                     Click(f.btDisableFireOutputOP)
                     Assert.Equal({"Saving data..."}, messages.ToArray())
                     ' Each controller gets 16 rows of event type 3, all with mode 3 and on time
                     ' 0; the count is the same for VC4 and VC2.
                     Assert.Equal({"001|16|3|0", "002|16|3|0"}, Rows("SELECT DeviceID, COUNT(*), MIN(LocalOutputMode), MAX(LocalOutputONTime) FROM System_Device_Event_Local_Output_Time WHERE EventType = N'3' GROUP BY DeviceID ORDER BY DeviceID"))
                     ' Each controller: its clock, its event outputs (modules 0 and 1) and its inputs.
                     Assert.Equal({"001|CTR4|1", "001|FLW0|2", "001|IOD0|2", "001|ITO0|8", "002|CTR4|1", "002|FLW0|2", "002|IOD0|2", "002|ITO0|4"},
                                  Rows("SELECT DeviceID, PacketCommand, COUNT(*) FROM Comm_Send_Packet WHERE PacketStatus = N'SW' GROUP BY DeviceID, PacketCommand ORDER BY DeviceID, PacketCommand"))
                     ' Each controller gets its CTR4, FLW0 and IOD0 packets, plus one ITO0 per
                     ' input: 8 for Lobby and 4 for Annex, so 13 + 9 = 22 queued packets; the
                     ' upload opens one status window.
                     Assert.Single(Application.OpenForms.OfType(Of CommunicationStatus))

                     Click(f.btEnableFireOutputOP)
                     ' Enabling rewrites the same 16 rows per controller with mode 1 and on time
                     ' 65535.
                     Assert.Equal({"001|16|1|65535", "002|16|1|65535"}, Rows("SELECT DeviceID, COUNT(*), MIN(LocalOutputMode), MAX(LocalOutputONTime) FROM System_Device_Event_Local_Output_Time WHERE EventType = N'3' GROUP BY DeviceID ORDER BY DeviceID"))
                     ' Enabling queues the same 22 packets again: 2 × 22 = 44 in all.
                     Assert.Equal("44", Scalar("SELECT COUNT(*) FROM Comm_Send_Packet"))
                     ' A second status window opens while the first stays open; Dispose closes
                     ' both.
                     Assert.Equal(2, Application.OpenForms.OfType(Of CommunicationStatus).Count())
                 End Sub)
    End Sub

    <Fact>
    Public Sub GlobalAntipassbackKeepsAReadersPermittedAndDeniedReadersAndDeletesThemWhenConfirmed()
        ' Turns anti-passback on for every reader, so each one can be picked or offered in the
        ' dialog.
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Reader_Function SET ReaderAntipassbackEnable = N'1'")
        InDialog(Sub(f)
                     f.TabbedControlGroup3.SelectedTabPage = f.tabGlobalAntipassback
                     f.cbeFuGAPBReader.Text = "Lobby_Reader.01"
                     ' Six rows: every reader of both controllers, the picked one included.
                     Assert.Equal(6, f.gvFuGAPBReaders.DataRowCount)
                     ' Two permitted readers, one taken back; one denied reader.
                     SelectRows(f.gvFuGAPBReaders, 0, 1)
                     Click(f.btFuGAPBPermitReaderAdd)
                     SelectRows(f.gvFuGAPBPermitReaders, 1)
                     Click(f.btFuGAPBPermitReaderRemove)
                     SelectRows(f.gvFuGAPBReaders, 1)
                     Click(f.btFuGAPBDenyReaderAdd)
                     ' The permitted reader left after the removal is Annex_Reader.01, and the
                     ' denied one is Lobby_Reader.02.
                     Assert.Equal({"Annex_Reader.01"}, Column(f.gvFuGAPBPermitReaders, 1))
                     Assert.Equal({"Lobby_Reader.02"}, Column(f.gvFuGAPBDenyReaders, 1))

                     Click(f.btGlobalAPBSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     ' Both rows belong to the picked reader (Lobby door 1, reader 1).
                     ' APBGlobalDeviceID carries the partner's controller global ID, 2 for Annex
                     ' as inserted in the constructor; sorting by APBPermitDeny DESC puts P before
                     ' D.
                     Assert.Equal({"1|001|1|1|1|002|2|1|1|P|admin", "1|001|1|1|1|001|1|2|2|D|admin"},
                                  Rows("SELECT SystemWorkID, DeviceID, DoorID, ReaderID, APBSystemWorkID, APBDeviceID, APBGlobalDeviceID, APBDoorID, APBReaderID, APBPermitDeny, LastUpdateLoginID FROM System_Device_Global_AntiPassback ORDER BY APBPermitDeny DESC"))
                     Assert.Equal({"Lobby_Door.01 :: Lobby_Reader.01 ::  :: "}, Texts(f.tvwFuGAPBReaderList.Nodes))
                     Assert.Equal({"(Permit) Annex_Door.01 - Annex_Reader.01 -  - ", "(Deny) Lobby_Door.02 - Lobby_Reader.02 -  - "}, Texts(f.tvwFuGAPBReaderList.Nodes(0).Nodes))

                     ' Picked again in the tree; the deletion waits for the confirmation.
                     f.cbeFuGAPBReader.Text = "Annex_Reader.02"
                     ' The combo was set to another reader first, so the check below shows that
                     ' selecting the node sets it back.
                     f.tvwFuGAPBReaderList.SelectedNode = f.tvwFuGAPBReaderList.Nodes(0)
                     Assert.Equal("Lobby_Reader.01", f.cbeFuGAPBReader.Text)
                     Assert.Equal({"Annex_Reader.01"}, Column(f.gvFuGAPBPermitReaders, 1))
                     ' The reply No to the delete question leaves both rows stored.
                     messages.Answer = DialogResult.No
                     Click(f.btGlobalAPBDelete)
                     Assert.Equal("2", Scalar("SELECT COUNT(*) FROM System_Device_Global_AntiPassback"))
                     messages.Answer = DialogResult.Yes
                     Click(f.btGlobalAPBDelete)
                     ' Each press asks the question, and only the Yes reply deletes and reports
                     ' it.
                     Assert.Equal({"The data has been saved.", "Do you want to delete it?", "Do you want to delete it?", "The data has been deleted."}, messages.ToArray())
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Global_AntiPassback"))
                     Assert.Empty(f.tvwFuGAPBReaderList.Nodes)
                     ' After the deletion the permit list is empty too.
                     Assert.Empty(Column(f.gvFuGAPBPermitReaders, 1))
                 End Sub)
    End Sub

    ' A permitted reader that no door reads any more (its door was given other readers) is passed over at the save,
    ' not stored again as the reader before it.
    <Fact>
    Public Sub GlobalAntipassbackSavePassesOverAPermittedReaderThatNoDoorReads()
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Reader_Function SET ReaderAntipassbackEnable = N'1'")
        ' Lobby door 1 reader 1 permits both Annex readers: door 1 reader 1 and door 2 reader 2.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Global_AntiPassback (SystemWorkID, DeviceID, DoorID, ReaderID, APBSystemWorkID, APBDeviceID, APBGlobalDeviceID, APBDoorID, APBReaderID, APBPermitDeny) " &
                                         "VALUES (N'1', N'001', N'1', N'1', N'1', N'002', N'2', N'1', N'1', N'P'), (N'1', N'001', N'1', N'1', N'1', N'002', N'2', N'2', N'2', N'P')")
        ' Setting both of Annex door 2's readers to 0 leaves no door reading Annex reader 2.
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Door SET DoorEntryReader = N'0', DoorExitReader = N'0' WHERE DeviceID = N'002' AND DoorID = N'2'")
        InDialog(Sub(f)
                     f.TabbedControlGroup3.SelectedTabPage = f.tabGlobalAntipassback
                     f.cbeFuGAPBReader.Text = "Lobby_Reader.01"
                     ' Both readers are still listed in the grid before the save.
                     Assert.Equal({"Annex_Reader.01", "Annex_Reader.02"}, Column(f.gvFuGAPBPermitReaders, 1))
                     Click(f.btGlobalAPBSave)
                     ' One row is left, for door 1 reader 1; the second permitted reader leaves no
                     ' row.
                     Assert.Equal({"1|002|1|1|P"}, Rows("SELECT APBSystemWorkID, APBDeviceID, APBDoorID, APBReaderID, APBPermitDeny FROM System_Device_Global_AntiPassback"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub OutputSetUpKeepsTheControllersOutputsAndGlobalOutputsWithTheirModes()
        InDialog(Sub(f)
                     f.TabbedControlGroup3.SelectedTabPage = f.tabOutputGroup
                     ' Picking the controller by its text fills the local list with its four
                     ' outputs and offers the other controller's outputs to add as global ones.
                     f.cmbFuOutputSetUpController.Text = "Lobby"
                     f.cmbFuOutputSetUpCode.Text = "3"
                     f.txtFuOutputSetUpName.Text = "Night"
                     Assert.Equal({"Lobby_Output.01_DoorLock", "Lobby_Output.02_DoorLock", "Lobby_Output.03_DoorLock", "Lobby_Output.04_DoorLock"}, Column(f.gvFuOutputSetUpOutputListOfOutputSetUpLocal, 0))
                     Assert.Equal({"Annex_Output.01_DoorLock", "Annex_Output.02_DoorLock"}, Column(f.gvFuOutputSetUpOutputList, 0))
                     SelectRows(f.gvFuOutputSetUpOutputList, 1)
                     ' Row 1 is Annex_Output.02, which becomes the set-up's only global output.
                     Click(f.btFuOutputSetUpOutputAdd)
                     Assert.Equal({"Annex_Output.02_DoorLock"}, Column(f.gvFuOutputSetUpOutputListOfOutputSetUpGlobal, 0))
                     PickInCell(f.grdFuOutputSetUpOutputListOfOutputSetUpLocal, 0, "OutputMode", "Pulse")
                     PickInCell(f.grdFuOutputSetUpOutputListOfOutputSetUpLocal, 0, "OutputONTime", "5sec.")
                     PickInCell(f.grdFuOutputSetUpOutputListOfOutputSetUpGlobal, 0, "OutputMode", "Blink")
                     ' As in the input-related grid, Blink resets the times to zero.
                     Assert.Equal({"Blink", "0sec.", "0sec.", "0times"}, Enumerable.Range(3, 4).Select(Function(c) f.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GetRowCellDisplayText(0, f.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(c))).ToArray())

                     Click(f.btnFuOutputSetUpSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     Assert.Equal({"1|001|3|Night"}, Rows("SELECT SystemWorkID, DeviceID, OutputGroupSetUpID, OutputGroupSetUpName FROM System_Device_Output_Group_Set_Up_Code"))
                     ' Untouched local outputs are stored as mode 3, shown as "Normal" below,
                     ' Pulse as 1 with its 5-second on time, and the global Blink output as 2 with
                     ' zero times; G rows keep Annex's device ID while the set-up belongs to 001.
                     Assert.Equal({"G|002|2|2|0|0|0", "L|001|1|1|5|0|0", "L|001|2|3|0|0|0", "L|001|3|3|0|0|0", "L|001|4|3|0|0|0"},
                                  Rows("SELECT OutputGroupSetUpLocalGlobal, OutputDeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount FROM System_Device_Output_Group_Set_Up_List WHERE DeviceID = N'001' AND OutputGroupSetUpID = N'3' ORDER BY OutputGroupSetUpLocalGlobal, OutputDeviceID, OutputID"))
                     Assert.Equal({"Lobby :: 3 :: Night"}, Texts(f.tvwFuOutputSetUpList.Nodes))
                     ' After a save the controller box is left empty.
                     Assert.Equal("", f.cmbFuOutputSetUpController.Text)

                     ' Picked again in the tree: its outputs and modes come back; then it is deleted.
                     f.tvwFuOutputSetUpList.SelectedNode = f.tvwFuOutputSetUpList.Nodes(0)
                     Assert.Equal({"Lobby", "3", "Night"}, {f.cmbFuOutputSetUpController.Text, f.cmbFuOutputSetUpCode.Text, f.txtFuOutputSetUpName.Text})
                     Assert.Equal({"Pulse", "Normal", "Normal", "Normal"}, Column(f.gvFuOutputSetUpOutputListOfOutputSetUpLocal, 3))
                     Assert.Equal({"Annex_Output.02_DoorLock"}, Column(f.gvFuOutputSetUpOutputListOfOutputSetUpGlobal, 0))
                     ' The global output is not offered again: only Annex_Output.01 remains to
                     ' add.
                     Assert.Equal({"Annex_Output.01_DoorLock"}, Column(f.gvFuOutputSetUpOutputList, 0))
                     Click(f.btnFuOutputSetUpDelete)
                     Assert.Equal("The data has been deleted.", messages.Last())
                     ' Deleting removes the code row and all of its list rows.
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Output_Group_Set_Up_Code"))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Output_Group_Set_Up_List"))
                     Assert.Empty(f.tvwFuOutputSetUpList.Nodes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub OutputGroupPairsReadersWithTheSetUpsOfTheirControllers()
        ' Lobby gets two set-ups, 3 Night and 4 Day, and Annex one.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Output_Group_Set_Up_Code (SystemWorkID, DeviceID, OutputGroupSetUpID, OutputGroupSetUpName) VALUES (N'1', N'001', N'3', N'Night'), (N'1', N'001', N'4', N'Day'), (N'1', N'002', N'1', N'Annex all')")
        InDialog(Sub(f)
                     f.TabbedControlGroup3.SelectedTabPage = f.tabOutputGroup
                     f.TabbedControlGroup2.SelectedTabPage = f.tabFuOutputGroup
                     f.cmbFuOutputGroupCode.Text = "7"
                     f.txtFuOutputGroupName.Text = "Front"
                     ' Column 3 holds reader names, Annex's first.
                     Assert.Equal({"Annex_Reader.01", "Annex_Reader.02", "Lobby_Reader.01", "Lobby_Reader.02", "Lobby_Reader.03", "Lobby_Reader.04"}, Column(f.gvFuOutputGroupReaderList, 3))
                     ' A click on a reader lists the set-ups of its controller.
                     f.gvFuOutputGroupReaderList.FocusedRowHandle = 2
                     ' The click goes to the cells' DataGridView; with row 2 (Lobby_Reader.01)
                     ' focused, only Lobby's set-ups are listed, and Day comes before Night
                     ' although its ID is higher.
                     Click(f.grdFuOutputGroupReaderList.Controls.OfType(Of DataGridView)().First())
                     Assert.Equal({"Day", "Night"}, Column(f.gvFuOutputGroupOutputSetUpList, 3))
                     ' Row 1 is Night, set-up 3.
                     f.gvFuOutputGroupOutputSetUpList.FocusedRowHandle = 1
                     SelectRows(f.gvFuOutputGroupReaderList, 2, 3)
                     ' Both Lobby readers are added with Night, and the reader list shrinks from 6
                     ' to 4.
                     Click(f.btFuOutputGroupOutputSetUpAdd)
                     Assert.Equal({"Lobby_Reader.01", "Lobby_Reader.02"}, Column(f.gvFuOutputGroupList, 3))
                     Assert.Equal(4, f.gvFuOutputGroupReaderList.DataRowCount)
                     ' One reader taken back out with a double click.
                     SelectRows(f.gvFuOutputGroupList, 1)
                     ' A double click on the group list takes its selected row back out, leaving
                     ' Lobby_Reader.01.
                     DoubleClick(f.grdFuOutputGroupList)
                     Assert.Equal({"Lobby_Reader.01"}, Column(f.gvFuOutputGroupList, 3))

                     Click(f.btnFuOutputGroupSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     Assert.Equal({"7|Front"}, Rows("SELECT OutputGroupCode, OutputGroupName FROM System_Device_Output_Group_Code"))
                     ' Code 7, Lobby reader 1 (system 1, device 001), paired with set-up 3 of the
                     ' same controller.
                     Assert.Equal({"7|1|001|1|1|001|3"}, Rows("SELECT OutputGroupCode, SystemWorkID, DeviceID, ReaderID, OutputGroupSystemWorkID, OutputGroupDeviceID, OutputSetUpID FROM System_Device_Output_Group_List"))
                     Assert.Equal({"7 :: Front"}, Texts(f.tvwFuOutputGroupList.Nodes))
                     ' The reader's text has two empty parts before the set-up name.
                     Assert.Equal({"Lobby_Reader.01 ::  ::  - Night"}, Texts(f.tvwFuOutputGroupList.Nodes(0).Nodes))

                     f.tvwFuOutputGroupList.SelectedNode = f.tvwFuOutputGroupList.Nodes(0)
                     Assert.Equal("Front", f.txtFuOutputGroupName.Text)
                     ' Column 9 shows the set-up name of each paired reader.
                     Assert.Equal({"Night"}, Column(f.gvFuOutputGroupList, 9))
                     Click(f.btnFuOutputGroupDelete)
                     Assert.Equal("The data has been deleted.", messages.Last())
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Output_Group_Code"))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Output_Group_List"))
                     Assert.Empty(f.tvwFuOutputGroupList.Nodes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub LogoutShowsTheLoginDialogAndExitClosesTheDialog()
        ' A second user, op, with its password and an application row.
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Master (UserID, UserName, UserPassword) VALUES (N'op', N'Operator', N'pw')")
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO Security_User_Detail (UserID, UserApplication) VALUES (N'op', N'1')")
        InDialog(Sub(f)
                     ' Set up before the logout click, because the login dialog shows up during
                     ' that click.
                     LogInWhenAsked("op", "pw")
                     Click(f.lkLogout)
                     Assert.Equal({"Do you want to log out?"}, messages.ToArray())
                     ' The login ID switches from admin to op.
                     Assert.Equal("op", Common.gLoginID)
                     Click(f.lkExit)
                     ' Exit only hides the dialog here; InDialog still closes it afterwards.
                     Assert.False(f.Visible)
                 End Sub)
    End Sub

    ' The arm/disarm tab is never shown (its group list is never filled): its two buttons' handlers, on a reader named there.
    <Fact>
    Public Sub ArmDisarmButtonsReplaceAndDeleteTheLinksOfTheNamedReader()
        ' Lobby reader 1 (door 1) is linked to Annex reader 1 (door 1), and Lobby reader 2 (door
        ' 2) to Annex reader 2 (door 2).
        DatabaseHelper.cmdExcuteNonQuery("INSERT INTO System_Device_Global_Arm_Disarm (SystemWorkID, DeviceID, DoorID, ReaderID, RelatedSystemWorkID, RelatedDeviceID, RelatedDoorID, RelatedReaderID) " &
                                         "VALUES (N'1', N'001', N'1', N'1', N'1', N'002', N'1', N'1'), (N'1', N'001', N'2', N'2', N'1', N'002', N'2', N'2')")
        ' Lobby reader 3 now bears the name of Annex reader 1, the reader related to
        ' Lobby_Reader.01.
        DatabaseHelper.cmdExcuteNonQuery("UPDATE System_Device_Reader SET ReaderName = N'Annex_Reader.01' WHERE DeviceID = N'001' AND ReaderID = N'3'")
        InDialog(Sub(f)
                     ' Picked, the reader shows its related reader and the others; a reader at another door that
                     ' bears the related reader's name stays among the others.
                     f.cbeFuGADAGroup.Properties.Items.Add("Lobby_Reader.01")
                     ' The name is added to the combo before it is set, since the dialog never
                     ' fills that list.
                     f.cbeFuGADAGroup.Text = "Lobby_Reader.01"
                     Assert.Equal(1, f.gvFuGADARelatedReaders.DataRowCount)
                     ' Annex_Door.01 is the only door missing, as it holds the related reader;
                     ' Lobby_Door.03, whose reader has the same name, stays listed.
                     Assert.Equal({"Annex_Door.02", "Lobby_Door.01", "Lobby_Door.02", "Lobby_Door.03", "Lobby_Door.04"}, Column(f.gvFuGADAReaders, 3))
                     messages.Answer = DialogResult.No
                     Click(f.btFuGADAUnregister)
                     ' The reply No leaves both links stored.
                     Assert.Equal("2", Scalar("SELECT COUNT(*) FROM System_Device_Global_Arm_Disarm"))
                     messages.Answer = DialogResult.Yes
                     Click(f.btFuGADAUnregister)
                     ' Only the picked reader's link is deleted; the link of reader 2 stays.
                     Assert.Equal({"2"}, Rows("SELECT ReaderID FROM System_Device_Global_Arm_Disarm"))
                     ' Saved with no related readers in its list, the reader keeps no links.
                     f.cbeFuGADAGroup.Text = "Lobby_Reader.02"
                     Click(f.btFuGADANew)
                     ' With no related readers listed, saving removes the reader's remaining link.
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM System_Device_Global_Arm_Disarm"))
                     ' The save asks no question before it runs.
                     Assert.Equal({"Do you want to delete it?", "Do you want to delete it?", "The data has been deleted.", "The data has been saved."}, messages.ToArray())
                 End Sub)
    End Sub
End Class
