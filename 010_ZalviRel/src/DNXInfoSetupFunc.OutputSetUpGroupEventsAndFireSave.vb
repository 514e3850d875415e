' Event handlers and helpers for a setup form that edits output settings per controller, builds
' output groups and saves fire door lock groups to the database. Output-mode combos in the local
' and global grids reset the ON time, OFF time and operation count cells of the focused row to
' defaults for the chosen mode. Save and delete buttons read the combo and text boxes and look up
' controller IDs. They then call the save or delete routine, and on success reload the tree list,
' show a message and clear the inputs, in that order. A fire door lock group is written as one
' header row followed by one list row per door-lock grid row.
Imports System.Data.OleDb
Imports ZenneVio
Imports CyteTecon
Imports DevExpress.XtraEditors
Imports System.Threading
Imports DevExpress.XtraTab


Partial Public Class DNXInfoSetupFunc
    Inherits XtraForm

#Region "Properties"

    ''' <summary>
    ''' Runs when the output-mode editor in the local output grid changes selection. It rewrites the
    ''' three timing cells of the focused row to match the chosen mode. Modes that take no timing
    ''' get empty strings, and the rest get "0" joined with itm1002 or itm1004 as a starting value.
    ''' </summary>
    Private Sub riOSLOutputMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles riOSLOutputMode.SelectedIndexChanged
        Dim myFocusRowHandle As Integer
        Dim strOutputMode As String

        ' An empty grid has no focused row to rewrite, so the handler stops here.
        If Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.RowCount <= 0 Then
            Exit Sub
        End If

        ' CloseEditor posts the pending combo choice to the row first; without it the display text
        ' read below would still hold the previous mode.
        gvFuOutputSetUpOutputListOfOutputSetUpLocal.CloseEditor()
        myFocusRowHandle = gvFuOutputSetUpOutputListOfOutputSetUpLocal.FocusedRowHandle

        ' Column index 3 is read as the output mode by its display text, so the comparisons below
        ' are made against the shown captions, not the stored values.
        strOutputMode = Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal. _
                                            GetRowCellDisplayText(myFocusRowHandle, Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns(3))

        ' An empty mode, itm0061, itm0064 and itm0065 through itm0068 all blank the three cells.
        If strOutputMode = "" Then
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0061 Then
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0062 Then
            ' itm0062 sets only the ON time: for example, ON time becomes "0" & itm1002 while OFF
            ' time and operation count are blanked.
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0063 Then
            ' itm0063, itm0069, itm0070 and the Else branch all set ON and OFF time to "0" &
            ' itm1002 and the operation count to "0" & itm1004.
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)

        ElseIf strOutputMode = itm0064 Then
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0065 Or strOutputMode = itm0066 Or _
                strOutputMode = itm0067 Or strOutputMode = itm0068 Then

            ' The Or chain compares all four captions; any one match blanks the cells just as
            ' itm0064 does.
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0069 Then
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)

        ElseIf strOutputMode = itm0070 Then
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)

        Else
            ' Any mode not matched above falls here and gets the full set of timing defaults.
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpLocal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same mode-to-defaults mapping as the local handler to the focused row of the
    ''' global output grid. A change to the mapping in one handler needs the same change here to
    ''' keep the two grids consistent.
    ''' </summary>
    Private Sub riOSGOutputMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles riOSGOutputMode.SelectedIndexChanged
        Dim myFocusRowHandle As Integer
        Dim strOutputMode As String

        If Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.RowCount <= 0 Then
            Exit Sub
        End If

        ' Commits the pending edit so that GetRowCellDisplayText sees the newly chosen mode.
        gvFuOutputSetUpOutputListOfOutputSetUpGlobal.CloseEditor()
        myFocusRowHandle = gvFuOutputSetUpOutputListOfOutputSetUpGlobal.FocusedRowHandle

        strOutputMode = Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal. _
                                            GetRowCellDisplayText(myFocusRowHandle, Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns(3))

        If strOutputMode = "" Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0061 Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0062 Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0063 Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)

        ElseIf strOutputMode = itm0064 Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0065 Or strOutputMode = itm0066 Or _
                strOutputMode = itm0067 Or strOutputMode = itm0068 Then

            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "")
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "")

        ElseIf strOutputMode = itm0069 Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)

        ElseIf strOutputMode = itm0070 Then
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)

        Else
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputONTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOFFTime", "0" & itm1002)
            gvFuOutputSetUpOutputListOfOutputSetUpGlobal.SetRowCellValue(myFocusRowHandle, "OutputOperationCount", "0" & itm1004)
        End If
    End Sub

    ''' <summary>
    ''' Both the output code and the controller must be chosen before an output can be added; the
    ''' same two-field check guards the remove button and both grid double-clicks.
    ''' </summary>
    Private Sub btFuOutputSetUpOutputAdd_Click(sender As Object, e As EventArgs) Handles btFuOutputSetUpOutputAdd.Click
        If Me.cmbFuOutputSetUpCode.Text <> "" And Me.cmbFuOutputSetUpController.Text <> "" Then
            AddOutputSetUpOutput()
        End If
    End Sub

    Private Sub btFuOutputSetUpOutputRemove_Click(sender As Object, e As EventArgs) Handles btFuOutputSetUpOutputRemove.Click
        If Me.cmbFuOutputSetUpCode.Text <> "" And Me.cmbFuOutputSetUpController.Text <> "" Then
            RemoveOutputSetUpOutput()
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the available-output grid does the same as the add button.
    ''' </summary>
    Private Sub grdFuOutputSetUpOutputList_DoubleClick(sender As Object, e As EventArgs) Handles grdFuOutputSetUpOutputList.DoubleClick
        If Me.cmbFuOutputSetUpCode.Text <> "" And Me.cmbFuOutputSetUpController.Text <> "" Then
            AddOutputSetUpOutput()
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the global list does the same as the remove button.
    ''' </summary>
    Private Sub grdFuOutputSetUpOutputListOfOutputSetUpGlobal_DoubleClick(sender As Object, e As EventArgs) Handles grdFuOutputSetUpOutputListOfOutputSetUpGlobal.DoubleClick
        If Me.cmbFuOutputSetUpCode.Text <> "" And Me.cmbFuOutputSetUpController.Text <> "" Then
            RemoveOutputSetUpOutput()
        End If
    End Sub

    ''' <summary>
    ''' Saves the output setup for the selected code and controller. It stops without a message if
    ''' the code, controller or name is empty.
    ''' </summary>
    Private Sub btnFuOutputSetUpSave_Click(sender As Object, e As EventArgs) Handles btnFuOutputSetUpSave.Click
        Dim bolRtn As Boolean
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strOutputCode As String

        If cmbFuOutputSetUpCode.Text = "" Then
            Exit Sub

        ElseIf Me.cmbFuOutputSetUpController.Text = "" Then
            Exit Sub

        ElseIf Me.txtFuOutputSetUpName.Text = "" Then
            Exit Sub
        End If

        ' Both IDs are looked up in System_Device by the controller's display name, so the saved
        ' rows carry IDs rather than the name shown in the combo.
        strSystemWorkID = getFieldValue("SystemWorkID", "System_Device", "DeviceName", cmbFuOutputSetUpController.Text)
        strDeviceID = getFieldValue("DeviceID", "System_Device", "DeviceName", cmbFuOutputSetUpController.Text)
        strOutputCode = cmbFuOutputSetUpCode.Text

        bolRtn = SaveOutputSetUp(strSystemWorkID, strDeviceID, strOutputCode)

        ' The reload, message and clear run only on success; on failure the inputs stay as
        ' entered.
        If bolRtn = True Then

            ' The tree list is reloaded before ClearOutputSetUpItems so that it already shows the
            ' saved code.
            LoadOutputSetUpTreeList()
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")

            ClearOutputSetUpItems()
        End If

    End Sub

    ''' <summary>
    ''' Resolves the controller IDs from the combo text in the same way as save, then passes them
    ''' with the code text to DeleteOutputSetUp.
    ''' </summary>
    Private Sub btnFuOutputSetUpDelete_Click(sender As Object, e As EventArgs) Handles btnFuOutputSetUpDelete.Click
        Dim bolRtn As Boolean
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strOutputCode As String

        strSystemWorkID = getFieldValue("SystemWorkID", "System_Device", "DeviceName", cmbFuOutputSetUpController.Text)
        strDeviceID = getFieldValue("DeviceID", "System_Device", "DeviceName", cmbFuOutputSetUpController.Text)
        strOutputCode = cmbFuOutputSetUpCode.Text

        bolRtn = DeleteOutputSetUp(strSystemWorkID, strDeviceID, strOutputCode)

        If bolRtn = True Then

            LoadOutputSetUpTreeList()
            MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")

            ClearOutputSetUpItems()
        End If
    End Sub

    ''' <summary>
    ''' Flags the name box only when it is blank while a controller or code is chosen, so a fully
    ''' cleared form shows no error. Trim makes a whitespace-only name count as blank.
    ''' </summary>
    Private Sub txtFuOutputSetUpName_TextChanged(sender As Object, e As EventArgs) Handles txtFuOutputSetUpName.TextChanged
        If txtFuOutputSetUpName.Text.Trim <> "" Then
            ErrorProvider.Clear()
            Return
        End If
        If Me.cmbFuOutputSetUpController.Text = "" And Me.cmbFuOutputSetUpCode.Text = "" Then
            ErrorProvider.Clear()
        Else
            ' ErrorProvider shows its icon only for a non-empty message; a single space shows the
            ' icon with no visible text.
            ErrorProvider.SetError(Me.txtFuOutputSetUpName, " ")
        End If
    End Sub

    ''' <summary>
    ''' Both the tab click and its Shown event refresh the reader list, so the list is current
    ''' whether the page is first displayed or revisited.
    ''' </summary>
    Private Sub tabFuOutputGroup_Click(sender As Object, e As EventArgs) Handles tabFuOutputGroup.Click
        SetReaderListOfOutputGroup()
    End Sub

    Private Sub tabFuOutputGroup_Shown(sender As Object, e As EventArgs) Handles tabFuOutputGroup.Shown
        SetReaderListOfOutputGroup()
    End Sub

