' Controls which editors on the device-setup form can be used, and what defaults they hold, across
' the controller, expansion board, reader, door, input, output and function sections. The usual
' sequence is AllInputDisable to lock every section, then one per-section enable routine to open
' the section being edited, then ClearAllInputs to write defaults before the first field gets
' focus, as NewDeviceData and NewExpBoardData do. The enable routines mostly switch Enabled and
' ReadOnly flags. ClearAllInputs mostly writes values. LoadAllItemList fills the choice lists the
' combos pick from through a fixed series of loader calls.
#Region "Imports"

Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports CyteTecon
Imports ZenneVio

#End Region


Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedure Declare"
   ''' <summary>
   ''' Prepares the form for a new controller. Everything is locked first so no other section stays
   ''' editable, and then only the controller section is opened. Enabling has to come before the
   ''' Focus call, because a disabled editor cannot take focus. ClearAllInputs also resets every
   ''' other section, so half-edited reader, door, input or output values are discarded.
   ''' </summary>
   Private Sub NewDeviceData()
        AllInputDisable()
        ControllerInputEnable()
        ClearAllInputs()
        teCoBoardName.Focus()

    End Sub
   
   ''' <summary>
   ''' Runs the same sequence for a new expansion board. Focus lands on the controller combo, which
   ''' ExpBoardInputEnable leaves enabled but read-only, so the user can see it but not type into
   ''' it.
   ''' </summary>
   Private Sub NewExpBoardData()
        AllInputDisable()
        ExpBoardInputEnable()
        ClearAllInputs()
        cbeEpController.Focus()

    End Sub
   
   
   ''' <summary>
   ''' Resets every section to its defaults, whichever section is open. Text boxes are emptied and
   ''' most combos go to their first entry. Values are written whether or not the editor is enabled,
   ''' so calling this after the enable step still leaves visible defaults.
   ''' </summary>
   Private Sub ClearAllInputs()

        cbeCoBoardType.SelectedIndex = 1        'controller
        teCoBoardName.Text = ""
        teCoIP.Text = ""
        teCoSubnet.Text = ""
        teCoGateway.Text = ""
        ' Port, web port and password get fixed non-empty defaults rather than blanks, so a new
        ' controller starts with a complete set of connection values.
        teCoPort.Text = "2005"
        teCoWebPort.Text = "80"
        teCoPassword.Text = "12345678"
        ' Clears every expansion board tick in the controller's board list.
        clbCoExpBoard.UnCheckAll()
        cbeCoLocalID.SelectedIndex = 0
        cbeCoGlobalID.SelectedIndex = 0
        cbeCoDoorControlType.SelectedIndex = 0
        cbeCoEventOverwrite.SelectedIndex = 0
        teCoMemo.Text = ""

        ' Expansion board combos are cleared through Text rather than SelectedIndex, so they show
        ' no selection until the user or a load step picks one. Only the baud rate is set by
        ' index.
        cbeEpController.Text = ""
        cbeEpBoardType.Text = ""
        cbeEpBoardIndex.Text = ""
        teEpBoardName.Text = ""
        cbeEpBoardAddress.Text = ""
        cbeEpBoardBaudRate.SelectedIndex = 1 '9600 / 2400 = 4 ,9600/4800 = 2, 9600 /9600 =1
        cbeEpArea.Text = ""
        cbeEpFloor.Text = ""
        teEpMemo.Text = ""

       
        cbeDoorID.Text = ""
        teDoorName.Text = ""
        ' Door, reader and input records start enabled, while the optional reader features further
        ' down all start unticked.
        ceDrDoorEnable.Checked = True
        cbeDrArea.Text = ""
        cbeDrFloor.Text = ""
        cbeDrEntryReader.Text = ""
        cbeDrExitReader.Text = ""
        cbeDrExit.Text = ""
        cbeDrContact.Text = ""
        cbeDrLock.Text = ""
        teDrMemo.Text = ""


        cbeReaderID.Text = ""
        teReaderName.Text = ""
        ceRdReaderEnable.Checked = True
        cbeRdInOut.SelectedIndex = 0  '"In"
        cbeRdTimeschedule.SelectedIndex = 0
        cbeRdOPMode.SelectedIndex = 0 ' "Card only"
        cbeRdOPModeTimeschedule.SelectedIndex = 0
        cbeRdWiegandType.SelectedIndex = 0 '"Wiegand 26"
        cbeRdAccessLevel.SelectedIndex = 0
        cbeRdAPBLevel.SelectedIndex = 0
        cbeRdAPBLevel.SelectedIndex = 0
        cbeRdArmDisarmLevel.SelectedIndex = 0
        cbeRdVisitorLevel.SelectedIndex = 0
        cbeRdPINLevel.SelectedIndex = 0
        cbeRdAPBMode.SelectedIndex = 0
        ceRdAPBModeEnable.Checked = False

        cbeRdTimedAPBDelayTime.SelectedIndex = 0
        ceRdTimedAPBDelayTimeEnable.Checked = False

        ' Each optional reader feature is a value editor paired with an enable check box. Both
        ' halves are reset here, so a cleared value is not left ticked.
        teRdDuressMode.Text = ""
        ceRdDuressModeEnable.Checked = False
        teRdSupervisorData.Text = ""
        ceRdSupervisorDataEnable.Checked = False
        teRdCredit.Text = ""
        ceRdCreditEnable.Checked = False
        teRdTryoutCount.Text = ""
        ' The tryout reset time goes back to its first entry as well.
        cbeRdTryoutResetTime.SelectedIndex = 0
        ceRdTryoutCountEnable.Checked = False

        cbeRdArmDelayTime.SelectedIndex = 0
        ceRdArmDelayTimeEnable.Checked = False

        cbeRdFingerprintModel.SelectedIndex = 0
        ceRdFingerprintDeviceEnable.Checked = False
        ' An integer is assigned to Text, and Visual Basic converts it to the string "1". The
        ' fingerprint device ID and port therefore start non-empty, while the IP address starts
        ' blank.
        teRdFingerprintDeviceID.Text = 1
        teRdFingerprintIPAddress.Text = ""
        teRdFingerprintPort.Text = "5005"

        cbeRdIrisModel.SelectedIndex = 0
        ceRdIrisDeviceEnable.Checked = False
        teRdIrisIPAddress.Text = ""
        teRdIrisSecurityID.Text = ""
        teRdIrisUserID.Text = ""
        teRdIrisPassword.Text = ""


        ' Inputs reset to an enabled, always-on input. Both door alarm check boxes start ticked,
        ' unlike the reader feature boxes.
        cbeInputID.Text = ""
        teInputName.Text = ""
        ceInInputEnable.Checked = True
        cbeInType.SelectedIndex = 0 ' "Input"
        cbeInArea.Text = ""
        cbeInFloor.Text = ""
        cbeInPointType.SelectedIndex = 0 'll_NormalClose
        cbeInTimeschedule.SelectedIndex = 0 '"Always Enable"
        ' Unlike the other combos, these indices are not 0. The values 1, 60 and 2 are positions
        ' in the item lists, and they select the values named in the trailing comments only while
        ' those lists keep that order and hold enough entries.
        cbeInDoorContactAlarmEnable.SelectedIndex = 1 '"Door open"
        cbeInDoorContactDoorLock.SelectedIndex = 0 '"No"
        cbeInDoorOpenAlarmDelayTime.SelectedIndex = 60 '"60"
        ceInDoorOpenAlarmEnable.Checked = True
        cbeInDoorForcedOpenAlarmDelayTime.SelectedIndex = 2 '"2"
        ceInDoorForcedOpenAlarmEnable.Checked = True
        teInMemo.Text = ""

        ' For outputs, the ID and name editors are disabled here instead of cleared. Their text
        ' survives a reset, and the name stays locked until OutputDeviceInputEnable turns it back
        ' on. No routine in this file ever sets the output ID editor to enabled.
        cbeOuID.Enabled = False  '"automaticly gen ID"
        teOutputName.Enabled = False
        ceOuOutputEnable.Checked = True
        cbeOuType.SelectedIndex = 0  'Output
        cbeOuTimeschedule.SelectedIndex = 0  'Always enable
        cbeOuTimescheduleOption.SelectedIndex = 0  ' High
        cbeOuArea.Text = ""
        cbeOuFloor.Text = ""
        teOuMemo.Text = ""

    End Sub

    ''' <summary>
    ''' Locks every section's editors, tabs and save buttons. The wait cursor is shown only while
    ''' these assignments run.
    ''' </summary>
    Private Sub AllInputDisable()
        Cursor.Current = Cursors.WaitCursor


        ' New is explicitly switched on while Save, Delete and Upload are switched off, so a new
        ' record can be started from the locked state but nothing can be saved or sent.
        btCoNew.Enabled = True
        btCoSave.Enabled = False
        btCoDelete.Enabled = False
        btCoUpload.Enabled = False

        cbeCoBoardType.Enabled = False
        teCoBoardName.Enabled = False
        teCoVersion.Enabled = False

        ' teCoIP and btCoIPSearch are not set here, so they keep whatever enabled state they had
        ' before the call. ControllerInputEnable turns both on.
        tabCoNetwork.Enabled = False
        cbeCoBoardType.Enabled = False
        teCoSubnet.Enabled = False
        teCoGateway.Enabled = False
        teCoMACAddress.Enabled = False
        teCoPort.Enabled = False
        teCoWebPort.Enabled = False
        teCoPassword.Enabled = False
        tabCoExpBoard.Enabled = False
        clbCoExpBoard.Enabled = False
        tabCoAdvanced.Enabled = False
        cbeCoDoorControlType.Enabled = False
        cbeCoLocalID.Enabled = False
        cbeCoGlobalID.Enabled = False
        cbeCoEventOverwrite.Enabled = False

        tabCoRemark.Enabled = False
        tabCoRemark.Enabled = False
        teCoMemo.Enabled = False

        btEpSave.Enabled = False

        cbeEpController.Enabled = False
        cbeEpBoardType.Enabled = False
        cbeEpBoardIndex.Enabled = False
        cbeEpBoardAddress.Enabled = False
        cbeEpBoardBaudRate.Enabled = False

        teEpBoardName.Enabled = False


        tabEpLocation.Enabled = False
        cbeEpArea.Enabled = False
        btEpAreaMngt.Enabled = False
        cbeEpFloor.Enabled = False
        btEpFloorMngt.Enabled = False

        tabEpRemark.Enabled = False
        teEpMemo.Enabled = False


        btRdSave.Enabled = False

        ' Reader, door, input and output ID editors are disabled here and stay disabled in their
        ' enable routines as well, so IDs are never typed by the user.
        cbeReaderID.Enabled = False
        teReaderName.Enabled = False

        tabRdBasic.Enabled = False
       
        ceRdReaderEnable.Enabled = False
        cbeRdInOut.Enabled = False

        tabRdAdvanced.Enabled = False

        cbeRdTimeschedule.Enabled = False
        cbeRdOPMode.Enabled = False
        cbeRdOPModeTimeschedule.Enabled = False
      
        cbeRdWiegandType.Enabled = False
        cbeRdAccessLevel.Enabled = False
        cbeRdAPBLevel.Enabled = False
        cbeRdAPBLevel.Enabled = False
        cbeRdArmDisarmLevel.Enabled = False
        cbeRdVisitorLevel.Enabled = False
        cbeRdPINLevel.Enabled = False
        cbeRdAPBMode.Enabled = False
        ceRdAPBModeEnable.Enabled = False

        cbeRdTimedAPBDelayTime.Enabled = False
        ceRdTimedAPBDelayTimeEnable.Enabled = False

        teRdDuressMode.Enabled = False
        ceRdDuressModeEnable.Enabled = False
        teRdSupervisorData.Enabled = false
        ceRdSupervisorDataEnable.Enabled = False
        teRdCredit.Enabled = false
        ceRdCreditEnable.Enabled = False
        teRdTryoutCount.Enabled = False
        cbeRdTryoutResetTime.Enabled = False
        ceRdTryoutCountEnable.Enabled = False

        cbeRdArmDelayTime.Enabled = False
        ceRdArmDelayTimeEnable.Enabled = False

        cbeRdFingerprintModel.Enabled = false
        ceRdFingerprintDeviceEnable.Enabled = False
        teRdFingerprintDeviceID.Enabled = false
        teRdFingerprintIPAddress.Enabled = False
        teRdFingerprintPort.Enabled = False

        cbeRdIrisModel.Enabled = False
        ceRdIrisDeviceEnable.Enabled = False
        teRdIrisIPAddress.Enabled = False
        teRdIrisSecurityID.Enabled = False
        teRdIrisUserID.Enabled = False
        teRdIrisPassword.Enabled = False

        btDrSave.Enabled = False

        cbeDoorID.Enabled = False
        teDoorName.Enabled = False
        ceDrDoorEnable.Enabled = False


        tabDrBasic.Enabled = False
        cbeDrArea.Enabled = False
        cbeDrFloor.Enabled = False
        btDrAreaMngt.Enabled = false
        btDrFloorMngt.Enabled = False

        tabDrAdvanced.Enabled = False
        cbeDrEntryReader.Enabled = False
        cbeDrExitReader.Enabled = False
        cbeDrExit.Enabled = False
        cbeDrContact.Enabled = False
        cbeDrLock.Enabled = False
        teDrMemo.Enabled = False

        tabDrRemark.Enabled = False
        teDrMemo.Enabled = False


        btInSave.Enabled = false

        cbeInputID.Enabled = False
        teInputName.Enabled = False
        ceInInputEnable.Enabled = False
        tabInBasic.Enabled = False

        cbeInType.Enabled = False
        cbeInArea.Enabled = False
        cbeInFloor.Enabled = False
        btInAreaMngt.Enabled = False
        btInFloorMngt.Enabled = False

        tabInAdvanced.Enabled = False

        cbeInPointType.Enabled = False
        cbeInputOPType.Enabled = False
        cbeInTimeschedule.Enabled = False
        cbeInDoorContactAlarmEnable.Enabled = False
        cbeInDoorContactDoorLock.Enabled = False
        cbeInDoorOpenAlarmDelayTime.Enabled = False
        ceInDoorOpenAlarmEnable.Enabled = False
        cbeInDoorForcedOpenAlarmDelayTime.Enabled = False
        ceInDoorForcedOpenAlarmEnable.Enabled = False

        tabInRemark.Enabled = False
        teInMemo.Enabled = False


        btOuSave.Enabled = False

        cbeOuID.Enabled = False
        teOutputName.Enabled = False
        ceOuOutputEnable.Enabled = False

        tabOuBasic.Enabled = False
        tabOuAdvanced.Enabled = False
        cbeOuType.Enabled = False
        cbeOuTimeschedule.Enabled = False
        cbeOuTimescheduleOption.Enabled = False
        cbeOuArea.Enabled = False
        cbeOuFloor.Enabled = False
        btOuAreaMngt.Enabled = False
        btOuFloorMngt.Enabled = False
        tabOuRemark.Enabled = False
        teOuMemo.Enabled = False


        ' Only the date-time and initialization tabs of the function section are locked here. The
        ' function list tab and btFuUpload keep their current state.
        tabFuDateTime.Enabled = False
        tabFuInitialization.Enabled = False

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens all six device sections at once. The function section is not included and has to be
    ''' opened separately through FunctionInputEnable.
    ''' </summary>
    Private Sub AllInputEnable()
        ControllerInputEnable()
        ExpBoardInputEnable()
        ReaderInputEnable()
        DoorInputEnable()
        InputDeviceInputEnable()
        OutputDeviceInputEnable()
    End Sub

    ''' <summary>
    ''' Opens the whole controller section, including the IP field and search button. Save, Delete
    ''' and Upload become available together with the editors.
    ''' </summary>
    Private Sub ControllerInputEnable()

        btCoNew.Enabled = True
        btCoSave.Enabled = True
        btCoDelete.Enabled = True
        btCoUpload.Enabled = True
        btCoIPSearch.Enabled = True
         
        cbeCoBoardType.Enabled = True
        teCoBoardName.Enabled = True
        teCoVersion.Enabled = True
        tabCoNetwork.Enabled = True
        teCoIP.Enabled = True
        teCoSubnet.Enabled = True
        teCoGateway.Enabled = True
        teCoMACAddress.Enabled = True
        teCoPort.Enabled = True
        teCoWebPort.Enabled = True
        teCoPassword.Enabled = True
        tabCoExpBoard.Enabled = True
        clbCoExpBoard.Enabled = True
        tabCoAdvanced.Enabled = True
        cbeCoDoorControlType.Enabled = True
        cbeCoLocalID.Enabled = True
        cbeCoGlobalID.Enabled = True
        cbeCoEventOverwrite.Enabled = True
        tabCoRemark.Enabled = True
        teCoMemo.Enabled = True

    End Sub

    ''' <summary>
    ''' Enables the expansion board section, but marks the controller, board type, index and address
    ''' combos read-only. These four stay readable and focusable yet cannot be edited, which leaves
    ''' the baud rate, name, location and memo open for change. Nothing in this file clears ReadOnly
    ''' again, so once this routine has run those four combos remain read-only.
    ''' </summary>
    Private Sub ExpBoardInputEnable()
        btEpSave.Enabled = True

        cbeEpController.Enabled = True
        cbeEpBoardType.Enabled = True
        cbeEpBoardIndex.Enabled = True
        cbeEpBoardAddress.Enabled = True
        cbeEpBoardBaudRate.Enabled = True

        teEpBoardName.Enabled = True
        cbeEpController.Properties.ReadOnly = True
        cbeEpBoardType.Properties.ReadOnly = True
        cbeEpBoardIndex.Properties.ReadOnly = True
        cbeEpBoardAddress.Properties.ReadOnly = True

        tabEpLocation.Enabled = True
        cbeEpArea.Enabled = True
        btEpAreaMngt.Enabled = True
        cbeEpFloor.Enabled = True
        btEpFloorMngt.Enabled = True

        tabEpRemark.Enabled = True
        teEpMemo.Enabled = True

    End Sub

    ''' <summary>
    ''' Enables the reader editors except the ID. For fingerprint and iris, only the enable check
    ''' boxes are opened. The model, address, port, device ID and credential fields stay disabled
    ''' after this routine.
    ''' </summary>
    Private Sub ReaderInputEnable()

        btRdSave.Enabled = True

        cbeReaderID.Enabled = False
        teReaderName.Enabled = True
        tabRdBasic.Enabled = True
        ceRdReaderEnable.Enabled = True
        cbeRdInOut.Enabled = True

        tabRdAdvanced.Enabled = True

        cbeRdTimeschedule.Enabled = True
        cbeRdOPMode.Enabled = True
        cbeRdOPModeTimeschedule.Enabled = True

        cbeRdWiegandType.Enabled = True
        cbeRdAccessLevel.Enabled = True
        cbeRdAPBLevel.Enabled = True
        cbeRdAPBLevel.Enabled = True
        cbeRdArmDisarmLevel.Enabled = True
        cbeRdVisitorLevel.Enabled = True
        cbeRdPINLevel.Enabled = True
        cbeRdAPBMode.Enabled = True
        ceRdAPBModeEnable.Enabled = True

        cbeRdTimedAPBDelayTime.Enabled = True
        ceRdTimedAPBDelayTimeEnable.Enabled = True

        teRdDuressMode.Enabled = True
        ceRdDuressModeEnable.Enabled = True
        teRdSupervisorData.Enabled = True
        ceRdSupervisorDataEnable.Enabled = True
        teRdCredit.Enabled = True
        ceRdCreditEnable.Enabled = True
        teRdTryoutCount.Enabled = True
        cbeRdTryoutResetTime.Enabled = True
        ceRdTryoutCountEnable.Enabled = True

        cbeRdArmDelayTime.Enabled = True
        ceRdArmDelayTimeEnable.Enabled = True

        ceRdFingerprintDeviceEnable.Enabled = True
        ceRdIrisDeviceEnable.Enabled = True
       
    End Sub

    ''' <summary>
    ''' Opens every door editor except the ID combo, including the area and floor management buttons
    ''' beside the location combos.
    ''' </summary>
    Private Sub DoorInputEnable()

        btDrSave.Enabled = True
        cbeDoorID.Enabled = False
        teDoorName.Enabled = True
        ceDrDoorEnable.Enabled = True
         
        tabDrBasic.Enabled = True

        cbeDrArea.Enabled = True
        cbeDrFloor.Enabled = True
        btDrAreaMngt.Enabled = True
        btDrFloorMngt.Enabled = True

        tabDrAdvanced.Enabled = True
        cbeDrEntryReader.Enabled = True
        cbeDrExitReader.Enabled = True
        cbeDrExit.Enabled = True
        cbeDrContact.Enabled = True
        cbeDrLock.Enabled = True
        teDrMemo.Enabled = True

        tabDrRemark.Enabled = True
        teDrMemo.Enabled = True
    End Sub

    ''' <summary>
    ''' Follows the same pattern for inputs, with the input ID kept locked. cbeInputOPType is opened
    ''' here, although ClearAllInputs never resets its value, so it keeps its previous selection.
    ''' </summary>
    Private Sub InputDeviceInputEnable()
        btInSave.Enabled = True
        cbeInputID.Enabled = False
        teInputName.Enabled = True
        ceInInputEnable.Enabled = True

        tabInBasic.Enabled = True
        cbeInType.Enabled = True
        cbeInArea.Enabled = True
        cbeInFloor.Enabled = True
        btInAreaMngt.Enabled = True
        btInFloorMngt.Enabled = True

        tabInAdvanced.Enabled = True
        cbeInPointType.Enabled = True
        cbeInputOPType.Enabled = True
        cbeInTimeschedule.Enabled = True
        cbeInDoorContactAlarmEnable.Enabled = True
        cbeInDoorContactDoorLock.Enabled = True
        cbeInDoorOpenAlarmDelayTime.Enabled = True
        ceInDoorOpenAlarmEnable.Enabled = True
        cbeInDoorForcedOpenAlarmDelayTime.Enabled = True
        ceInDoorForcedOpenAlarmEnable.Enabled = True

        tabInRemark.Enabled = True
        teInMemo.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens the output editors and the area and floor buttons, while the ID combo stays disabled,
    ''' matching the state that ClearAllInputs and AllInputDisable give it.
    ''' </summary>
    Private Sub OutputDeviceInputEnable()
        btOuSave.Enabled = True
        cbeOuID.Enabled = False
        teOutputName.Enabled = True
        ceOuOutputEnable.Enabled = True

        tabOuBasic.Enabled = True
        tabOuAdvanced.Enabled = True
         
        cbeOuType.Enabled = True
        cbeOuTimeschedule.Enabled = True
        cbeOuTimescheduleOption.Enabled = True

        tabOuRemark.Enabled = True
        teOuMemo.Enabled = True
        cbeOuArea.Enabled = True
        cbeOuFloor.Enabled = True
        btOuAreaMngt.Enabled = True
        btOuFloorMngt.Enabled = True

    End Sub

    ''' <summary>
    ''' Returns the function radio group to its first choice and opens the list and date-time tabs,
    ''' keeping the initialization tab locked. Changing SelectedIndex may raise the radio group's
    ''' change event, so any handler attached to it runs from here.
    ''' </summary>
    Private Sub FunctionInputEnable()
        btFuUpload.Enabled = True
        rgpFuFunction.SelectedIndex = 0


        tabFuFunctionList.Enabled = True
        tabFuDateTime.Enabled = True
        tabFuInitialization.Enabled = False

    End Sub
#End Region

#Region "INIT"
   
   Private Sub InitValidationRules()
         
   End Sub
    
   ''' <summary>
   ''' Fills the lists the editors choose from. Basic information loads first, then one loader per
   ''' device tab, then the secondary and function lists. ClearAllInputs picks many combo entries by
   ''' index, so its defaults match the trailing comments only after these lists are filled.
   ''' </summary>
   Private Sub LoadAllItemList()
        LoadBasicInfo()
        LoadControllerTabItemList()
        LoadExpBoardTabItemList()
        LoadDoorTabItemList()
        LoadReaderTabItemList()
        LoadInputDeviceTabItemList()
        LoadOutputDeviceTabItemList()
         
        LoadSecondItemList()
        LoadFunctionItemList()
    End Sub
   
#End Region


End Class
