' Event handlers for the device setup form, which shows a tree of controllers and the devices
' under them beside a tab group with one editor page per device kind. Selecting a tree node splits
' its full path into segments. The segment count and the parent node's caption decide which tab is
' enabled and selected, and which load, enable and display helpers run. They also decide which
' shared m_ fields are set: the device, door and reader IDs and names, and the new-device flag.
' The other handlers keep the editors consistent while the user types: check boxes enable the
' inputs they govern, some combo boxes reject typed keys, the board type rebuilds the door control
' type list, and required fields turn their caption red while empty.
Imports System.Data.SqlClient
Imports CyteTecon.CaptureMemoryCardsDAdapter
Imports CyteTecon.CaptureMemoryCardsDataTable
Imports CyteTecon.TimeZoneDataTable
Imports CyteTecon.TimeZoneDAdapter
Imports CyteTecon.AccessRightsDataTable
Imports CyteTecon.AccessRightsDAdapter
Imports CyteTecon.CommonFunctions
Imports System.Math
Imports ZenneVio.CardHolderList

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after a tree node is selected and turns the node's position into editor state. FullPath
    ''' joins the captions from the root down with the tree's path separator, and the split assumes
    ''' that separator is a backslash, so the segment count is the node's depth: 1 is a controller,
    ''' 2 a node directly under a controller, 4 a leaf device under a category node. A depth of 3,
    ''' or more than 4, matches no branch, so every device tab is left disabled and nothing new is
    ''' displayed.
    ''' </summary>
    Private Sub tvwDeviceList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwDeviceList.AfterSelect
        Dim SplitStr() As String
        Dim LongTxt As String

        Dim LongTextSplit() As String

        LongTxt = tvwDeviceList.SelectedNode.FullPath.ToString
        SplitStr = LongTxt.Split("\"c)

        ' BeginUpdate on the layout group and the tab group defers layout until the matching
        ' EndUpdate calls at the end, so enabling, filling and switching tabs below is applied as
        ' one change rather than redrawn step by step.
        LayoutControlGroup.BeginUpdate()
        tabGrpDevices.BeginUpdate()
        ' DoEvents lets the form process pending window messages before the tabs are disabled; any
        ' handler those messages trigger runs at this point, inside the update block.
        Application.DoEvents()

        ' All six device tabs are disabled first so that each branch below only has to enable the
        ' one tab it shows; the Functions tab is not touched here.
        tabController.Enabled = False
        tabExpBoard.Enabled = False
        tabDoor.Enabled = False
        tabReader.Enabled = False
        tabInput.Enabled = False
        tabOutput.Enabled = False

        ' Controller node, e.g. FullPath "A" gives the single segment "A", which serves both as
        ' the device name and as the key for the device ID lookup.
        If SplitStr.Count = 1 Then
            LoadControllerTabItemList()
            ControllerInputEnable()
            FunctionInputEnable()
            ' Selecting an existing node clears the new-device flag in every handled branch.
            m_bDeviceNew = False
            m_DeviceID = getID("", SplitStr(0).ToString, "Device")
            m_DeviceName = SplitStr(0).ToString
            DisplaySelectedControllerData(SplitStr(0).ToString)
            ' When the Functions tab is on view it stays selected and the controller tab stays
            ' disabled; otherwise the controller tab is enabled and shown at index 0.
            If tabGrpDevices.SelectedTabPageName <> tabFunctions.Name Then
                tabController.Enabled = True
                tabGrpDevices.SelectedTabPageIndex = 0
            End If

        ElseIf SplitStr.Count = 2 Then

            ' Node one level under a controller. The same controller helpers run as for a
            ' controller node, plus ExpBoardInputEnable because the selection may be an expansion
            ' board.
            LoadControllerTabItemList()
            ControllerInputEnable()
            ExpBoardInputEnable()
            FunctionInputEnable()

            m_bDeviceNew = False
            m_DeviceID = getID("", SplitStr(0).ToString, "Device")
            m_DeviceName = SplitStr(0).ToString

            Dim expBoardStr As String
            ' The second segment holds pipe-separated fields. For FullPath "A\B | C | D",
            ' SplitStr(1) is "B | C | D", giving "B ", " C " and " D"; the trimmed "B" is compared
            ' with cit0011. On no match, "C" and "D" are passed trimmed to
            ' DisplaySelectedExpBoardData, so such a caption needs at least three fields or the
            ' indexing throws.
            LongTextSplit = SplitStr(1).Split("|"c)
            expBoardStr = LongTextSplit(0)
            ' A match keeps the user on the controller tab at index 0 and shows only controller
            ' data; any other first field is treated as an expansion board and opens tab index 1.
            If Trim(expBoardStr) = cit0011 Then

                tabController.Enabled = True
                DisplaySelectedControllerData(SplitStr(0).ToString)

                tabGrpDevices.SelectedTabPageIndex = 0
            Else

                tabExpBoard.Enabled = True
                DisplaySelectedControllerData(SplitStr(0).ToString)
                ' This call takes m_DeviceID, set from the controller segment a few lines above,
                ' so that assignment has to stay ahead of it.
                DisplaySelectedExpBoardData(m_DeviceID, Trim(LongTextSplit(1)), Trim(LongTextSplit(2)))
                tabGrpDevices.SelectedTabPageIndex = 1

            End If


        ElseIf SplitStr.Count = 4 Then
            Dim indexStr As String
            Dim LongTextStrIndex() As String

            Dim DeviceID As String

            ' Leaf device node, e.g. FullPath "A\B\C\D": "A" is the controller, "C" is the caption
            ' of the parent category node, and "D" is the device name passed to the display helper
            ' and the ID lookup.
            LongTextStrIndex = SplitStr(1).Split("|"c)
            indexStr = LongTextStrIndex(0)

            LoadControllerTabItemList()
            ControllerInputEnable()
            ' The device ID is kept in a local so the door and reader lookups below can pass it as
            ' the first argument to getID; m_DeviceID receives the same value.
            DeviceID = getID("", SplitStr(0).ToString, "Device")
            ' Disabled after ControllerInputEnable has run, for every leaf selection.
            cbeCoDoorControlType.Enabled = False
            m_bDeviceNew = False
            m_DeviceID = DeviceID
            m_DeviceName = SplitStr(0).ToString
            DisplaySelectedControllerData(SplitStr(0).ToString)
            ' The category comes from the parent node's caption rather than from a path segment;
            ' it is compared with cit0012 through cit0015, and each match enables one tab, indexes
            ' 2 to 5 in that order. A caption matching none of them leaves all device tabs
            ' disabled while the controller data is still displayed.
            If tvwDeviceList.SelectedNode.Parent.Text = cit0012 Then
                tabDoor.Enabled = True
                LoadDoorTabItemList()
                DoorInputEnable()
                ' For doors, and for readers below, the data is displayed first and m_DoorID or
                ' m_ReaderID is looked up afterwards, with the controller's ID as the parent
                ' argument and the leaf name as the key.
                DisplaySelectedDoorData(SplitStr(3).ToString)

                m_DoorID = getID(DeviceID, SplitStr(3).ToString, "Door")
                m_DoorName = SplitStr(3).ToString

                tabGrpDevices.SelectedTabPageIndex = 2

            ElseIf tvwDeviceList.SelectedNode.Parent.Text = cit0013 Then

                tabReader.Enabled = True
                LoadReaderTabItemList()
                ReaderInputEnable()

                DisplaySelectedReaderData(SplitStr(3).ToString)

                m_ReaderID = getID(DeviceID, SplitStr(3).ToString, "Reader")
                m_ReaderName = SplitStr(3).ToString

                tabGrpDevices.SelectedTabPageIndex = 3

            ElseIf tvwDeviceList.SelectedNode.Parent.Text = cit0014 Then

                ' Input and output leaves are displayed by name only; unlike doors and readers, no
                ' ID or name field is stored for them here.
                tabInput.Enabled = True
                LoadInputDeviceTabItemList()
                InputDeviceInputEnable()
                DisplaySelectedInputData(SplitStr(3).ToString)
                tabGrpDevices.SelectedTabPageIndex = 4

            ElseIf tvwDeviceList.SelectedNode.Parent.Text = cit0015 Then

                tabOutput.Enabled = True
                LoadOutputDeviceTabItemList()
                OutputDeviceInputEnable()
                DisplaySelectedOutputData(SplitStr(3).ToString)
                tabGrpDevices.SelectedTabPageIndex = 5

            End If

        End If

        ' EndUpdate runs in the reverse order of BeginUpdate, closing the tab group before the
        ' outer layout group.
        tabGrpDevices.EndUpdate()
        LayoutControlGroup.EndUpdate()

    End Sub

    Private Sub tvwDoorList_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
    End Sub

    Private Sub tvwDoorList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
    End Sub

#Region "Reader Tab"

    ''' <summary>
    ''' Each Reader tab check box gates the editor beside it, so that value can only be edited while
    ''' its option is checked.
    ''' </summary>
    Private Sub ceRdAPBModeEnable_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdAPBModeEnable.CheckStateChanged
        cbeRdAPBMode.Enabled = ceRdAPBModeEnable.Checked
    End Sub

    Private Sub ceRdTimedAPBDelayTimeEnable_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdTimedAPBDelayTimeEnable.CheckStateChanged
        cbeRdTimedAPBDelayTime.Enabled = ceRdTimedAPBDelayTimeEnable.Checked
    End Sub

    ''' <summary>
    ''' Tryout count and tryout reset time are enabled and disabled together by this one check box.
    ''' </summary>
    Private Sub ceRdTryoutCountEnable_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdTryoutCountEnable.CheckStateChanged
        teRdTryoutCount.Enabled = ceRdTryoutCountEnable.Checked
        cbeRdTryoutResetTime.Enabled = ceRdTryoutCountEnable.Checked
    End Sub

    Private Sub ceRdArmDelayTimeEnable_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdArmDelayTimeEnable.CheckStateChanged
        cbeRdArmDelayTime.Enabled = ceRdArmDelayTimeEnable.Checked
    End Sub

#End Region

    ''' <summary>
    ''' Index 0 of the contact alarm combo turns off the door-open and forced-open alarm options;
    ''' any other index enables the lock combo and both alarm check boxes.
    ''' </summary>
    Private Sub cbeInDoorContactAlarmEnable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeInDoorContactAlarmEnable.SelectedIndexChanged

        cbeInDoorContactDoorLock.Enabled = Not (cbeInDoorContactAlarmEnable.SelectedIndex = 0)
        ceInDoorOpenAlarmEnable.Enabled = Not (cbeInDoorContactAlarmEnable.SelectedIndex = 0)
        ceInDoorForcedOpenAlarmEnable.Enabled = Not (cbeInDoorContactAlarmEnable.SelectedIndex = 0)
        ' Unchecking the two alarm boxes raises their CheckStateChanged handlers, which disable
        ' the delay combos. No event fires for a box that was already unchecked, so the delay
        ' combos are disabled explicitly too. When a nonzero index enables the check boxes again,
        ' the delay combos stay off until a box is checked.
        If (cbeInDoorContactAlarmEnable.SelectedIndex = 0) Then
            ceInDoorOpenAlarmEnable.Checked = False
            ceInDoorForcedOpenAlarmEnable.Checked = False
            cbeInDoorOpenAlarmDelayTime.Enabled = False
            cbeInDoorForcedOpenAlarmDelayTime.Enabled = False
        End If


    End Sub

    Private Sub ceInDoorOpenAlarmEnable_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceInDoorOpenAlarmEnable.CheckStateChanged
        ' With the handler above, the door-open delay is editable only while the contact alarm is
        ' on and this box is checked; the forced-open delay below works the same way.
        cbeInDoorOpenAlarmDelayTime.Enabled = ceInDoorOpenAlarmEnable.Checked
    End Sub

    Private Sub ceInDoorForcedOpenAlarm_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceInDoorForcedOpenAlarmEnable.CheckStateChanged
        cbeInDoorForcedOpenAlarmDelayTime.Enabled = ceInDoorForcedOpenAlarmEnable.Checked
    End Sub

    Private Sub chkDuressUse_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdDuressModeEnable.CheckStateChanged
        ' Duress, supervisor and credit follow the same pattern: the text editor is editable only
        ' while its check box is checked.
        teRdDuressMode.Enabled = ceRdDuressModeEnable.Checked
    End Sub

    Private Sub chkSupervisorUse_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdSupervisorDataEnable.CheckStateChanged
        teRdSupervisorData.Enabled = ceRdSupervisorDataEnable.Checked
    End Sub

    Private Sub chkDecreasingCreditValue_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceRdCreditEnable.CheckStateChanged
        teRdCredit.Enabled = ceRdCreditEnable.Checked
    End Sub

    Private Sub cmbDeviceType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbeCoBoardType.KeyPress
        ' Marking every key press handled discards typed characters, so the board type can only be
        ' changed by picking an item from the list.
        e.Handled = True
    End Sub

    Private Sub cmbDoorAlarmDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub cmbTryout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub cmbTryoutDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub cbeCoBoardType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeCoBoardType.SelectedIndexChanged
        If cbeCoBoardType.Text.Length > 0 Then
            ' A red caption marks a required field that is empty; setting ForeColor to Nothing
            ' drops the override and returns the caption to its default colour. The handlers below
            ' repeat this pattern for the other required fields.
            lbCoBoardType.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoBoardType.AppearanceItemCaption.ForeColor = Color.Red
        End If
        ' The door control type list is rebuilt from scratch on each board type change, so no
        ' items from the previous type remain. A board type other than the four listed leaves the
        ' list empty.
        cbeCoDoorControlType.Properties.Items.Clear()

        ' E.g. choosing "VC4" adds three items, and the assignment below selects itmD4XDT4, the
        ' first one added.
        Select Case cbeCoBoardType.Text
            Case "VC2M"
                cbeCoDoorControlType.Properties.Items.Add(itmD2XDT2)
                cbeCoDoorControlType.Properties.Items.Add(itmD2XDT1)
            Case "VC4"
                cbeCoDoorControlType.Properties.Items.Add(itmD4XDT4)
                cbeCoDoorControlType.Properties.Items.Add(itmD4XDT3)
                cbeCoDoorControlType.Properties.Items.Add(itmD4XDT2)
            Case "VC8"
                cbeCoDoorControlType.Properties.Items.Add(itmD8XDT8)
                cbeCoDoorControlType.Properties.Items.Add(itmD8XDT7)
                cbeCoDoorControlType.Properties.Items.Add(itmD8XDT6)
                cbeCoDoorControlType.Properties.Items.Add(itmD8XDT5)
                cbeCoDoorControlType.Properties.Items.Add(itmD8XDT4)
            Case "VC2"
                cbeCoDoorControlType.Properties.Items.Add(itmD2SDT2)
                cbeCoDoorControlType.Properties.Items.Add(itmD2SDT1)
        End Select

        ' The first item is selected after every rebuild; the door control type caption is then
        ' recoloured by its own handler when that selection changes.
        cbeCoDoorControlType.SelectedIndex = 0

    End Sub

    Private Sub teCoBoardName_EditValueChanged(sender As Object, e As EventArgs) Handles teCoBoardName.EditValueChanged
        If teCoBoardName.Text.Length > 0 Then
            lbCoBoardName.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoBoardName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teCoBoardName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles teCoBoardName.KeyPress
        ' Enter or Tab typed in the board name moves focus straight to the IP address field. The
        ' key character is compared with the Keys values converted by Chr, which are carriage
        ' return and tab.
        If ((e.KeyChar) = Chr(Keys.Enter)) Or ((e.KeyChar) = Chr(Keys.Tab)) Then
            teCoIP.Focus()
        End If
    End Sub

    Private Sub teCoIP_EditValueChanged(sender As Object, e As EventArgs) Handles teCoIP.EditValueChanged
        ' IP, subnet, gateway, port, web port and password each have their own caption check. It
        ' runs on every edit, so the caption turns red as soon as the text is cleared and returns
        ' to normal once a character is typed.
        If teCoIP.Text.Length > 0 Then
            lbCoIP.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoIP.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teCoSubnet_EditValueChanged(sender As Object, e As EventArgs) Handles teCoSubnet.EditValueChanged
        If teCoSubnet.Text.Length > 0 Then
            lbCoSubnet.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoSubnet.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teCoGateway_EditValueChanged(sender As Object, e As EventArgs) Handles teCoGateway.EditValueChanged
        If teCoGateway.Text.Length > 0 Then
            lbCoGateway.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoGateway.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teCoPort_EditValueChanged(sender As Object, e As EventArgs) Handles teCoPort.EditValueChanged
        If teCoPort.Text.Length > 0 Then
            lbCoPort.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoPort.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teCoWebPort_EditValueChanged(sender As Object, e As EventArgs) Handles teCoWebPort.EditValueChanged
        If teCoWebPort.Text.Length > 0 Then
            lbCoWebport.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoWebport.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teCoPassword_EditValueChanged(sender As Object, e As EventArgs) Handles teCoPassword.EditValueChanged
        If teCoPassword.Text.Length > 0 Then
            lbCoPassword.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoPassword.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeCoDoorControlType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeCoDoorControlType.SelectedIndexChanged
        If cbeCoDoorControlType.Text.Length > 0 Then
            lbCoDoorControlType.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbCoDoorControlType.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teRdFingerprintDeviceID_EditValueChanged(sender As Object, e As EventArgs) Handles teRdFingerprintDeviceID.EditValueChanged
        ' The fingerprint device ID is required; its caption follows the text on every edit, the
        ' same way as the controller's network fields.
        If teRdFingerprintDeviceID.Text.Length > 0 Then
            lbRdFingerprintDeviceID.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdFingerprintDeviceID.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeEpController_EditValueChanged(sender As Object, e As EventArgs) Handles cbeEpController.EditValueChanged
        ' Each Expansion-board tab field (controller, board type, index, name and address) is
        ' required and is checked whenever its edit value changes.
        If cbeEpController.Text.Length > 0 Then
            lbEpController.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbEpController.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeEpBoardType_EditValueChanged(sender As Object, e As EventArgs) Handles cbeEpBoardType.EditValueChanged
        If cbeEpBoardType.Text.Length > 0 Then
            lbEpBoardType.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbEpBoardType.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeEpBoardIndex_EditValueChanged(sender As Object, e As EventArgs) Handles cbeEpBoardIndex.EditValueChanged
        If cbeEpBoardIndex.Text.Length > 0 Then
            lbEpBoardIndex.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbEpBoardIndex.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teEpBoardName_EditValueChanged(sender As Object, e As EventArgs) Handles teEpBoardName.EditValueChanged
        If teEpBoardName.Text.Length > 0 Then
            lbEpBoardName.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbEpBoardName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeEpBoardAddress_EditValueChanged(sender As Object, e As EventArgs) Handles cbeEpBoardAddress.EditValueChanged
        If cbeEpBoardAddress.Text.Length > 0 Then
            lbEpBoardAddress.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbEpBoardAddress.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teDoorName_EditValueChanged(sender As Object, e As EventArgs) Handles teDoorName.EditValueChanged
        ' Door tab required fields begin with the name; the location, reader, exit, contact and
        ' lock combos below are checked when their selection changes.
        If teDoorName.Text.Length > 0 Then
            lbDoorName.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDoorName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ceDrDoorEnable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ceDrDoorEnable.CheckedChanged
        ' Colours the check box's own text, not a layout caption, red while the door is not
        ' enabled.
        If ceDrDoorEnable.Checked = True Then
            ceDrDoorEnable.ForeColor = Nothing
        Else
            ceDrDoorEnable.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrArea_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrArea.SelectedIndexChanged
        If cbeDrArea.Text.Length > 0 Then
            lbDrLocationArea.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrLocationArea.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrFloor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrFloor.SelectedIndexChanged
        If cbeDrFloor.Text.Length > 0 Then
            lbDrLocationFloor.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrLocationFloor.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrEntryReader_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrEntryReader.SelectedIndexChanged
        If cbeDrEntryReader.Text.Length > 0 Then
            lbDrEntryReader.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrEntryReader.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrExitReader_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrExitReader.SelectedIndexChanged
        If cbeDrExitReader.Text.Length > 0 Then
            lbDrExitReader.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrExitReader.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrExit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrExit.SelectedIndexChanged
        If cbeDrExit.Text.Length > 0 Then
            lbDrExit.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrExit.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrContact_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrContact.SelectedIndexChanged
        If cbeDrContact.Text.Length > 0 Then
            lbDrContact.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrContact.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeDrLock_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeDrLock.SelectedIndexChanged
        If cbeDrLock.Text.Length > 0 Then
            lbDrLock.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbDrLock.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teReaderName_EditValueChanged(sender As Object, e As EventArgs) Handles teReaderName.EditValueChanged
        ' Reader tab required fields start with the name; the enable box, direction and operation
        ' mode below follow the same rules as on the Door tab.
        If teReaderName.Text.Length > 0 Then
            lbReaderName.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbReaderName.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ceRdReaderEnable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ceRdReaderEnable.CheckedChanged
        ' As with the door, the reader enable box colours its own text red while unchecked.
        If ceRdReaderEnable.Checked = True Then
            ceRdReaderEnable.ForeColor = Nothing
        Else
            ceRdReaderEnable.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeRdInOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeRdInOut.SelectedIndexChanged
        If cbeRdInOut.Text.Length > 0 Then
            lbRdInOut.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdInOut.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub cbeRdOPMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeRdOPMode.SelectedIndexChanged
        If cbeRdOPMode.Text.Length > 0 Then
            lbRdOPMode.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdOPMode.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ceRdFingerprintDeviceEnable_CheckedChanged(sender As Object, e As EventArgs) Handles ceRdFingerprintDeviceEnable.CheckedChanged
        ' The four fingerprint device settings (model, device ID, IP address and port) are enabled
        ' or disabled together with this check box.
        If ceRdFingerprintDeviceEnable.Checked = True Then
            cbeRdFingerprintModel.Enabled = True
            teRdFingerprintDeviceID.Enabled = True
            teRdFingerprintIPAddress.Enabled = True
            teRdFingerprintPort.Enabled = True
        Else
            cbeRdFingerprintModel.Enabled = False
            teRdFingerprintDeviceID.Enabled = False
            teRdFingerprintIPAddress.Enabled = False
            teRdFingerprintPort.Enabled = False
        End If
    End Sub

    Private Sub cbeRdFingerprintModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeRdFingerprintModel.SelectedIndexChanged
        If cbeRdFingerprintModel.Text.Length > 0 Then
            lbRdFingerprintModel.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdFingerprintModel.AppearanceItemCaption.ForeColor = Color.Red
        End If

        ' Only the listed models set a port; any other model leaves the port text as it was.
        ' Writing the port text also recolours the port caption through its EditValueChanged
        ' handler when the value changes.
        If cbeRdFingerprintModel.Text = itm2001 Or cbeRdFingerprintModel.Text = itm2002 Or cbeRdFingerprintModel.Text = itm2003 Then
            'Communication port (5005)
            teRdFingerprintPort.Text = "5005"
        ElseIf cbeRdFingerprintModel.Text = itm2011 Or cbeRdFingerprintModel.Text = itm2012 Then
            'Communication port (1470)
            teRdFingerprintPort.Text = "1470"
        ElseIf cbeRdFingerprintModel.Text = itm2013 Then
            'Communication port (51211)
            teRdFingerprintPort.Text = "51211"
        ElseIf cbeRdFingerprintModel.Text = itm2021 Then
            'Communication port (9870)
            teRdFingerprintPort.Text = "9870"
        End If

    End Sub

    Private Sub cbeRdFingerprintDeviceID_SelectedIndexChanged(sender As Object, e As EventArgs)
        If teRdFingerprintDeviceID.Text.Length > 0 Then
            lbRdFingerprintDeviceID.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdFingerprintDeviceID.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teRdFingerprintIPAddress_EditValueChanged(sender As Object, e As EventArgs) Handles teRdFingerprintIPAddress.EditValueChanged
        ' The fingerprint IP address and port are required in the same way as the controller's
        ' network fields.
        If teRdFingerprintIPAddress.Text.Length > 0 Then
            lbRdFingerprintIPAddress.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdFingerprintIPAddress.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

    Private Sub teRdFingerprintPort_EditValueChanged(sender As Object, e As EventArgs) Handles teRdFingerprintPort.EditValueChanged
        If teRdFingerprintPort.Text.Length > 0 Then
            lbRdFingerprintPort.AppearanceItemCaption.ForeColor = Nothing
        Else
            lbRdFingerprintPort.AppearanceItemCaption.ForeColor = Color.Red
        End If
    End Sub

End Class
