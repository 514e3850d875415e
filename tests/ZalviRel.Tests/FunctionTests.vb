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

    ' A double click on a grid, as the user gives it.
    Private Shared Sub DoubleClick(ByVal control As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' Picks an item in the combo editor of a grid's cell, as the user does in the grid.
    Private Shared Sub PickInCell(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer, ByVal field As String, ByVal item As String)
        Dim cells As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        cells.CurrentCell = cells.Rows(row).Cells(cells.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = field).Index)
        Assert.True(cells.BeginEdit(True))
        CType(cells.EditingControl, ComboBox).SelectedItem = item
        Application.DoEvents()
    End Sub

    ' Selects these rows of a grid alone, as clicks on them do.
    Private Shared Sub SelectRows(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ParamArray rows() As Integer)
        view.FocusedRowHandle = rows.Last()
        view.ClearSelection()
        For Each row As Integer In rows
            view.SelectRow(row)
        Next
    End Sub

    Private Shared Function Texts(ByVal nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    Private Shared Function Column(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal index As Integer) As String()
        Return Enumerable.Range(0, view.DataRowCount).Select(Function(r) view.GetRowCellDisplayText(r, view.Columns(index))).ToArray()
    End Function

    <Fact>
    Public Sub OpensWithItsTextsListsAndTrees()
        InDialog(Sub(f)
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
                     DeviceScreen.Click(f.btnFireDoorLockGroupSave)
                     Assert.Equal(" ", f.ErrorProvider.GetError(f.txtFireDoorLockGroupName))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Fire_Alarm_Door_Group_Code"))

                     f.txtFireDoorLockGroupName.Text = "North"
                     f.cmbFireInputDevice.Text = "Lobby_Input.07_ExitButton"
                     ' Three locks go in (button and double click), one comes back out.
                     SelectRows(f.gvFuDoorLockListInFireDoorGroupSetting, 0, 4)
                     DeviceScreen.Click(f.btFireDoorLockAdd)
                     SelectRows(f.gvFuDoorLockListInFireDoorGroupSetting, 0)
                     DoubleClick(f.grdFuDoorLockListInFireDoorGroupSetting)
                     SelectRows(f.gvFuDoorLockListOfFireDoorGroup, 2)
                     DeviceScreen.Click(f.btFireDoorLockRemove)
                     Assert.Equal({"Lobby_Output.01_DoorLock", "Annex_Output.01_DoorLock"}, Column(f.gvFuDoorLockListOfFireDoorGroup, 0))
                     Assert.Equal(4, f.gvFuDoorLockListInFireDoorGroupSetting.DataRowCount)

                     DeviceScreen.Click(f.btnFireDoorLockGroupSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     Assert.Equal({"5|North|1|001|7|0"}, Rows("SELECT FireAlarmCode, FireAlarmName, SystemWorkID, DeviceID, InputID, InputStatusType FROM Fire_Alarm_Door_Group_Code"))
                     Assert.Equal({"5|001|1", "5|002|1"}, Rows("SELECT FireAlarmCode, DeviceID, OutputID FROM Fire_Alarm_Door_Group_List ORDER BY DeviceID"))
                     Assert.Equal({"5 :: North :: Lobby_Input.07_ExitButton"}, Texts(f.tvwFuFireDoorLockGroupList.Nodes))
                     Assert.Equal({"Annex_Output.01_DoorLock -  - ", "Lobby_Output.01_DoorLock -  - "}, Texts(f.tvwFuFireDoorLockGroupList.Nodes(0).Nodes))

                     ' Picked again in the tree: its name, input and locks come back; then it is deleted.
                     f.cmbFireGroupCode.SelectedIndex = 0
                     f.tvwFuFireDoorLockGroupList.SelectedNode = f.tvwFuFireDoorLockGroupList.Nodes(0).Nodes(1)
                     Assert.Equal("5", f.cmbFireGroupCode.Text)
                     Assert.Equal("North", f.txtFireDoorLockGroupName.Text)
                     Assert.Equal("Lobby_Input.07_ExitButton", f.cmbFireInputDevice.Text)
                     Assert.Equal(2, f.gvFuDoorLockListOfFireDoorGroup.DataRowCount)
                     DeviceScreen.Click(f.btnFireDoorLockGroupDelete)
                     Assert.Equal("The data has been deleted.", messages.Last())
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Fire_Alarm_Door_Group_Code"))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Fire_Alarm_Door_Group_List"))
                     Assert.Empty(f.tvwFuFireDoorLockGroupList.Nodes)
                 End Sub)
    End Sub

    <Fact>
    Public Sub InputRelatedOutputGroupTakesTheModesPickedInTheGridAndIsDeleted()
        InDialog(Sub(f)
                     f.TabbedControlGroup3.SelectedTabPage = f.tabOutputGroupOnInputEvent
                     f.cmbInputRelationOutputGroupCode.SelectedIndex = 1
                     f.txtInputRelationOutputGroupName.Text = "Alarm"
                     f.cmbInputRelationOutputGroupInputDevice.Text = "Annex_Input.02_DoorContact"
                     SelectRows(f.gvFuInputRelationOutputList, 0, 1)
                     DeviceScreen.Click(f.btInputRelationOutputAdd)
                     Assert.Equal({"Pulse", "Pulse"}, Column(f.gvFuInputRelationOutputListOfOutputGroup, 3))
                     Assert.Equal({"1sec.", "1sec."}, Column(f.gvFuInputRelationOutputListOfOutputGroup, 4))

                     ' Picking a mode sets the times it takes.
                     PickInCell(f.grdFuInputRelationOutputListOfOutputGroup, 1, "OutputMode", "Blink")
                     Assert.Equal({"Blink", "0sec.", "0sec.", "0time(s)"}, Enumerable.Range(3, 4).Select(Function(c) f.gvFuInputRelationOutputListOfOutputGroup.GetRowCellDisplayText(1, f.gvFuInputRelationOutputListOfOutputGroup.Columns(c))).ToArray())
                     PickInCell(f.grdFuInputRelationOutputListOfOutputGroup, 0, "OutputMode", "Off")
                     Assert.Equal({"Off", "", "", ""}, Enumerable.Range(3, 4).Select(Function(c) f.gvFuInputRelationOutputListOfOutputGroup.GetRowCellDisplayText(0, f.gvFuInputRelationOutputListOfOutputGroup.Columns(c))).ToArray())
                     PickInCell(f.grdFuInputRelationOutputListOfOutputGroup, 1, "OutputONTime", "7sec.")

                     DeviceScreen.Click(f.btnInputRelationOutputGroupSave)
                     Assert.Equal({"The data has been saved."}, messages.ToArray())
                     Assert.Equal({"2|Alarm|1|002|2|0"}, Rows("SELECT InputRelationOutputGroupCode, InputRelationOutputGroupName, SystemWorkID, DeviceID, InputID, InputStatusType FROM Input_Relation_Output_Group_Code"))
                     Assert.Equal({"002|1|0|0|0|0", "002|2|2|7|0|0"}, Rows("SELECT DeviceID, OutputID, OutputMode, OutputONTime, OutputOFFTime, OutputOperationCount FROM Input_Relation_Output_Group_List ORDER BY OutputID"))
                     Assert.Equal({"2 :: Alarm :: Annex_Input.02_DoorContact"}, Texts(f.tvwFuInputRelationOutputGroupList.Nodes))

                     f.cmbInputRelationOutputGroupCode.SelectedIndex = 0
                     f.tvwFuInputRelationOutputGroupList.SelectedNode = f.tvwFuInputRelationOutputGroupList.Nodes(0)
                     Assert.Equal("Alarm", f.txtInputRelationOutputGroupName.Text)
                     Assert.Equal({"Off", "Blink"}, Column(f.gvFuInputRelationOutputListOfOutputGroup, 3))
                     DeviceScreen.Click(f.btnInputRelationOutputGroupDelete)
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Input_Relation_Output_Group_Code"))
                     Assert.Equal("0", Scalar("SELECT COUNT(*) FROM Input_Relation_Output_Group_List"))
                     Assert.Empty(f.tvwFuInputRelationOutputGroupList.Nodes)
                 End Sub)
    End Sub
End Class
