Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.AxSFC3KPC1 = New AxSFC3KPCLib.AxSFC3KPC
        Me.lbSetupTitle = New DevExpress.XtraEditors.LabelControl
        Me.lkExit = New DevExpress.XtraEditors.LabelControl
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlDeviceManagement = New DevExpress.XtraLayout.LayoutControl
        Me.cbeCoGlobalID = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btReaderNew = New DevExpress.XtraEditors.SimpleButton
        Me.clbCoExpBoard = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.cbeEpBoardBaudRate = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btEpFloorMngt = New DevExpress.XtraEditors.SimpleButton
        Me.cbeEpBoardAddress = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btEpAreaMngt = New DevExpress.XtraEditors.SimpleButton
        Me.teEpMemo = New DevExpress.XtraEditors.MemoEdit
        Me.cbeEpFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeEpBoardType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeEpArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeEpController = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teEpBoardName = New DevExpress.XtraEditors.TextEdit
        Me.cbeEpBoardIndex = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btEpSave = New DevExpress.XtraEditors.SimpleButton
        Me.cbeRdWiegandType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teRdFingerprintDeviceID = New DevExpress.XtraEditors.TextEdit
        Me.btFunction = New DevExpress.XtraEditors.SimpleButton
        Me.btRDIrisConnectTest = New DevExpress.XtraEditors.SimpleButton
        Me.teRdIrisPassword = New DevExpress.XtraEditors.TextEdit
        Me.teRdIrisUserID = New DevExpress.XtraEditors.TextEdit
        Me.teRdIrisSecurityID = New DevExpress.XtraEditors.TextEdit
        Me.teRdIrisIPAddress = New DevExpress.XtraEditors.TextEdit
        Me.ceRdIrisDeviceEnable = New DevExpress.XtraEditors.CheckEdit
        Me.cbeRdIrisModel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ceRdNotification = New DevExpress.XtraEditors.CheckEdit
        Me.ceInNotification = New DevExpress.XtraEditors.CheckEdit
        Me.ceRdFingerprintDeviceEnable = New DevExpress.XtraEditors.CheckEdit
        Me.btRDFingerprintConnectTest = New DevExpress.XtraEditors.SimpleButton
        Me.teRdFingerprintPort = New DevExpress.XtraEditors.TextEdit
        Me.teRdFingerprintIPAddress = New DevExpress.XtraEditors.TextEdit
        Me.cbeRdFingerprintModel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.clbFuDeviceList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.clbFuInitialization = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.ceOuOutputEnable = New DevExpress.XtraEditors.CheckEdit
        Me.ceInInputEnable = New DevExpress.XtraEditors.CheckEdit
        Me.ceRdReaderEnable = New DevExpress.XtraEditors.CheckEdit
        Me.ceDrDoorEnable = New DevExpress.XtraEditors.CheckEdit
        Me.cbeOuTimescheduleOption = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btFuUpload = New DevExpress.XtraEditors.SimpleButton
        Me.teCoMACAddress = New DevExpress.XtraEditors.TextEdit
        Me.teCoVersion = New DevExpress.XtraEditors.TextEdit
        Me.btCoIPSearch = New DevExpress.XtraEditors.SimpleButton
        Me.rgpFuDateTime = New DevExpress.XtraEditors.RadioGroup
        Me.rgpFuFunction = New DevExpress.XtraEditors.RadioGroup
        Me.deFuTime = New DevExpress.XtraEditors.TimeEdit
        Me.deFuDate = New DevExpress.XtraEditors.DateEdit
        Me.cbeInputOPType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btCoUpload = New DevExpress.XtraEditors.SimpleButton
        Me.cbeInDoorContactAlarmEnable = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdTryoutResetTime = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdAPBModeLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdOPModeLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeCoDoorControlType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btRdOutputOPMgnt = New DevExpress.XtraEditors.SimpleButton
        Me.btOuFloorMngt = New DevExpress.XtraEditors.SimpleButton
        Me.btOuAreaMngt = New DevExpress.XtraEditors.SimpleButton
        Me.cbeOuFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeOuArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btInFloorMngt = New DevExpress.XtraEditors.SimpleButton
        Me.btInAreaMngt = New DevExpress.XtraEditors.SimpleButton
        Me.cbeInFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeInArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeCoLocalID = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeInDoorForcedOpenAlarmDelayTime = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ceInDoorForcedOpenAlarmEnable = New DevExpress.XtraEditors.CheckEdit
        Me.ceInDoorOpenAlarmEnable = New DevExpress.XtraEditors.CheckEdit
        Me.cbeInDoorOpenAlarmDelayTime = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeInDoorContactDoorLock = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeCoEventOverwrite = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdArmDelayTime = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ceRdTryoutCountEnable = New DevExpress.XtraEditors.CheckEdit
        Me.teRdTryoutCount = New DevExpress.XtraEditors.TextEdit
        Me.ceRdArmDelayTimeEnable = New DevExpress.XtraEditors.CheckEdit
        Me.ceRdTimedAPBDelayTimeEnable = New DevExpress.XtraEditors.CheckEdit
        Me.ceRdAPBModeEnable = New DevExpress.XtraEditors.CheckEdit
        Me.cbeRdTimeschedule = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdPINLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btDrFloorMngt = New DevExpress.XtraEditors.SimpleButton
        Me.teCoIP = New DevExpress.XtraEditors.TextEdit
        Me.tvwDeviceList = New System.Windows.Forms.TreeView
        Me.cbeOuID = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeInputID = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDoorID = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeReaderID = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btDrAreaMngt = New DevExpress.XtraEditors.SimpleButton
        Me.cbeRdVisitorLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdArmDisarmLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdAPBLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdAccessLevel = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ceRdCreditEnable = New DevExpress.XtraEditors.CheckEdit
        Me.teRdCredit = New DevExpress.XtraEditors.TextEdit
        Me.teRdSupervisorData = New DevExpress.XtraEditors.TextEdit
        Me.teRdDuressMode = New DevExpress.XtraEditors.TextEdit
        Me.cbeRdTimedAPBDelayTime = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdAPBMode = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdOPModeTimeschedule = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeRdOPMode = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ceRdSupervisorDataEnable = New DevExpress.XtraEditors.CheckEdit
        Me.cbeRdInOut = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teDrMemo = New DevExpress.XtraEditors.MemoEdit
        Me.ceRdDuressModeEnable = New DevExpress.XtraEditors.CheckEdit
        Me.cbeDrContact = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDrExit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDrExitReader = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDrEntryReader = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDrLock = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDrFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeDrArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teInMemo = New DevExpress.XtraEditors.MemoEdit
        Me.cbeInTimeschedule = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeInType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeInPointType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teOuMemo = New DevExpress.XtraEditors.MemoEdit
        Me.cbeOuTimeschedule = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeOuType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teOutputName = New DevExpress.XtraEditors.TextEdit
        Me.btOuSave = New DevExpress.XtraEditors.SimpleButton
        Me.teInputName = New DevExpress.XtraEditors.TextEdit
        Me.teDoorName = New DevExpress.XtraEditors.TextEdit
        Me.btInSave = New DevExpress.XtraEditors.SimpleButton
        Me.btDrSave = New DevExpress.XtraEditors.SimpleButton
        Me.btRdSave = New DevExpress.XtraEditors.SimpleButton
        Me.teCoPassword = New DevExpress.XtraEditors.TextEdit
        Me.teCoWebPort = New DevExpress.XtraEditors.TextEdit
        Me.teCoPort = New DevExpress.XtraEditors.TextEdit
        Me.teCoGateway = New DevExpress.XtraEditors.TextEdit
        Me.teCoMemo = New DevExpress.XtraEditors.MemoEdit
        Me.teCoSubnet = New DevExpress.XtraEditors.TextEdit
        Me.btCoDelete = New DevExpress.XtraEditors.SimpleButton
        Me.teReaderName = New DevExpress.XtraEditors.TextEdit
        Me.cbeCoBoardType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teCoBoardName = New DevExpress.XtraEditors.TextEdit
        Me.btCoNew = New DevExpress.XtraEditors.SimpleButton
        Me.btCoSave = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem42 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem49 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem30 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoGlobalID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbReaderID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbOuID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInputID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbDoorID = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabGrpDevices = New DevExpress.XtraLayout.TabbedControlGroup
        Me.tabController = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabCoNetwork = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbCoSubnet = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoWebport = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem53 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbCoIP = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoPassword = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoPort = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoGateway = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoMACAddress = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem44 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbCoBoardType = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoBoardName = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoDoorControlType = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem33 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbCoVersion = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCoLocalID = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabCoExpBoard = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbCoExpBoard = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem29 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabCoAdvanced = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbCoEventOverwrite = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabCoRemark = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbCoRemark = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabExpBoard = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEpController = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEpBoardType = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEpBoardIndex = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEpBoardName = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabEpLocation = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEpArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEpFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabEpRemark = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEpRemark = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabEpNetwork = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEpBoardAddress = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEpBoardBaudRate = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabDoor = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabDrBasic = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbDrLocationArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbDrLocationFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabDrAdvanced = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbDrEntryReader = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbDrExitReader = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbDrContact = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbDrLock = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbDrExit = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabDrRemark = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbDrRemark = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem47 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbDoorName = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabReader = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabRdBasic = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbRdInOut = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabRdAdvanced = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.tabRdOperating = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbRdTimeschedule = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem34 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbRdOPTimeschedule = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdOPMode = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem60 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbRdWiegandType = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabRdAdvancedFunction = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbRdAPBMode = New DevExpress.XtraLayout.LayoutControlItem
        Me.LCIReaderAPBEnable = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdTimedAPBDelayTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdDuressMode = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem66 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdSupervisorData = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem68 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdCredit = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem71 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdTryoutCount = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdArmDelayTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdTryoutResetTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem70 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem67 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem39 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem40 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem41 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem46 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem48 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabRdFunctionLevel = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabRdLevel = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbRdAccessLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdAPBLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdArmDisarmLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdVisitorLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdPINLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdOPLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdAPBModeLevel = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem32 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem35 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem36 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem37 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem38 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabRdFingerprintDevice = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbRdFingerprintModel = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem45 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem43 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdFingerprintDeviceID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdFingerprintIPAddress = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdFingerprintPort = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabRdIrisDevice = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbRdIrisModel = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdIrisIPAddress = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbRdIrisSecurityID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdIrisUserID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbRdIrisPassword = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem54 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbReaderName = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabInput = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabInBasic = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbInLocationArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInLocationFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbInType = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabInAdvanced = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbInTimeschedule = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInPointType = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem72 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem25 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem51 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbInDoorContactDoorLock = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInDoorOpenAlarmDelayTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInDoorForcedOpenAlarmDelayTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem89 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem90 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInDoorContactAlarmEnable = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbInputOPType = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem57 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabInRemark = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbInRemark = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem55 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbInputName = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabOutput = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabOuBasic = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbOuLocationArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbOuLocationFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem28 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lbOuType = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabOuRemark = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbOuRemark = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabOuAdvanced = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbOuTimeschedule = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbOuTimescheduleOption = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem52 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem56 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbOuName = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabFunctions = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabFuTimeInit = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabFuControllerList = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabFuDateTime = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblFuTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblFuDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.tabFuInitialization = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblFuInitializationType = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.tabFuFunctionList = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.tabDeviceList = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TabbedControlGroup4 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup14 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tmrDateTime = New System.Windows.Forms.Timer(Me.components)
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.tmrUDPReceive = New System.Windows.Forms.Timer(Me.components)
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem
        Me.tmrShowDeviceList = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.AxSFC3KPC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlDeviceManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlDeviceManagement.SuspendLayout()
        CType(Me.cbeCoGlobalID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbCoExpBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpBoardBaudRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpBoardAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEpMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpBoardType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpController.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEpBoardName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEpBoardIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdWiegandType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdFingerprintDeviceID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdIrisPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdIrisUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdIrisSecurityID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdIrisIPAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdIrisDeviceEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdIrisModel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdNotification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceInNotification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdFingerprintDeviceEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdFingerprintPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdFingerprintIPAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdFingerprintModel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbFuDeviceList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbFuInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceOuOutputEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceInInputEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdReaderEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceDrDoorEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOuTimescheduleOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoMACAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgpFuDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgpFuFunction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFuTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFuDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFuDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInputOPType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInDoorContactAlarmEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdTryoutResetTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdAPBModeLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdOPModeLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCoDoorControlType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOuFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOuArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCoLocalID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInDoorForcedOpenAlarmDelayTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceInDoorForcedOpenAlarmEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceInDoorOpenAlarmEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInDoorOpenAlarmDelayTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInDoorContactDoorLock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCoEventOverwrite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdArmDelayTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdTryoutCountEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdTryoutCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdArmDelayTimeEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdTimedAPBDelayTimeEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdAPBModeEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdTimeschedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdPINLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOuID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInputID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDoorID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeReaderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdVisitorLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdArmDisarmLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdAPBLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdAccessLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdCreditEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdSupervisorData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRdDuressMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdTimedAPBDelayTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdAPBMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdOPModeTimeschedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdOPMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdSupervisorDataEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeRdInOut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teDrMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRdDuressModeEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrExit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrExitReader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrEntryReader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrLock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDrArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teInMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInTimeschedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeInPointType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teOuMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOuTimeschedule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOuType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teOutputName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teInputName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teDoorName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoWebPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoGateway.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoSubnet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teReaderName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCoBoardType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCoBoardName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoGlobalID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbReaderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInputID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDoorID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGrpDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoNetwork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoSubnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoWebport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoGateway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoMACAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoBoardType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoBoardName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoDoorControlType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoLocalID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoExpBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoExpBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoEventOverwrite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCoRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCoRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabExpBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpBoardType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpBoardIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpBoardName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEpLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEpRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEpNetwork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpBoardAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEpBoardBaudRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDrBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrLocationArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrLocationFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDrAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrEntryReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrExitReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDrRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDrRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbDoorName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdOperating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdTimeschedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdOPTimeschedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdOPMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdWiegandType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdAdvancedFunction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdAPBMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCIReaderAPBEnable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdTimedAPBDelayTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdDuressMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdSupervisorData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdTryoutCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdArmDelayTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdTryoutResetTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdFunctionLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdAccessLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdAPBLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdArmDisarmLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdVisitorLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdPINLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdOPLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdAPBModeLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdFingerprintDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdFingerprintModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdFingerprintDeviceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdFingerprintIPAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdFingerprintPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabRdIrisDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdIrisModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdIrisIPAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdIrisSecurityID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdIrisUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRdIrisPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbReaderName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabInBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInLocationArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInLocationFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabInAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInTimeschedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInPointType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInDoorContactDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInDoorOpenAlarmDelayTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInDoorForcedOpenAlarmDelayTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInDoorContactAlarmEnable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInputOPType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabInRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbInputName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InitializeComponentHeaderAndExpBoardEditors()
        Me.InitializeComponentReaderDeviceAndFunctionEditors()
        Me.InitializeComponentAreaAlarmLevelEditors()
        Me.InitializeComponentReaderDoorInputOutputEditors()
        Me.InitializeComponentControllerNetworkTab()
        Me.InitializeComponentControllerExpBoardTabs()
        Me.InitializeComponentDoorReaderTabs()
        Me.InitializeComponentReaderLevelDeviceTabs()
        Me.InitializeComponentInputTab()
        Me.InitializeComponentOutputFunctionsTabs()
        Me.InitializeComponentDeviceListAndForm()
    End Sub

End Class
