' Handles the save, apply, remove and selection events of a device event setup form whose output
' settings are keyed by device, board type, board id and event type. Each apply or remove handler
' reads the key and the output settings from the controls and calls the matching storage routine.
' It then re-runs the event grid's click handler so the local and global output lists are rebuilt
' from stored data, and for inputs it also switches to the tab that was edited. The output combo
' handlers read the same key back to show a stored row, so apply, remove, display and the lists
' must all pair the key fields the same way. Shared state lives in fields such as m_DeviceID,
' m_ReaderID, m_InputID and m_InputStautsType; only the load handler sets one of them here,
' m_DeviceID.
Imports CyteTecon

Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Saves one local link output for the selected input. It validates first, then passes the
    ''' input's status type as the command together with the chosen output, mode, times and count.
    ''' Afterwards it moves to tab 2 and refreshes the input lists.
    ''' </summary>
    Private Sub SaveInputLinkOPData()
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gInputID As String
        Dim gInputOpType As String
        Dim gOutputID As String
        Dim gOutputMode As String
        Dim gTimeON As String
        Dim gTimeOFF As String
        Dim gCycle As String

        gNewValue = ""
        ' Validation runs before any control is read, so nothing is written while a required field
        ' is still empty.
        If ValidCheckInputLocalLinkOP() = False Then
            Exit Sub
        End If

        ' The integer 1 is stored into the string as "1", the same value the other handlers assign
        ' as a literal.
        gIsNew = 1
        gDeviceID = m_DeviceID
        gInputID = cbeInputID.Text
        gInputOpType = teInputName.Text
        ' The command is the InputStatusType stored for this input name in System_Device_Input,
        ' not the event type of the focused grid row.
        gCommand = getFieldValue("InputStatusType", "System_Device_Input", "InputName", gInputOpType)
        gInputOpType = gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                            gvInputEventType.Columns(0)).ToString

        gOutputID = cbeInLocalLinkOPOutputID.Text
        ' The combo's SelectedIndex, not its text, is what gets stored, converted implicitly to a
        ' string; index 3 is saved as "3".
        gOutputMode = cbeInLocalLinkOPMode.SelectedIndex
        gTimeON = cbeInLocalLinkOPTimeON.SelectedIndex
        ' Index 601 is sent as "65535" and every other index is sent unchanged, so index 30 stays
        ' "30". The same mapping is applied to the off time and the cycle count.
        gTimeON = IIf(gTimeON = "601", "65535", gTimeON)
        gTimeOFF = cbeInLocalLinkOPTimeOFF.SelectedIndex
        gTimeOFF = IIf(gTimeOFF = "601", "65535", gTimeOFF)
        gCycle = cbeInLocalLinkOPCount.SelectedIndex
        gCycle = IIf(gCycle = "601", "65535", gCycle)

        Call UpdateEventLocalLinkOutput(gIsNew, gDeviceID, gCommand, gInputID, gOutputID, gOutputMode, _
                                        gTimeON, gTimeOFF, gCycle)

        ' Tab 2 is selected before the refresh. The click handler ignores its sender and
        ' arguments, so passing Nothing is enough to rebuild the lists.
        tabInputEventOP.SelectedTabPageIndex = 2
        Call gvInputEventType_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Returns False at the first missing value, after moving focus to that control and calling
    ''' SetError on it. Fields later in the order are not checked in that call, so only one control
    ''' is marked at a time.
    ''' </summary>
    Private Function ValidCheckInputLocalLinkOP() As Boolean
        ValidCheckInputLocalLinkOP = True
        ' Clearing first removes markers left by an earlier failed check, so only the current
        ' problem is marked.
        ErrorProvider.Clear()

        ' An event type must be selected in the grid, because the saved row belongs to that event.
        If gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                gvInputEventType.Columns(0)).ToString = "" Then
            ValidCheckInputLocalLinkOP = False
            grdInputEventType.Focus()
            ErrorProvider.SetError(grdInputEventType, "")
            Exit Function
        End If

        ' The remaining checks follow a fixed order: output id, mode, on time, off time, then
        ' count. Each check tests the combo's Text rather than its SelectedIndex.
        If cbeInLocalLinkOPOutputID.Text = "" Then
            ValidCheckInputLocalLinkOP = False
            cbeInLocalLinkOPOutputID.Focus()
            ErrorProvider.SetError(cbeInLocalLinkOPOutputID, "")
            Exit Function
        End If

        If cbeInLocalLinkOPMode.Text = "" Then
            ValidCheckInputLocalLinkOP = False
            cbeInLocalLinkOPMode.Focus()
            ErrorProvider.SetError(cbeInLocalLinkOPMode, "")
            Exit Function
        End If

        If cbeInLocalLinkOPTimeON.Text = "" Then
            ValidCheckInputLocalLinkOP = False
            cbeInLocalLinkOPTimeON.Focus()
            ErrorProvider.SetError(cbeInLocalLinkOPTimeON, "")
            Exit Function
        End If

        If cbeInLocalLinkOPTimeOFF.Text = "" Then
            ValidCheckInputLocalLinkOP = False
            cbeInLocalLinkOPTimeOFF.Focus()
            ErrorProvider.SetError(cbeInLocalLinkOPTimeOFF, "")
            Exit Function
        End If

        If cbeInLocalLinkOPCount.Text = "" Then
            ValidCheckInputLocalLinkOP = False
            cbeInLocalLinkOPCount.Focus()
            ErrorProvider.SetError(cbeInLocalLinkOPCount, "")
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Sets up the form on load: registers the bonus skins, sets the title, loads language text,
    ''' fixes the device to 1, fills the lists and disables input editing, then starts the timer.
    ''' </summary>
    Private Sub ZENMELINInfoSetupEvent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.UserSkins.BonusSkins.Register()

        Me.Text = "Device Event Operating Management :: VantagePoint"
        Call LoadLanguageXml(gLanguage)

        ' The device id is fixed to 1 here, and the three grid click handlers also hard-code
        ' device 1 when they build their lists.
        m_DeviceID = 1

        Call LoadSecondItemList()
        Call AllInputDisable()

        m_bDeviceNew = False
        ' Setting this flag before the timer starts makes the area list load on its first show
        ' only; tabAreaList_Shown clears it.
        m_bAreaListFirstShow = True
        tmrShowDeviceList.Enabled = True
    End Sub

    Private Sub ZENMELINInfoSetupEvent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by the controller, reader and input upload buttons. After the user confirms, it reads
    ''' the work id and IP of m_DeviceID from System_Device, uploads, and then opens a status
    ''' window.
    ''' </summary>
    Private Sub btUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoUpload.Click, btRdUpload.Click, btInUpload.Click
        Dim gResult As MsgBoxResult
        Dim Frm As CommunicationStatus

        gResult = MsgBox(m_DeviceName + "-" + msg0101, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If gResult = MsgBoxResult.No Then Exit Sub
        ' An empty device id asks for a second confirmation. Answering Yes still continues with
        ' the lookups and the upload.
        If m_DeviceID = "" Then
            If MsgBox(msg0102, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint") = MsgBoxResult.No Then Exit Sub
        End If

        Dim gSystemWorkID As String
        Dim gDeviceIP As String
        ' Both values are looked up by DeviceID, so they come from the same System_Device row that
        ' the upload targets.
        gSystemWorkID = getFieldValue("SystemWorkID", "System_Device", "DeviceID", m_DeviceID)
        gDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceID", m_DeviceID)
        Call UploadDataToDevice(gSystemWorkID, m_DeviceID, gDeviceIP)

        ' The status window is shown modeless with this form as owner, so this form stays usable
        ' while the window reports communication.
        Frm = New CommunicationStatus()
        Frm.gSenderIPAddress = m_LocalIPAddress
        Frm.gCommunicationType = "DEVICE"
        Frm.gCommunicationTypeName = lbSetupTitle.Text
        Frm.Show(Me)
    End Sub


    ''' <summary>
    ''' Each Apply button for the local outputs only delegates to the save routine for its own
    ''' section.
    ''' </summary>
    Private Sub btCoLocalOpApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoLocalOpApply.Click
        Call SaveDeviceOPData()
    End Sub

    Private Sub btRdLocalOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRdLocalOPApply.Click
        Call SaveReaderOPData()
    End Sub

    Private Sub btInLocalOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInLocalOPApply.Click
        Call SaveInputOPData()
    End Sub

    Private Sub btInLocalLinkOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInLocalLinkOPApply.Click
        Call SaveInputLinkOPData()
    End Sub

    ''' <summary>
    ''' Applies a global output to the focused system event. The controller key is fixed at board
    ''' type 3 and board id "1", and the output name from the combo serves as the command.
    ''' </summary>
    Private Sub btCoGlobalOpApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoGlobalOpApply.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gBoardID As String
        Dim gBoardType As String
        Dim gEventType As String
        Dim gOutputMode As String
        Dim gTimeON As String
        Dim gTimeOFF As String
        Dim gCycle As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gNewValue = ""
        gCommand = cbeCoGlobalOutput.Text
        ' The integer 3 becomes "3". The remove handler and the display handler use the same pair,
        ' so all three address the same stored row.
        gBoardType = 3
        gBoardID = "1"
        gEventType = gvSystemEventType.GetRowCellValue(gvSystemEventType.FocusedRowHandle, _
                                                       gvSystemEventType.Columns(0)).ToString
        gOutputMode = cbeCoGlobalOPMode.SelectedIndex
        gTimeON = cbeCoGlobalOPTimeON.SelectedIndex
        gTimeOFF = cbeCoGlobalOPTimeOFF.SelectedIndex
        gCycle = cbeCoGlobalOPCount.SelectedIndex

        ' Same index mapping as the local save: 601 is sent as "65535" and any other index is sent
        ' as itself.
        gTimeON = IIf(gTimeON = "601", "65535", gTimeON)
        gTimeOFF = IIf(gTimeOFF = "601", "65535", gTimeOFF)
        gCycle = IIf(gCycle = "601", "65535", gCycle)

        Call ApplyEventGlobalOutput(gIsNew, gDeviceID, gNewValue, gCommand, gBoardType, gBoardID, gEventType, _
                                    gOutputMode, gTimeON, gTimeOFF, gCycle)

        ' Re-running the grid handler rebuilds both output lists from storage, so the applied
        ' change shows up at once.
        Call gvSystemEventType_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Removes the controller's global output by the same key that apply writes. Mode, times and
    ''' count are not needed for a removal.
    ''' </summary>
    Private Sub btCoGlobalOpRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoGlobalOpRemove.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gBoardID As String
        Dim gBoardType As String
        Dim gEventType As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gNewValue = ""
        gCommand = cbeCoGlobalOutput.Text

        gBoardType = 3
        gBoardID = "1"
        gEventType = gvSystemEventType.GetRowCellValue(gvSystemEventType.FocusedRowHandle, _
                                                       gvSystemEventType.Columns(0)).ToString
        Call RemoveEventGlobalOutput(gIsNew, gDeviceID, gNewValue, gCommand, gBoardType, gBoardID, gEventType)

        Call gvSystemEventType_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reader version of the global apply. The board type is "0" and the board id is m_ReaderID, so
    ''' the selected reader must already be stored in that field.
    ''' </summary>
    Private Sub btRdGlobalOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRdGlobalOPApply.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gBoardID As String
        Dim gBoardType As String
        Dim gEventType As String
        Dim gOutputMode As String
        Dim gTimeON As String
        Dim gTimeOFF As String
        Dim gCycle As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gNewValue = ""
        gCommand = cbeRdGlobalOutput.Text

        ' The display handler uses this same "0" and m_ReaderID pairing to read the row back.
        gBoardType = "0"
        gBoardID = m_ReaderID
        gEventType = gvReaderEventType.GetRowCellValue(gvReaderEventType.FocusedRowHandle, _
                                                       gvReaderEventType.Columns(0)).ToString
        gOutputMode = cbeRdGlobalOPMode.SelectedIndex
        gTimeON = cbeRdGlobalOPTimeON.SelectedIndex
        gTimeOFF = cbeRdGlobalOPTimeOFF.SelectedIndex
        gCycle = cbeRdGlobalOPCount.SelectedIndex

        gTimeON = IIf(gTimeON = "601", "65535", gTimeON)
        gTimeOFF = IIf(gTimeOFF = "601", "65535", gTimeOFF)
        gCycle = IIf(gCycle = "601", "65535", gCycle)

        Call ApplyEventGlobalOutput(gIsNew, gDeviceID, gNewValue, gCommand, gBoardType, gBoardID, gEventType, _
                                    gOutputMode, gTimeON, gTimeOFF, gCycle)
        Call gvReaderEventType_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Removes by the same reader key that the apply handler uses, then refreshes the reader lists.
    ''' </summary>
    Private Sub btRdGlobalOPRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRdGlobalOPRemove.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gBoardID As String
        Dim gBoardType As String
        Dim gEventType As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gNewValue = ""
        gCommand = cbeRdGlobalOutput.Text

        gBoardType = "0"
        gBoardID = m_ReaderID
        gEventType = gvReaderEventType.GetRowCellValue(gvReaderEventType.FocusedRowHandle, _
                                                       gvReaderEventType.Columns(0)).ToString
        Call RemoveEventGlobalOutput(gIsNew, gDeviceID, gNewValue, gCommand, gBoardType, gBoardID, gEventType)
        Call gvReaderEventType_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Input version of the global apply. The key is built from the input's event type and
    ''' m_InputID, and afterwards tab 1 is shown.
    ''' </summary>
    Private Sub btInGlobalOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInGlobalOPApply.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gInputID As String
        Dim gInputName As String
        Dim geventID As String
        Dim gInputOpType As String
        Dim gOutputID As String
        Dim gOutputMode As String
        Dim gTimeON As String
        Dim gTimeOFF As String
        Dim gCycle As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gInputID = cbeInputID.Text
        gInputName = teInputName.Text
        gNewValue = ""
        gOutputID = cbeInGlobalOutput.Text

        ' InputEventType returns "1" or "2" from the input's stored status type, which selects
        ' between the Input4 and Input2 lists.
        gCommand = InputEventType()
        geventID = m_InputID
        gInputOpType = gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                       gvInputEventType.Columns(0)).ToString
        gOutputMode = cbeInGlobalOPMode.SelectedIndex
        gTimeON = cbeInGlobalOPTimeON.SelectedIndex
        gTimeOFF = cbeInGlobalOPTimeOFF.SelectedIndex
        gCycle = cbeInGlobalOPCount.SelectedIndex
        gTimeON = IIf(gTimeON = "601", "65535", gTimeON)
        gTimeOFF = IIf(gTimeOFF = "601", "65535", gTimeOFF)
        gCycle = IIf(gCycle = "601", "65535", gCycle)

        ' For inputs, the argument slots shift compared with the controller and reader calls: the
        ' output text goes in the fourth slot, the input's event type in the board-type slot,
        ' and m_InputID in the board-id slot. This is the same pairing the selection handler uses
        ' when it reads the stored row back.
        Call ApplyEventGlobalOutput(gIsNew, gDeviceID, gNewValue, gOutputID, gCommand, geventID, gInputOpType, _
                                    gOutputMode, gTimeON, gTimeOFF, gCycle)
        Call gvInputEventType_Click(sender, e)
        ' The tab is set after the refresh, so the rebuilt global list is the one the user sees.
        tabInputEventOP.SelectedTabPageIndex = 1
    End Sub

    ''' <summary>
    ''' Removes the input's global output by the same slot pairing as the apply handler, then
    ''' refreshes the lists and returns to tab 1.
    ''' </summary>
    Private Sub btInGlobalOPRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInGlobalOPRemove.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gInputID As String
        Dim gInputName As String
        Dim geventID As String
        Dim gInputOpType As String
        Dim gOutputID As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gInputID = cbeInputID.Text
        gInputName = teInputName.Text
        gNewValue = ""
        gOutputID = cbeInGlobalOutput.Text

        gCommand = InputEventType()
        geventID = m_InputID
        gInputOpType = gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                       gvInputEventType.Columns(0)).ToString

        Call RemoveEventGlobalOutput(gIsNew, gDeviceID, gNewValue, gOutputID, gCommand, geventID, gInputOpType)
        Call gvInputEventType_Click(sender, e)
        tabInputEventOP.SelectedTabPageIndex = 1
    End Sub


    ''' <summary>
    ''' Applies a global link output. It takes the status type and input id from the cached fields
    ''' rather than from the controls, so those fields must match the selected input.
    ''' </summary>
    Private Sub btInGlobalLinkOPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInGlobalLinkOPApply.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gInputID As String
        Dim gOutputID As String
        Dim gOutputMode As String
        Dim gTimeON As String
        Dim gTimeOFF As String
        Dim gCycle As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gNewValue = ""
        gOutputID = cbeInGlobalLinkOutput.Text

        ' The apply, remove and display link handlers all use m_InputStautsType as the command or
        ' board type, which keeps their keys aligned.
        gCommand = m_InputStautsType
        gInputID = m_InputID
        gOutputMode = cbeInGlobalLinkOPMode.SelectedIndex
        gTimeON = cbeInGlobalLinkOPTimeON.SelectedIndex
        gTimeOFF = cbeInGlobalLinkOPTimeOFF.SelectedIndex
        gCycle = cbeInGlobalLinkOPCount.SelectedIndex
        gTimeON = IIf(gTimeON = "601", "65535", gTimeON)
        gTimeOFF = IIf(gTimeOFF = "601", "65535", gTimeOFF)
        gCycle = IIf(gCycle = "601", "65535", gCycle)

        Call ApplyEventGlobalLinkOutput(gIsNew, gDeviceID, gNewValue, gOutputID, gCommand, gInputID, _
                                        gOutputMode, gTimeON, gTimeOFF, gCycle)

        Call gvInputEventType_Click(sender, e)
        ' Tab 3 holds the global link settings, so the user stays on the page that was just
        ' edited.
        tabInputEventOP.SelectedTabPageIndex = 3
    End Sub

    ''' <summary>
    ''' Removes the global link output by the same cached status type and input id that the link
    ''' apply uses.
    ''' </summary>
    Private Sub btInGlobalLinkOPRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInGlobalLinkOPRemove.Click
        Dim gIsNew As String
        Dim gNewValue As String
        Dim gDeviceID As String
        Dim gCommand As String
        Dim gInputID As String
        Dim gOutputID As String

        gIsNew = "1"
        gDeviceID = m_DeviceID
        gNewValue = ""
        gOutputID = cbeInGlobalLinkOutput.Text

        gCommand = m_InputStautsType
        gInputID = m_InputID

        Call RemoveEventGlobalLinkOutput(gIsNew, gDeviceID, gNewValue, gOutputID, _
                                        gCommand, gInputID)

        Call gvInputEventType_Click(sender, e)
        tabInputEventOP.SelectedTabPageIndex = 3
    End Sub

    ''' <summary>
    ''' Loads the area and door list the first time the tab is shown, behind a wait dialog.
    ''' </summary>
    Private Sub tabAreaList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabAreaList.Shown
        Dim gform As DevExpress.Utils.WaitDialogForm

        If m_bAreaListFirstShow = True Then
            gform = New DevExpress.Utils.WaitDialogForm(msg0902, msg0901, New System.Drawing.Size(1200, 80))
            ' Finally disposes the dialog even if loading throws. In that case the flag stays True
            ' and the next show tries again.
            Try
                Call LoadAreaDoorList()
            Finally
                gform.Dispose()
            End Try
            ' The flag is cleared only after a successful load, so later shows do not reload the
            ' list.
            m_bAreaListFirstShow = False
        End If
    End Sub

    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After confirmation it opens the login form modally, owned by this form. This form is not
    ''' closed here.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        Dim result As MsgBoxResult
        Dim Frm As Login

        result = MsgBox(msg0002, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
        If result = MsgBoxResult.Yes Then
            Frm = New Login()
            Frm.ShowDialog((Me))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the local and global output lists for the focused system event on both a click and
    ''' a row change.
    ''' </summary>
    Private Sub gvSystemEventType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvSystemEventType.Click, gvSystemEventType.FocusedRowChanged
        Dim gDeviceID As String
        Dim gCurrentPageID As String
        Dim gEventType As String
        Dim gBoardName As String
        Try
            ' The device is fixed to 1 for the list lookups, whatever m_DeviceID holds.
            gDeviceID = 1
            gBoardName = Trim(teCoBoardName.Text)

            gEventType = gvSystemEventType.GetRowCellValue(gvSystemEventType.FocusedRowHandle, _
                                                                gvSystemEventType.Columns(0)).ToString

            ' Any exception in this block is swallowed, so a failed lookup leaves the lists as
            ' they were.
            Call ShowLocalOutputOperatingList("SystemEventOP", gDeviceID, gBoardName, gEventType)
            Call ShowGlobalOutputOperatingList("SystemEventOP", gDeviceID, gBoardName, gEventType)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the reader's output lists for the focused reader event. It has no Try, so an
    ''' exception reaches the caller.
    ''' </summary>
    Private Sub gvReaderEventType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvReaderEventType.Click, gvReaderEventType.FocusedRowChanged
        Dim gDeviceID As String
        Dim gCurrentPageID As String
        Dim gEventType As String
        Dim gReaderName As String
        gDeviceID = 1
        gReaderName = Trim(teReaderName.Text)
        gEventType = gvReaderEventType.GetRowCellValue(gvReaderEventType.FocusedRowHandle, _
                                                           gvReaderEventType.Columns(0)).ToString

        ' The string is compared numerically, and reader event types 43 and 44 are listed as 48
        ' and 49; for example, 43 becomes 43 + 5 = 48. Other types pass through unchanged.
        If gEventType = 43 Or gEventType = 44 Then
            gEventType = CInt(gEventType) + 5
        End If

        Call ShowLocalOutputOperatingList("ReaderEventOP", gDeviceID, gReaderName, gEventType)
        Call ShowGlobalOutputOperatingList("ReaderEventOP", gDeviceID, gReaderName, gEventType)
    End Sub

    ''' <summary>
    ''' Rebuilds the input's output lists. The input's stored status type picks the Input4 lists for
    ''' "0" and the Input2 lists for any other value.
    ''' </summary>
    Private Sub gvInputEventType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvInputEventType.Click, gvInputEventType.FocusedRowChanged
        Dim gDeviceID As String
        Dim gCurrentPageID As String
        Dim gEventType As String
        Dim gInputName As String

        gDeviceID = 1
        gInputName = Trim(teInputName.Text)
        gEventType = gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                           gvInputEventType.Columns(0)).ToString

        ' BeginUpdate and EndUpdate group the list reloads and tab visibility changes into one
        ' layout pass.
        LayoutControlGroup.BeginUpdate()

        If getFieldValue("InputStatusType", "System_Device_Input", "InputName", gInputName) = "0" Then
            Call ShowLocalOutputOperatingList("Input4EventOP", gDeviceID, gInputName, gEventType)
            Call ShowGlobalOutputOperatingList("Input4EventOP", gDeviceID, gInputName, gEventType)

            ' Only event type "1" has link outputs, so the link lists are loaded only for that
            ' event.
            If gEventType = "1" Then
                Call ShowLocalOutputOperatingList("Input4EventLinkOP", gDeviceID, gInputName, gEventType)
                Call ShowGlobalOutputOperatingList("Input4EventLinkOP", gDeviceID, gInputName, gEventType)
            End If
        Else
            Call ShowLocalOutputOperatingList("Input2EventOP", gDeviceID, gInputName, gEventType)
            Call ShowGlobalOutputOperatingList("Input2EventOP", gDeviceID, gInputName, gEventType)

            If gEventType = "1" Then
                Call ShowLocalOutputOperatingList("Input2EventLinkOP", gDeviceID, gInputName, gEventType)
                Call ShowGlobalOutputOperatingList("Input2EventLinkOP", gDeviceID, gInputName, gEventType)
            End If
        End If

        ' The two link tabs are shown for event "1" and hidden for any other event, keeping them
        ' in step with the lists loaded above.
        If gEventType = "1" Then
            tabInLocalLinkOPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            tabInGlobalLinkOPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            tabInLocalLinkOPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            tabInGlobalLinkOPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        LayoutControlGroup.EndUpdate()

    End Sub

    ''' <summary>
    ''' Shows the stored settings of the chosen controller global output. It uses the same board
    ''' type 3 and board id "1" key that apply and remove use.
    ''' </summary>
    Private Sub cbeCoGlobalOutput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeCoGlobalOutput.SelectedIndexChanged
        Dim gDeviceID As String
        Dim gBoardName As String
        Dim gNewValue As String
        Dim gCommand As String
        Dim gBoardType As String
        Dim gBoardID As String
        Dim gEventType As String

        ' An empty selection is ignored, so clearing the combo does not trigger a lookup.
        If cbeCoGlobalOutput.Text = "" Then
            Exit Sub
        End If

        gNewValue = "1"
        gDeviceID = m_DeviceID
        gBoardName = Trim(cbeCoBoardType.Text)
        gBoardType = 3
        gBoardID = "1"
        gCommand = cbeCoGlobalOutput.Text
        gEventType = gvSystemEventType.GetRowCellValue(gvSystemEventType.FocusedRowHandle, _
                                                                     gvSystemEventType.Columns(0)).ToString

        ' The final tag names the section, so the display routine can tell controller, reader,
        ' input and link lookups apart.
        Call DisplaySelectedGlobalOutputData(gNewValue, gDeviceID, gBoardType, gBoardID, gEventType, gCommand, "CONTROLLER")

    End Sub

    ''' <summary>
    ''' Reader version of the lookup, keyed by board type "0" and m_ReaderID, as the reader apply
    ''' and remove handlers are.
    ''' </summary>
    Private Sub cbeRdGlobalOutput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeRdGlobalOutput.SelectedIndexChanged
        Dim gDeviceID As String
        Dim gBoardName As String
        Dim gNewValue As String
        Dim gCommand As String
        Dim gBoardType As String
        Dim gBoardID As String
        Dim gEventType As String

        If cbeRdGlobalOutput.Text = "" Then
            Exit Sub
        End If

        gNewValue = "1"
        gDeviceID = m_DeviceID
        gBoardName = Trim(cbeCoBoardType.Text)
        gCommand = cbeRdGlobalOutput.Text
        gBoardType = "0"
        gBoardID = m_ReaderID
        gEventType = gvReaderEventType.GetRowCellValue(gvReaderEventType.FocusedRowHandle, _
                                                       gvReaderEventType.Columns(0)).ToString

        Call DisplaySelectedGlobalOutputData(gNewValue, gDeviceID, gBoardType, gBoardID, gEventType, gCommand, "READER")
    End Sub

    ''' <summary>
    ''' Looks up the chosen input global output with the same event type and m_InputID pairing that
    ''' the input apply handler writes.
    ''' </summary>
    Private Sub cbeInGlobalOutput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInGlobalOutput.SelectedIndexChanged
        Dim gDeviceID As String
        Dim gBoardName As String
        Dim gNewValue As String
        Dim gCommand As String
        Dim gBoardType As String
        Dim gBoardID As String
        Dim gEventType As String

        If cbeInGlobalOutput.Text = "" Then
            Exit Sub
        End If

        gNewValue = "1"
        gDeviceID = m_DeviceID
        gBoardName = Trim(cbeCoBoardType.Text)
        gCommand = cbeInGlobalOutput.Text

        ' Board type is the input's event type, as the apply and remove handlers and the list use it,
        ' so the lookup finds the row they wrote.
        gBoardType = InputEventType()
        gBoardID = m_InputID
        gEventType = gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                       gvInputEventType.Columns(0)).ToString

        Call DisplaySelectedGlobalOutputData(gNewValue, gDeviceID, gBoardType, gBoardID, gEventType, gCommand, "INPUT")
    End Sub

    ''' <summary>
    ''' The event type the input's global outputs are stored and listed under: 1 for an input of status type 0 (the
    ''' Input4 lists), else 2 (the Input2 lists), as gvInputEventType_Click chooses the list.
    ''' </summary>
    Private Function InputEventType() As String
        Return If(getFieldValue("InputStatusType", "System_Device_Input", "InputName", Trim(teInputName.Text)) = "0", "1", "2")
    End Function

    ''' <summary>
    ''' Looks up the chosen global link output for the selected input and tags the lookup
    ''' "INPUT_LINK".
    ''' </summary>
    Private Sub cbeInGlobalLinkOutput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeInGlobalLinkOutput.SelectedIndexChanged
        Dim gDeviceID As String
        Dim gBoardName As String
        Dim gNewValue As String
        Dim gCommand As String
        Dim gBoardType As String
        Dim gBoardID As String
        Dim gEventType As String

        If cbeInGlobalLinkOutput.Text = "" Then
            Exit Sub
        End If

        gNewValue = "1"
        gDeviceID = m_DeviceID
        gBoardName = Trim(cbeCoBoardType.Text)
        gCommand = cbeInGlobalLinkOutput.Text

        ' The board type and board id come from the same cached fields that the global link apply
        ' and remove pass, so the lookup finds their row.
        gBoardType = m_InputStautsType
        gBoardID = m_InputID
        gEventType = gvInputEventType.GetRowCellValue(gvInputEventType.FocusedRowHandle, _
                                                       gvInputEventType.Columns(0)).ToString

        Call DisplaySelectedGlobalOutputData(gNewValue, gDeviceID, gBoardType, gBoardID, gEventType, gCommand, "INPUT_LINK")
    End Sub

End Class