#End Region

#Region "Gate Group"
    ''' <summary>
    ''' Loads the outputs of the focused reader into the output-setup list on the group page.
    ''' </summary>
    Private Sub gvFuOutputGroupReaderList_Click(sender As Object, e As EventArgs) Handles gvFuOutputGroupReaderList.Click
        Dim myIdx As Integer()
        Dim strSystemWorkID As String
        Dim strDeviceID As String

        ' With no readers loaded there is no row to read IDs from.
        If myReaderListOfOutputGroupList.Count <= 0 Then
            Exit Sub
        End If

        myIdx = gvFuOutputGroupReaderList.GetSelectedRows
        ' Column 0 of the focused row holds the SystemWorkID and column 1 the DeviceID; together
        ' they select the controller whose outputs are listed.
        strSystemWorkID = CStr(gvFuOutputGroupReaderList.GetFocusedRowCellValue(gvFuOutputGroupReaderList.Columns(0)))
        strDeviceID = CStr(gvFuOutputGroupReaderList.GetFocusedRowCellValue(gvFuOutputGroupReaderList.Columns(1)))

        SetOutputSetUpListOfOutputController(strSystemWorkID, strDeviceID)

    End Sub

    Private Sub btFuOutputGroupOutputSetUpAdd_Click(sender As Object, e As EventArgs) Handles btFuOutputGroupOutputSetUpAdd.Click
        AddOutputSetUpOfOutputGroup()
    End Sub

    Private Sub btFuOutputGroupOutputSetUpRemove_Click(sender As Object, e As EventArgs) Handles btFuOutputGroupOutputSetUpRemove.Click
        RemoveOutputSetUpOfOutputGroup()
    End Sub

    Private Sub grdFuOutputGroupOutputSetUpList_DoubleClick(sender As Object, e As EventArgs) Handles grdFuOutputGroupOutputSetUpList.DoubleClick
        AddOutputSetUpOfOutputGroup()
    End Sub

    Private Sub grdFuOutputGroupList_DoubleClick(sender As Object, e As EventArgs) Handles grdFuOutputGroupList.DoubleClick
        RemoveOutputSetUpOfOutputGroup()
    End Sub

    ''' <summary>
    ''' Saves the output group by first deleting any rows for the code and then saving again. Saving
    ''' an existing code therefore replaces its contents rather than adding to them.
    ''' </summary>
    Private Sub btnFuOutputGroupSave_Click(sender As Object, e As EventArgs) Handles btnFuOutputGroupSave.Click
        Dim bolRtn As Boolean

        ' ValidCheckOutputGroup runs before the empty-field checks, so its own handling comes
        ' first.
        If Not ValidCheckOutputGroup() Then
            Exit Sub
        End If

        If Me.cmbFuOutputGroupCode.Text = "" Then
            Exit Sub

        ElseIf Me.txtFuOutputGroupName.Text = "" Then
            Exit Sub
        End If

        ' The delete result is replaced on the next line, so only SaveOutputGroup's result decides
        ' whether the reload and message follow.
        bolRtn = DeleteOutputGroup(cmbFuOutputGroupCode.Text)
        bolRtn = SaveOutputGroup(cmbFuOutputGroupCode.Text, Me.txtFuOutputGroupName.Text)

        If bolRtn = True Then

            LoadOutputGroupTreeList()
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")

            ClearOutputGroupItems()
        End If

    End Sub

    ''' <summary>
    ''' Removes all rows for the code in the combo, after the same validation that save uses.
    ''' </summary>
    Private Sub btnFuOutputGroupDelete_Click(sender As Object, e As EventArgs) Handles btnFuOutputGroupDelete.Click
        Dim bolRtn As Boolean

        If Not ValidCheckOutputGroup() Then
            Exit Sub
        End If

        bolRtn = DeleteOutputGroup(cmbFuOutputGroupCode.Text)

        If bolRtn = True Then

            LoadOutputGroupTreeList()
            MsgBox(msg0006, MsgBoxStyle.Information, "VantagePoint")

            ClearOutputGroupItems()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the output-setup name, the group name is flagged whenever it is blank, whatever the
    ''' code combo holds.
    ''' </summary>
    Private Sub txtFuOutputGroupName_TextChanged(sender As Object, e As EventArgs) Handles txtFuOutputGroupName.TextChanged
        If txtFuOutputGroupName.Text.Trim <> "" Then
            ErrorProvider.Clear()
            Return
        End If
        ErrorProvider.SetError(Me.txtFuOutputGroupName, " ")
    End Sub

    ''' <summary>
    ''' Switching the group code resets the page and loads the contents of the new code.
    ''' </summary>
    Private Sub cmbFuOutputGroupCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFuOutputGroupCode.SelectedIndexChanged
        ErrorProvider.Clear()
        ' With no code chosen, add and remove are disabled so that outputs cannot be attached to
        ' no group.
        If Me.cmbFuOutputGroupCode.Text = "" Then
            Me.btFuOutputGroupOutputSetUpAdd.Enabled = False
            Me.btFuOutputGroupOutputSetUpRemove.Enabled = False
            Exit Sub
        End If

        Me.btFuOutputGroupOutputSetUpAdd.Enabled = True
        Me.btFuOutputGroupOutputSetUpRemove.Enabled = True

        ' If the name held text, clearing it raises TextChanged, which flags the now-empty name
        ' box after the Clear above.
        Me.txtFuOutputGroupName.Text = ""

        SetReaderListOfOutputGroup()

        ' Both lists and their grids are emptied before loading, so rows from the previously
        ' selected code do not remain.
        myOutputSetUpListOfOutputGroup.Clear()
        Me.grdFuOutputGroupOutputSetUpList.DataSource = Nothing
        Me.gvFuOutputGroupOutputSetUpList.RefreshData()

        myOutputGroupList.Clear()
        Me.grdFuOutputGroupList.DataSource = Nothing
        Me.gvFuOutputGroupList.RefreshData()

        ' Refills the group page from the stored data for the chosen code.
        DisplayOutputGroupOutputSetUpInGrid(Me.cmbFuOutputGroupCode.Text)
    End Sub

#End Region

#Region "Fire Door Lock Group"

#Region "Fire Door Lock Group Function"
    ''' <summary>
    ''' Resets the fire door lock group page. It clears the name and the door-lock grid, then
    ''' reloads the item list, the available door locks, the grid layout and the tree list.
    ''' </summary>
    Private Sub ClearFireDoorLockGroupItems()
        Me.txtFireDoorLockGroupName.Text = ""

        Me.grdFuDoorLockListOfFireDoorGroup.DataSource = Nothing
        Me.gvFuDoorLockListOfFireDoorGroup.RefreshData()

        Call LoadFireDoorLockGroupItemList()
        Call SetDoorLockListOfFireDoorGroup()
        Call SetFireDoorLockGroupGridInitialize()
        Call LoadFireDoorLockGroupTreeList()
    End Sub

    ''' <summary>
    ''' Writes a fire door lock group: one Fire_Alarm_Door_Group_Code header row with the optional
    ''' trigger input, then one Fire_Alarm_Door_Group_List row per door-lock grid row. It returns
    ''' False when a validation fails, because Exit Function leaves the Boolean result at its
    ''' default. It returns True once every insert has run.
    ''' </summary>
    Private Function SaveFireDoorLockGroup() As Boolean
        Dim index As Integer

        Dim strQuery As String = ""
        Dim strDeviceName As String = ""
        Dim strControllerName As String = ""
        Dim strDeviceID As String = ""
        Dim strOutputID As String = ""
        Dim strOutputMode As String = ""

        Dim strInputDeviceName As String = ""
        Dim strWorkID As String = ""
        Dim strInputDeviceID As String = ""
        Dim strInputID As String = ""
        Dim strInputStatusID As String = ""

        Dim strOutputCode As String = ""
        Dim strRtn As Boolean = False
        Dim sqlRd As OleDbDataReader

        If Not ValidCheckFireDoorLockGroup() Then
            Exit Function
        End If

        ' An empty input device is allowed. The work, device, input and status IDs then keep their
        ' initial values and are inserted as they are.
        If Me.cmbFireInputDevice.Text = "" Then
        Else
            ' An input name that fails ValidCheckFireInputDevice stops the save before any insert.
            ' It shows msg1801 and returns focus to the combo.
            If Not ValidCheckFireInputDevice(Me.cmbFireInputDevice.Text) Then
                MsgBox(msg1801, MsgBoxStyle.Exclamation, "VantagePoint")
                Me.cmbFireInputDevice.Focus()
                Exit Function
            Else
                ' Single quotes are doubled so the name can sit inside the SQL string literal; the
                ' N prefix marks the literal as Unicode.
                strQuery = "SELECT * FROM System_Device_Input WHERE InputName = N'" & Me.cmbFireInputDevice.Text.Replace("'", "''") & "'"
                sqlRd = DatabaseHelper.cmdExcuteReader(strQuery)

                If sqlRd.HasRows Then
                    ' If several inputs share the name, each row read overwrites the four IDs, so
                    ' the last row read is the one used.
                    While sqlRd.Read
                        strWorkID = sqlRd("SystemWorkID").ToString
                        strInputDeviceID = sqlRd("DeviceID").ToString
                        strInputID = sqlRd("InputID").ToString
                        strInputStatusID = sqlRd("InputStatusType").ToString
                    End While
                End If
                ' The reader is closed once the IDs are copied, before any insert is issued.
                sqlRd.Close()
            End If
        End If

        ' The header row goes in first; the list rows below carry the same FireAlarmCode from
        ' cmbFireGroupCode.
        strQuery = "INSERT INTO Fire_Alarm_Door_Group_Code"
        strQuery = strQuery & " (FireAlarmCode, FireAlarmName, SystemWorkID, DeviceID, InputID, InputStatusType)"
        strQuery = strQuery & " VALUES("
        strQuery = strQuery & "N'" & Me.cmbFireGroupCode.Text.Replace("'", "''") & "',"
        strQuery = strQuery & "N'" & Me.txtFireDoorLockGroupName.Text.Replace("'", "''") & "',"
        strQuery = strQuery & "N'" & strWorkID.Replace("'", "''") & "',"
        strQuery = strQuery & "N'" & strInputDeviceID.Replace("'", "''") & "',"
        strQuery = strQuery & "N'" & strInputID.Replace("'", "''") & "',"
        strQuery = strQuery & "N'" & strInputStatusID.Replace("'", "''") & "')"
        DatabaseHelper.cmdExcuteNonQuery(strQuery)

        ' DataRowCount counts only data rows, so an empty grid writes the header row with no list
        ' rows.
        For index = 0 To gvFuDoorLockListOfFireDoorGroup.DataRowCount - 1
            strDeviceName = Me.gvFuDoorLockListOfFireDoorGroup.GetRowCellValue(index, gvFuDoorLockListOfFireDoorGroup.Columns(0)).ToString 'Controller
            strControllerName = Me.gvFuDoorLockListOfFireDoorGroup.GetRowCellValue(index, gvFuDoorLockListOfFireDoorGroup.Columns(1)).ToString 'OutputName
            strOutputMode = Me.gvFuDoorLockListOfFireDoorGroup.GetRowCellValue(index, gvFuDoorLockListOfFireDoorGroup.Columns(2)).ToString

            ' Both lookups receive the column 0 value and the "Output" kind; getID also receives
            ' the device ID found on this line.
            strDeviceID = getDeviceID(Me.gvFuDoorLockListOfFireDoorGroup.GetRowCellValue(index, gvFuDoorLockListOfFireDoorGroup.Columns(0)).ToString, "Output")
            strOutputID = getID(strDeviceID, Me.gvFuDoorLockListOfFireDoorGroup.GetRowCellValue(index, gvFuDoorLockListOfFireDoorGroup.Columns(0)).ToString, "Output")

            strQuery = "INSERT INTO Fire_Alarm_Door_Group_List"
            strQuery = strQuery & " (FireAlarmCode, SystemWorkID, DeviceID, OutputID)"
            strQuery = strQuery & " VALUES("
            strQuery = strQuery & "N'" & Me.cmbFireGroupCode.Text.Replace("'", "''") & "',"
            ' SystemWorkID is written as the literal "1" for every list row, independent of the
            ' strWorkID read above.
            strQuery = strQuery & "N'" & "1" & "',"
            ' If(x, "") substitutes an empty string when a lookup returned Nothing, so Replace is
            ' never called on Nothing.
            strQuery = strQuery & "N'" & If(strDeviceID, "").Replace("'", "''") & "',"
            strQuery = strQuery & "N'" & If(strOutputID, "").Replace("'", "''") & "')"
            DatabaseHelper.cmdExcuteNonQuery(strQuery)

        Next

        ' Reached only after the header insert and every list insert have run.
        strRtn = True
        Return strRtn

    End Function

#End Region
#End Region

End Class
