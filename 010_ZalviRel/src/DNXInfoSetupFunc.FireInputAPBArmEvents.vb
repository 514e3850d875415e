' Event handlers on a partial setup form that connect its trees, combo boxes, buttons and grids to
' helpers kept elsewhere in the class, which do the database and device work. Picking a tree node
' splits its colon-separated path, fills the edit controls, rebuilds the output lists and reloads
' the grid, so the same state is set up as when the controller and code are chosen by hand. Group
' saves first run the validation helpers, then delete the stored group and write it again, then
' reload the tree. The two fire-output buttons rewrite sixteen local-output event rows for every
' controller in System_Device, then upload each controller's event data over its IP address and
' open a communication status window.
Imports CyteTecon
Imports ZenneVio

Partial Public Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fire Setup"
    ''' <summary>
    ''' Loads an output setup picked in the tree into the edit controls and its grid. Only nodes
    ''' whose full path splits into exactly five colon-separated parts are used; shallower nodes are
    ''' ignored.
    ''' </summary>
    Private Sub tvwFuOutputSetUpList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFuOutputSetUpList.AfterSelect

        Dim strControllerCode As String
        Dim strDeviceID As String
        Dim strSetupCode As String
        Dim strSetupDesc As String
        Dim strSystemWorkID As String
        Dim p_nodePath As String
        ' FullPath joins the texts of every node from the root down to the selected one, so colons
        ' inside those texts decide how many parts the split yields.
        p_nodePath = tvwFuOutputSetUpList.SelectedNode.FullPath.ToString

        Dim pathParts As String()
        pathParts = p_nodePath.Split(":")

        ' Example: a path of "CTRL-A : 1 : 05 : x : Lobby" gives five parts, so the controller is
        ' "CTRL-A", the setup code is "05" and the name is "Lobby"; parts 1 and 3 are not read.
        If pathParts.Count = 5 Then
            strControllerCode = pathParts(0).ToString.Trim
            ' SystemWorkID and DeviceID both come from the System_Device row whose DeviceName
            ' matches the controller text, and together they key the grid query below.
            strSystemWorkID = getFieldValue("SystemWorkID", "System_Device", "DeviceName", strControllerCode)
            strDeviceID = getFieldValue("DeviceID", "System_Device", "DeviceName", strControllerCode)
            strSetupCode = pathParts(2).ToString.Trim
            strSetupDesc = pathParts(4).ToString.Trim

            ' The controller is set before the code and name. If this change raises the controller
            ' combo's SelectedIndexChanged handler, that handler blanks the code and name, so they
            ' have to be filled afterwards.
            Me.cmbFuOutputSetUpController.Text = strControllerCode

            Me.cmbFuOutputSetUpCode.Text = strSetupCode
            txtFuOutputSetUpName.Text = strSetupDesc

            ' Rebuilds the output lists for the chosen controller before the grid is loaded.
            SetOutputListOfOutputSetup()
            SetOutputListOfMainOutputController(Me.cmbFuOutputSetUpController.Text)

            ' The global grid is unbound first, so it shows nothing left over from the previous
            ' selection.
            Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
            Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()

            ' Refills the setup grid for this device and setup code.
            DisplayOutputSetUpOutputDeviceInGrid(strSystemWorkID, strDeviceID, strSetupCode)
        End If
    End Sub

    ''' <summary>
    ''' Loads an output group picked in the tree. Only paths with exactly three colon-separated
    ''' parts are handled; part 1 is not read.
    ''' </summary>
    Private Sub tvwFuOutputGroupList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFuOutputGroupList.AfterSelect
        Dim strControllerCode As String
        Dim strGroupCode As String
        Dim strGroupDesc As String
        Dim p_nodePath As String
        p_nodePath = tvwFuOutputGroupList.SelectedNode.FullPath.ToString

        Dim pathParts As String()
        pathParts = p_nodePath.Split(":")

        If pathParts.Count = 3 Then
            strControllerCode = pathParts(0).ToString.Trim
            strGroupDesc = pathParts(2).ToString.Trim
            ' The first path part goes into the group code combo and is also the key handed to the
            ' grid loader.
            Me.cmbFuOutputGroupCode.Text = strControllerCode
            Me.txtFuOutputGroupName.Text = strGroupDesc

            DisplayOutputGroupOutputSetUpInGrid(strControllerCode)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the fire door group grid whenever a different group code is chosen.
    ''' </summary>
    Private Sub cmbFireGroupCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFireGroupCode.SelectedIndexChanged
        DisplayFireDoorGroupInGrid()
    End Sub

    ''' <summary>
    ''' Saves the fire door lock group by deleting the stored copy and writing the current one. The
    ''' tree is reloaded only when the write reports success.
    ''' </summary>
    Private Sub btnFireDoorGroupSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFireDoorLockGroupSave.Click
        Dim bResult As Boolean

        ' The save's checks run first, so a save they refuse leaves the stored group as it was.
        If Not ValidCheckFireDoorLockGroup() Then
            Exit Sub
        ElseIf Me.cmbFireInputDevice.Text <> "" AndAlso Not ValidCheckFireInputDevice(Me.cmbFireInputDevice.Text) Then
            MsgBox(msg1801, MsgBoxStyle.Exclamation, "VantagePoint")
            Me.cmbFireInputDevice.Focus()
            Exit Sub
        End If

        ' The stored group is removed first, so that the save writes the current set of door locks
        ' in full rather than adding to the old rows.
        bResult = DeleteFireDoorLockGroup()

        bResult = SaveFireDoorLockGroup()
        If bResult = True Then
            LoadFireDoorLockGroupTreeList()
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current fire door lock group. The form's fields are cleared only when the delete
    ''' reports success.
    ''' </summary>
    Private Sub btnFireDoorGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFireDoorLockGroupDelete.Click
        Dim bResult As Boolean
        bResult = DeleteFireDoorLockGroup()
        If bResult = True Then
            ClearFireDoorLockGroupItems()
            MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' The Add button and a double-click on the available door lock list both run the same add
    ''' routine.
    ''' </summary>
    Private Sub btFireDoorAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFireDoorLockAdd.Click
        AddDoorLockOfFireGroup()
    End Sub

    Private Sub btFireDoorRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFireDoorLockRemove.Click
        RemoveDoorOfFireGroup()
    End Sub

    ''' <summary>
    ''' Double-clicking the available door locks adds to the group, and double-clicking the group's
    ''' list (next handler) removes from it.
    ''' </summary>
    Private Sub grdFuDoorLockListInFireDoorGroupSetting_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFuDoorLockListInFireDoorGroupSetting.DoubleClick
        AddDoorLockOfFireGroup()
    End Sub

    Private Sub grdFuDoorLockListOfFireDoorGroup_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFuDoorLockListOfFireDoorGroup.DoubleClick
        RemoveDoorOfFireGroup()
    End Sub

    ''' <summary>
    ''' Writes a disabled action for every local output of every controller, then uploads the result
    ''' to each controller. The enable handler below repeats these steps with different action
    ''' values.
    ''' </summary>
    Private Sub btDisableFireOutputOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDisableFireOutputOP.Click
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strDeviceIP As String
        Dim strSQL As String
        Dim strModule As String
        Dim strControlModule As String
        Dim objDR As System.Data.OleDb.OleDbDataReader

        strSQL = ""

        strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"

        ' Leaves at once when the shared connection is closed, so no rows are written and nothing
        ' is uploaded.
        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        strControlModule = ""
        strModule = ""
        objDR = cmdExcuteReader(strSQL)

        If objDR.HasRows Then
            Do While objDR.Read
                strSystemWorkID = objDR("SystemWorkID").ToString
                strDeviceID = objDR("DeviceID").ToString

                ' Modules 0 and 1 each have outputs 1 to 8, so every device gets 16 updates. For
                ' example, 3 devices in System_Device give 48 UpdateEventLocalOutput calls before
                ' anything is uploaded.
                For intModule As Integer = 0 To 1
                    strModule = intModule
                    For intOutput As Integer = 1 To 8
                        strControlModule = intOutput
                        ' These String locals take Integer values by implicit conversion, so they
                        ' are passed as text such as "3" and "0".
                        Dim strOutputAction As String = 3                'Disable
                        Dim strSpecialFunc As String = 0
                        Dim strOperationMode As String = 0
                        Dim strOutputTime As String = 0
                        UpdateEventLocalOutput(strSystemWorkID, strDeviceID, 3, "1", strModule, strControlModule, strOutputAction, strSpecialFunc, strOperationMode, strOutputTime)

                    Next intOutput
                Next intModule
            Loop
        End If
        ' The first reader is closed before the second query opens a new reader on the same shared
        ' connection.
        objDR.Close()

        ' The message is shown after the database writes and before any upload, so the uploads
        ' start only once it is dismissed.
        MsgBox(msg0201, MsgBoxStyle.Information, "VantagePoint")

        strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"

        ' The connection is checked again. If it closed after the writes, the uploads and the
        ' status window are skipped.
        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        objDR = cmdExcuteReader(strSQL)

        If objDR.HasRows Then
            Do While objDR.Read
                strSystemWorkID = objDR("SystemWorkID").ToString
                strDeviceID = objDR("DeviceID").ToString
                strDeviceIP = objDR("DeviceIP").ToString
                ' Each device is reached at the DeviceIP stored in its System_Device row.
                UploadInputEventOPDataToDevice(strSystemWorkID, strDeviceID, strDeviceIP)
            Loop
        End If
        objDR.Close()

        ' The status window is shown modeless with this form as owner, so this handler returns
        ' without waiting for the uploads to report back.
        Dim newfrmCommunicationStatus As New CommunicationStatus
        newfrmCommunicationStatus.gSenderIPAddress = m_LocalIPAddress
        newfrmCommunicationStatus.gCommunicationType = "DEVICE"
        newfrmCommunicationStatus.gCommunicationTypeName = Me.lbSetupTitle.Text
        newfrmCommunicationStatus.Show(Me)
    End Sub

    ''' <summary>
    ''' Same two passes as the disable handler: rewrite 16 outputs per device, then upload each
    ''' device. Only the action and special function values differ.
    ''' </summary>
    Private Sub btEnableFireOutputOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnableFireOutputOP.Click
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strDeviceIP As String
        Dim strSQL As String
        Dim strModule As String
        Dim strControlModule As String
        Dim objDR As System.Data.OleDb.OleDbDataReader

        strSQL = ""

        strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"

        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        strControlModule = ""
        strModule = ""
        objDR = cmdExcuteReader(strSQL)

        If objDR.HasRows Then
            Do While objDR.Read
                strSystemWorkID = objDR("SystemWorkID").ToString
                strDeviceID = objDR("DeviceID").ToString

                For intModule As Integer = 0 To 1
                    strModule = intModule
                    For intOutput As Integer = 1 To 8
                        strControlModule = intOutput
                        Dim strOutputAction As String = 1                'Active
                        ' 65535 here, where the disable handler uses 0. The value is passed
                        ' through unchanged to UpdateEventLocalOutput.
                        Dim strSpecialFunc As String = 65535
                        Dim strOperationMode As String = 0
                        Dim strOutputTime As String = 0
                        UpdateEventLocalOutput(strSystemWorkID, strDeviceID, 3, "1", strModule, strControlModule, strOutputAction, strSpecialFunc, strOperationMode, strOutputTime)

                    Next intOutput
                Next intModule
            Loop
        End If
        objDR.Close()

        MsgBox(msg0201, MsgBoxStyle.Information, "VantagePoint")

        strSQL = "SELECT * FROM System_Device ORDER BY SystemWorkID, DeviceID"

        If gDatabaseConnection.State = ConnectionState.Closed Then Exit Sub

        objDR = cmdExcuteReader(strSQL)

        If objDR.HasRows Then
            Do While objDR.Read
                strSystemWorkID = objDR("SystemWorkID").ToString
                strDeviceID = objDR("DeviceID").ToString
                strDeviceIP = objDR("DeviceIP").ToString
                UploadInputEventOPDataToDevice(strSystemWorkID, strDeviceID, strDeviceIP)
            Loop
        End If
        objDR.Close()

        Dim newfrmCommunicationStatus As New CommunicationStatus
        newfrmCommunicationStatus.gSenderIPAddress = m_LocalIPAddress
        newfrmCommunicationStatus.gCommunicationType = "DEVICE"
        newfrmCommunicationStatus.gCommunicationTypeName = Me.lbSetupTitle.Text
        newfrmCommunicationStatus.Show(Me)
    End Sub

    ''' <summary>
    ''' Reloads the grid of the output group chosen for input relations.
    ''' </summary>
    Private Sub cmbInputRelationOutputGroupCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputRelationOutputGroupCode.SelectedIndexChanged
        DisplayInputRelationOutputGroupInGrid()
    End Sub

    ''' <summary>
    ''' Discards every typed key, so the group code can change only by picking from the list.
    ''' </summary>
    Private Sub cmbInputRelationOutputGroupCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbInputRelationOutputGroupCode.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same validate-delete-save order as the fire door group save, applied to the input relation
    ''' output group.
    ''' </summary>
    Private Sub btnInputDeviceOutputGroupSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputRelationOutputGroupSave.Click
        Dim bIsSuccessful As Boolean

        ' As for fire groups, the save's checks run before the stored group is removed.
        If Not ValidCheckInputRelationOutputGroup() Then
            Exit Sub
        ElseIf cmbInputRelationOutputGroupInputDevice.Text <> "" AndAlso Not ValidCheckInputDeviceInOutputGroup(cmbInputRelationOutputGroupInputDevice.Text) Then
            MsgBox(msg1801, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, "VantagePoint")
            cmbInputRelationOutputGroupInputDevice.Focus()
            Exit Sub
        End If

        ' Deleting before saving makes the write replace the stored group instead of merging with
        ' it.
        bIsSuccessful = DeleteInputRelationOutputGroup()

        bIsSuccessful = SaveInputRelationOutputGroup()
        If bIsSuccessful = True Then
            LoadInputRelationOutputGroupTreeList()
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current input relation output group and clears the form only when the delete
    ''' reports success.
    ''' </summary>
    Private Sub btnInputDeviceOutputGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputRelationOutputGroupDelete.Click
        Dim bIsSuccessful As Boolean

        bIsSuccessful = DeleteInputRelationOutputGroup()

        If bIsSuccessful = True Then
            ClearInputRelationOutputGroupItems()
            MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")
        End If
    End Sub

    ''' <summary>
    ''' Button clicks and double-clicks on the two grids below share the same add and remove
    ''' routines.
    ''' </summary>
    Private Sub btInputRelationOutputAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInputRelationOutputAdd.Click
        AddInputRelationOutputGroup()
    End Sub

    Private Sub btInputRelationOutputRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInputRelationOutputRemove.Click
        RemoveInputRelationOutputGroup()
    End Sub

    ''' <summary>
    ''' A double-click on the available outputs adds the row, and a double-click on the group's
    ''' outputs removes it.
    ''' </summary>
    Private Sub grdFuInputRelationOutputList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFuInputRelationOutputList.DoubleClick
        AddInputRelationOutputGroup()
    End Sub

    Private Sub grdFuInputRelationOutputListOfOutputGroup_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFuInputRelationOutputListOfOutputGroup.DoubleClick
        RemoveInputRelationOutputGroup()
    End Sub

    Private Sub gvInputRelationOutputListOfOutputGroup_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvFuInputRelationOutputListOfOutputGroup.RowCellStyle

    End Sub

    ''' <summary>
    ''' Resets the timing cells of the focused row to match the output mode just picked in its
    ''' in-grid editor.
    ''' </summary>
    Private Sub riIROutputMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles riIROutputMode.SelectedIndexChanged
        ' With no rows there is no focused row to update.
        If Me.gvFuInputRelationOutputListOfOutputGroup.RowCount <= 0 Then Exit Sub
        Dim strValue As String
        Dim intRowHandle As Integer

        ' Closing the editor commits the new choice into the row, so column 3's display text reads
        ' the newly picked mode and not the previous one.
        Me.gvFuInputRelationOutputListOfOutputGroup.CloseEditor()

        intRowHandle = Me.gvFuInputRelationOutputListOfOutputGroup.FocusedRowHandle
        strValue = Me.gvFuInputRelationOutputListOfOutputGroup.GetRowCellDisplayText(intRowHandle, Me.gvFuInputRelationOutputListOfOutputGroup.Columns(3))

        ' A blank mode clears the ON time, OFF time and operation count cells.
        If strValue = "" Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0061 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0062 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0063 Then 'Stepping based On initial Status
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "0" & itm1004)
        ElseIf strValue = itm0064 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0065 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0066 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0067 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0068 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "")
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "")
        ElseIf strValue = itm0069 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "0" & itm1004)
        ElseIf strValue = itm0070 Then
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "0" & itm1004)
        Else 'Stepping based On initial Status
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputONTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOFFTime", "0" & itm1002)
            Me.gvFuInputRelationOutputListOfOutputGroup.SetRowCellValue(intRowHandle, "OutputOperationCount", "0" & itm1004)
        End If

    End Sub

    ''' <summary>
    ''' Shows the readers tied to the reader picked for global antipassback.
    ''' </summary>
    Private Sub cbeFuGAPBReader_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeFuGAPBReader.SelectedIndexChanged
        Dim strReader As String

        strReader = Me.cbeFuGAPBReader.Text
        ShowGlobalAntipassbackReaders(strReader)
    End Sub

    ''' <summary>
    ''' Uses SelectedValueChanged rather than SelectedIndexChanged. It shows the readers tied to the
    ''' chosen arm/disarm group.
    ''' </summary>
    Private Sub cbeFuGADAGroup_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeFuGADAGroup.SelectedValueChanged
        Dim strReader As String

        strReader = Me.cbeFuGADAGroup.Text
        ShowGlobalArmDisarmReaders(strReader)
    End Sub

    ''' <summary>
    ''' Saving is skipped when no reader is chosen, so the save routine always gets a non-empty
    ''' reader name.
    ''' </summary>
    Private Sub btFuGAPBSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGlobalAPBSave.Click
        If Me.cbeFuGAPBReader.Text <> "" Then
            SaveGlobalAntipassbackReaders(Me.cbeFuGAPBReader.Text)
        End If
    End Sub

    Private Sub btFuGADASave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGADANew.Click
        If Me.cbeFuGADAGroup.Text <> "" Then
            SaveGlobalArmDisarmReaders(Me.cbeFuGADAGroup.Text)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the chosen reader's global antipassback setup only after a Yes/No confirmation. An
    ''' empty reader or a No answer leaves everything unchanged.
    ''' </summary>
    Private Sub btFuGAPBDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGlobalAPBDelete.Click
        Dim intStatus As Integer

        If Me.cbeFuGAPBReader.Text <> "" Then
            intStatus = MsgBox(msg0601, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
            If intStatus = vbNo Then
                Exit Sub
            End If
            DeleteGlobalAntipassbackReaders(Me.cbeFuGAPBReader.Text)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the chosen arm/disarm group's readers only after a Yes/No confirmation. An empty
    ''' group or a No answer leaves everything unchanged.
    ''' </summary>
    Private Sub btFuGADADelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGADAUnregister.Click
        If Me.cbeFuGADAGroup.Text <> "" Then
            If MsgBox(msg0601, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text) = vbNo Then
                Exit Sub
            End If
            DeleteGlobalArmDisarmReaders(Me.cbeFuGADAGroup.Text)
        End If
    End Sub

    ''' <summary>
    ''' Permit readers and deny readers each have their own add and remove routines.
    ''' </summary>
    Private Sub btFuGAPBPermitReaderAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGAPBPermitReaderAdd.Click
        AddGlobalAntipassbackPermitReader()
    End Sub

    Private Sub btFuGAPBPermitReaderRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGAPBPermitReaderRemove.Click
        RemoveGlobalAntipassbackPermitReader()
    End Sub

    Private Sub btFuGAPBDenyReaderAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGAPBDenyReaderAdd.Click
        AddGlobalAntipassbackDenyReader()
    End Sub

    Private Sub btFuGAPBDenyReaderRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGAPBDenyReaderRemove.Click
        RemoveGlobalAntipassbackDenyReader()
    End Sub

    ''' <summary>
    ''' The button and the double-click handlers below share these routines: a double-click on the
    ''' reader list adds, and a double-click on the related readers removes.
    ''' </summary>
    Private Sub btFuGADAReaderAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGADAReaderAdd.Click
        AddGlobalArmDisarmReader()
    End Sub

    Private Sub btFuGADAReaderRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuGADAReaderRemove.Click
        RemoveGlobalArmDisarmReader()
    End Sub

    Private Sub btFuGAPBUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub grdFuGADAReaders_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFuGADAReaders.DoubleClick
        AddGlobalArmDisarmReader()
    End Sub

    Private Sub grdFuGADARelatedReaders_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFuGADARelatedReaders.DoubleClick
        RemoveGlobalArmDisarmReader()
    End Sub

    ''' <summary>
    ''' Resets the output setup editor whenever the controller changes. The code and name are always
    ''' blanked and the global grid is emptied, whatever controller was picked.
    ''' </summary>
    Private Sub cmbFuOutputSetUpController_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFuOutputSetUpController.SelectedIndexChanged
        ErrorProvider.Clear()

        ' With no controller, add/remove and the code and name inputs are disabled. Choosing a
        ' controller enables only the code and name; add/remove wait until a setup code is also
        ' chosen.
        If Me.cmbFuOutputSetUpController.Text = "" Then
            Me.btFuOutputSetUpOutputAdd.Enabled = False
            Me.btFuOutputSetUpOutputRemove.Enabled = False

            Me.cmbFuOutputSetUpCode.Enabled = False
            Me.txtFuOutputSetUpName.Enabled = False
        Else
            Me.cmbFuOutputSetUpCode.Enabled = True
            Me.txtFuOutputSetUpName.Enabled = True
        End If

        Me.cmbFuOutputSetUpCode.Text = ""
        Me.txtFuOutputSetUpName.Text = ""

        ' The output lists are rebuilt for the new controller. An empty controller text is passed
        ' on as it is.
        SetOutputListOfOutputSetup()
        SetOutputListOfMainOutputController(Me.cmbFuOutputSetUpController.Text)

        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()
    End Sub

    ''' <summary>
    ''' Once both a controller and a setup code are set, enables add/remove and loads that setup's
    ''' outputs into the grid. If either is blank, add/remove are disabled and nothing is loaded.
    ''' </summary>
    Private Sub cmbFuOutputSetUpCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFuOutputSetUpCode.SelectedIndexChanged
        Dim strDeviceID As String
        Dim strSystemWorkID As String

        ErrorProvider.Clear()

        ' Or evaluates both tests. Either combo being empty is enough to take this branch.
        If Me.cmbFuOutputSetUpController.Text = "" Or Me.cmbFuOutputSetUpCode.Text = "" Then
            Me.btFuOutputSetUpOutputAdd.Enabled = False
            Me.btFuOutputSetUpOutputRemove.Enabled = False
        Else
            Me.btFuOutputSetUpOutputAdd.Enabled = True
            Me.btFuOutputSetUpOutputRemove.Enabled = True

            Me.txtFuOutputSetUpName.Text = ""

            ' The controller's DeviceName is turned into its SystemWorkID and DeviceID, which the
            ' grid load uses together with the setup code.
            strSystemWorkID = getFieldValue("SystemWorkID", "System_Device", "DeviceName", Me.cmbFuOutputSetUpController.Text)
            strDeviceID = getFieldValue("DeviceID", "System_Device", "DeviceName", Me.cmbFuOutputSetUpController.Text)

            SetOutputListOfOutputSetup()
            SetOutputListOfMainOutputController(Me.cmbFuOutputSetUpController.Text)

            Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DataSource = Nothing
            Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RefreshData()
            ' The grid is unbound and refreshed just above, so this load starts from an empty
            ' grid.
            DisplayOutputSetUpOutputDeviceInGrid(strSystemWorkID, strDeviceID, Me.cmbFuOutputSetUpCode.Text)
        End If
    End Sub

#End Region

End Class
