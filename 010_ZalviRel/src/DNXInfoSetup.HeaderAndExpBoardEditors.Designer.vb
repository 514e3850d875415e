Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentHeaderAndExpBoardEditors()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DNXInfoSetup))
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabOuBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuLocationArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuLocationFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabOuRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabOuAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuTimeschedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuTimescheduleOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbOuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFunctions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFuTimeInit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFuControllerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFuDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFuTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFuDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFuInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFuInitializationType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFuFunctionList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDeviceList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.AxSFC3KPC1)
        Me.PanelControl1.Controls.Add(Me.lbSetupTitle)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1184, 50)
        Me.PanelControl1.TabIndex = 8
        '
        'AxSFC3KPC1
        '
        Me.AxSFC3KPC1.Enabled = True
        Me.AxSFC3KPC1.Location = New System.Drawing.Point(717, 5)
        Me.AxSFC3KPC1.Name = "AxSFC3KPC1"
        Me.AxSFC3KPC1.OcxState = CType(resources.GetObject("AxSFC3KPC1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSFC3KPC1.Size = New System.Drawing.Size(100, 50)
        Me.AxSFC3KPC1.TabIndex = 7
        Me.AxSFC3KPC1.Visible = False
        '
        'lbSetupTitle
        '
        Me.lbSetupTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetupTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbSetupTitle.Name = "lbSetupTitle"
        Me.lbSetupTitle.Size = New System.Drawing.Size(306, 25)
        Me.lbSetupTitle.TabIndex = 6
        Me.lbSetupTitle.Text = "Device Information Management"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1128, 30)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1064, 30)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 4
        Me.lkLogout.Text = "Logout"
        '
        'LayoutControlDeviceManagement
        '
        Me.LayoutControlDeviceManagement.AllowCustomizationMenu = False
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeCoGlobalID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btReaderNew)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.clbCoExpBoard)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpBoardBaudRate)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btEpFloorMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpBoardAddress)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btEpAreaMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teEpMemo)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpFloor)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpBoardType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpArea)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpController)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teEpBoardName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeEpBoardIndex)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btEpSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdWiegandType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdFingerprintDeviceID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFunction)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btRDIrisConnectTest)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdIrisPassword)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdIrisUserID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdIrisSecurityID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdIrisIPAddress)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdIrisDeviceEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdIrisModel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdNotification)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceInNotification)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdFingerprintDeviceEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btRDFingerprintConnectTest)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdFingerprintPort)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdFingerprintIPAddress)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdFingerprintModel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.clbFuDeviceList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.clbFuInitialization)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceOuOutputEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceInInputEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdReaderEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceDrDoorEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeOuTimescheduleOption)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuUpload)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoMACAddress)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoVersion)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btCoIPSearch)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.rgpFuDateTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.rgpFuFunction)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.deFuTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.deFuDate)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInputOPType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btCoUpload)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInDoorContactAlarmEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdTryoutResetTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdAPBModeLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdOPModeLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeCoDoorControlType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btRdOutputOPMgnt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btOuFloorMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btOuAreaMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeOuFloor)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeOuArea)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btInFloorMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btInAreaMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInFloor)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInArea)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeCoLocalID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInDoorForcedOpenAlarmDelayTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceInDoorForcedOpenAlarmEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceInDoorOpenAlarmEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInDoorOpenAlarmDelayTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInDoorContactDoorLock)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeCoEventOverwrite)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdArmDelayTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdTryoutCountEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdTryoutCount)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdArmDelayTimeEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdTimedAPBDelayTimeEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdAPBModeEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdTimeschedule)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdPINLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btDrFloorMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoIP)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwDeviceList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeOuID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInputID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDoorID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeReaderID)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btDrAreaMngt)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdVisitorLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdArmDisarmLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdAPBLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdAccessLevel)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdCreditEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdCredit)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdSupervisorData)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teRdDuressMode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdTimedAPBDelayTime)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdAPBMode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdOPModeTimeschedule)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdOPMode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdSupervisorDataEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeRdInOut)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teDrMemo)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.ceRdDuressModeEnable)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrContact)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrExit)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrExitReader)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrEntryReader)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrLock)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrFloor)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeDrArea)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teInMemo)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInTimeschedule)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeInPointType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teOuMemo)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeOuTimeschedule)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeOuType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teOutputName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btOuSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teInputName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teDoorName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btInSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btDrSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btRdSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoPassword)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoWebPort)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoPort)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoGateway)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoMemo)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoSubnet)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btCoDelete)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teReaderName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeCoBoardType)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.teCoBoardName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btCoNew)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btCoSave)
        Me.LayoutControlDeviceManagement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlDeviceManagement.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem19, Me.lbCoGlobalID, Me.lbReaderID, Me.lbOuID, Me.lbInputID, Me.lbDoorID})
        Me.LayoutControlDeviceManagement.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlDeviceManagement.Name = "LayoutControlDeviceManagement"
        Me.LayoutControlDeviceManagement.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-610, 113, 544, 694)
        Me.LayoutControlDeviceManagement.Root = Me.LayoutControlGroup
        Me.LayoutControlDeviceManagement.Size = New System.Drawing.Size(1184, 721)
        Me.LayoutControlDeviceManagement.TabIndex = 26
        Me.LayoutControlDeviceManagement.Text = "LayoutControl1"
        '
        'cbeCoGlobalID
        '
        Me.cbeCoGlobalID.EditValue = ""
        Me.cbeCoGlobalID.Location = New System.Drawing.Point(524, 380)
        Me.cbeCoGlobalID.Name = "cbeCoGlobalID"
        Me.cbeCoGlobalID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoGlobalID.Properties.DropDownRows = 8
        Me.cbeCoGlobalID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoGlobalID.Size = New System.Drawing.Size(424, 20)
        Me.cbeCoGlobalID.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeCoGlobalID.TabIndex = 174
        '
        'btReaderNew
        '
        Me.btReaderNew.Location = New System.Drawing.Point(649, 54)
        Me.btReaderNew.Name = "btReaderNew"
        Me.btReaderNew.Size = New System.Drawing.Size(101, 44)
        Me.btReaderNew.StyleController = Me.LayoutControlDeviceManagement
        Me.btReaderNew.TabIndex = 55
        Me.btReaderNew.Text = "New"
        Me.btReaderNew.Visible = False
        '
        'clbCoExpBoard
        '
        Me.clbCoExpBoard.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbCoExpBoard.Appearance.Options.UseFont = True
        Me.clbCoExpBoard.CheckOnClick = True
        Me.clbCoExpBoard.Location = New System.Drawing.Point(607, 477)
        Me.clbCoExpBoard.Name = "clbCoExpBoard"
        Me.clbCoExpBoard.Size = New System.Drawing.Size(541, 71)
        Me.clbCoExpBoard.StyleController = Me.LayoutControlDeviceManagement
        Me.clbCoExpBoard.TabIndex = 268
        '
        'cbeEpBoardBaudRate
        '
        Me.cbeEpBoardBaudRate.Enabled = False
        Me.cbeEpBoardBaudRate.EnterMoveNextControl = True
        Me.cbeEpBoardBaudRate.Location = New System.Drawing.Point(607, 272)
        Me.cbeEpBoardBaudRate.Name = "cbeEpBoardBaudRate"
        Me.cbeEpBoardBaudRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardBaudRate.Properties.Appearance.Options.UseFont = True
        Me.cbeEpBoardBaudRate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardBaudRate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpBoardBaudRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpBoardBaudRate.Properties.DropDownRows = 8
        Me.cbeEpBoardBaudRate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpBoardBaudRate.Properties.ValidateOnEnterKey = True
        Me.cbeEpBoardBaudRate.Size = New System.Drawing.Size(541, 20)
        Me.cbeEpBoardBaudRate.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpBoardBaudRate.TabIndex = 28
        '
        'btEpFloorMngt
        '
        Me.btEpFloorMngt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEpFloorMngt.Appearance.Options.UseFont = True
        Me.btEpFloorMngt.Location = New System.Drawing.Point(1032, 365)
        Me.btEpFloorMngt.Name = "btEpFloorMngt"
        Me.btEpFloorMngt.Size = New System.Drawing.Size(116, 22)
        Me.btEpFloorMngt.StyleController = Me.LayoutControlDeviceManagement
        Me.btEpFloorMngt.TabIndex = 121
        Me.btEpFloorMngt.Text = "..."
        '
        'cbeEpBoardAddress
        '
        Me.cbeEpBoardAddress.Enabled = False
        Me.cbeEpBoardAddress.EnterMoveNextControl = True
        Me.cbeEpBoardAddress.Location = New System.Drawing.Point(607, 248)
        Me.cbeEpBoardAddress.Name = "cbeEpBoardAddress"
        Me.cbeEpBoardAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardAddress.Properties.Appearance.Options.UseFont = True
        Me.cbeEpBoardAddress.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardAddress.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpBoardAddress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpBoardAddress.Properties.DropDownRows = 8
        Me.cbeEpBoardAddress.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpBoardAddress.Properties.ValidateOnEnterKey = True
        Me.cbeEpBoardAddress.Size = New System.Drawing.Size(541, 20)
        Me.cbeEpBoardAddress.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpBoardAddress.TabIndex = 28
        '
        'btEpAreaMngt
        '
        Me.btEpAreaMngt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEpAreaMngt.Appearance.Options.UseFont = True
        Me.btEpAreaMngt.Location = New System.Drawing.Point(1032, 339)
        Me.btEpAreaMngt.Name = "btEpAreaMngt"
        Me.btEpAreaMngt.Size = New System.Drawing.Size(116, 22)
        Me.btEpAreaMngt.StyleController = Me.LayoutControlDeviceManagement
        Me.btEpAreaMngt.TabIndex = 120
        Me.btEpAreaMngt.Text = "..."
        '
        'teEpMemo
        '
        Me.teEpMemo.Enabled = False
        Me.teEpMemo.EnterMoveNextControl = True
        Me.teEpMemo.Location = New System.Drawing.Point(607, 434)
        Me.teEpMemo.Name = "teEpMemo"
        Me.teEpMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teEpMemo.Properties.Appearance.Options.UseFont = True
        Me.teEpMemo.Size = New System.Drawing.Size(541, 251)
        Me.teEpMemo.StyleController = Me.LayoutControlDeviceManagement
        Me.teEpMemo.TabIndex = 27
        '
        'cbeEpFloor
        '
        Me.cbeEpFloor.Enabled = False
        Me.cbeEpFloor.EnterMoveNextControl = True
        Me.cbeEpFloor.Location = New System.Drawing.Point(607, 365)
        Me.cbeEpFloor.Name = "cbeEpFloor"
        Me.cbeEpFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeEpFloor.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpFloor.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpFloor.Properties.DropDownRows = 10
        Me.cbeEpFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpFloor.Size = New System.Drawing.Size(421, 20)
        Me.cbeEpFloor.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpFloor.TabIndex = 119
        '
        'cbeEpBoardType
        '
        Me.cbeEpBoardType.Enabled = False
        Me.cbeEpBoardType.EnterMoveNextControl = True
        Me.cbeEpBoardType.Location = New System.Drawing.Point(607, 133)
        Me.cbeEpBoardType.Name = "cbeEpBoardType"
        Me.cbeEpBoardType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardType.Properties.Appearance.Options.UseFont = True
        Me.cbeEpBoardType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpBoardType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpBoardType.Properties.DropDownRows = 8
        Me.cbeEpBoardType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpBoardType.Properties.ValidateOnEnterKey = True
        Me.cbeEpBoardType.Size = New System.Drawing.Size(541, 20)
        Me.cbeEpBoardType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpBoardType.TabIndex = 28
        '
        'cbeEpArea
        '
        Me.cbeEpArea.Enabled = False
        Me.cbeEpArea.EnterMoveNextControl = True
        Me.cbeEpArea.Location = New System.Drawing.Point(607, 339)
        Me.cbeEpArea.Name = "cbeEpArea"
        Me.cbeEpArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpArea.Properties.Appearance.Options.UseFont = True
        Me.cbeEpArea.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpArea.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpArea.Properties.DropDownRows = 10
        Me.cbeEpArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpArea.Size = New System.Drawing.Size(421, 20)
        Me.cbeEpArea.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpArea.TabIndex = 118
        '
        'cbeEpController
        '
        Me.cbeEpController.Enabled = False
        Me.cbeEpController.EnterMoveNextControl = True
        Me.cbeEpController.Location = New System.Drawing.Point(607, 109)
        Me.cbeEpController.Name = "cbeEpController"
        Me.cbeEpController.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpController.Properties.Appearance.Options.UseFont = True
        Me.cbeEpController.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpController.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpController.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpController.Properties.DropDownRows = 8
        Me.cbeEpController.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpController.Properties.ValidateOnEnterKey = True
        Me.cbeEpController.Size = New System.Drawing.Size(541, 20)
        Me.cbeEpController.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpController.TabIndex = 28
        '
        'teEpBoardName
        '
        Me.teEpBoardName.Enabled = False
        Me.teEpBoardName.EnterMoveNextControl = True
        Me.teEpBoardName.Location = New System.Drawing.Point(607, 181)
        Me.teEpBoardName.Name = "teEpBoardName"
        Me.teEpBoardName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.teEpBoardName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teEpBoardName.Properties.Appearance.Options.UseFont = True
        Me.teEpBoardName.Properties.MaxLength = 50
        Me.teEpBoardName.Properties.ValidateOnEnterKey = True
        Me.teEpBoardName.Size = New System.Drawing.Size(541, 20)
        Me.teEpBoardName.StyleController = Me.LayoutControlDeviceManagement
        Me.teEpBoardName.TabIndex = 27
        '
        'cbeEpBoardIndex
        '
        Me.cbeEpBoardIndex.Enabled = False
        Me.cbeEpBoardIndex.EnterMoveNextControl = True
        Me.cbeEpBoardIndex.Location = New System.Drawing.Point(607, 157)
        Me.cbeEpBoardIndex.Name = "cbeEpBoardIndex"
        Me.cbeEpBoardIndex.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardIndex.Properties.Appearance.Options.UseFont = True
        Me.cbeEpBoardIndex.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEpBoardIndex.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEpBoardIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEpBoardIndex.Properties.DropDownRows = 8
        Me.cbeEpBoardIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeEpBoardIndex.Properties.ValidateOnEnterKey = True
        Me.cbeEpBoardIndex.Size = New System.Drawing.Size(541, 20)
        Me.cbeEpBoardIndex.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeEpBoardIndex.TabIndex = 27
        '
        'btEpSave
        '
        Me.btEpSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEpSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btEpSave.Appearance.Options.UseFont = True
        Me.btEpSave.Appearance.Options.UseForeColor = True
        Me.btEpSave.Location = New System.Drawing.Point(905, 47)
        Me.btEpSave.Name = "btEpSave"
        Me.btEpSave.Size = New System.Drawing.Size(255, 36)
        Me.btEpSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btEpSave.TabIndex = 42
        Me.btEpSave.TabStop = False
        Me.btEpSave.Text = "Save"
        '
        'cbeRdWiegandType
        '
        Me.cbeRdWiegandType.Location = New System.Drawing.Point(631, 392)
        Me.cbeRdWiegandType.Name = "cbeRdWiegandType"
        Me.cbeRdWiegandType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdWiegandType.Properties.Appearance.Options.UseFont = True
        Me.cbeRdWiegandType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdWiegandType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdWiegandType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdWiegandType.Properties.DropDownRows = 24
        Me.cbeRdWiegandType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdWiegandType.Size = New System.Drawing.Size(493, 20)
        Me.cbeRdWiegandType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdWiegandType.TabIndex = 267
        '
        'teRdFingerprintDeviceID
        '
        Me.teRdFingerprintDeviceID.Location = New System.Drawing.Point(619, 370)
        Me.teRdFingerprintDeviceID.Name = "teRdFingerprintDeviceID"
    End Sub

End Class
