Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentReaderDoorInputOutputEditors()
        Me.cbeRdAccessLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdAccessLevel.Properties.DropDownRows = 10
        Me.cbeRdAccessLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdAccessLevel.Size = New System.Drawing.Size(493, 20)
        Me.cbeRdAccessLevel.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdAccessLevel.TabIndex = 75
        '
        'ceRdCreditEnable
        '
        Me.ceRdCreditEnable.EnterMoveNextControl = True
        Me.ceRdCreditEnable.Location = New System.Drawing.Point(1029, 426)
        Me.ceRdCreditEnable.Name = "ceRdCreditEnable"
        Me.ceRdCreditEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdCreditEnable.Properties.Appearance.Options.UseFont = True
        Me.ceRdCreditEnable.Properties.Caption = "Enable"
        Me.ceRdCreditEnable.Size = New System.Drawing.Size(95, 19)
        Me.ceRdCreditEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdCreditEnable.TabIndex = 69
        '
        'teRdCredit
        '
        Me.teRdCredit.Enabled = False
        Me.teRdCredit.EnterMoveNextControl = True
        Me.teRdCredit.Location = New System.Drawing.Point(631, 426)
        Me.teRdCredit.Name = "teRdCredit"
        Me.teRdCredit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdCredit.Properties.Appearance.Options.UseFont = True
        Me.teRdCredit.Size = New System.Drawing.Size(394, 20)
        Me.teRdCredit.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdCredit.TabIndex = 68
        '
        'teRdSupervisorData
        '
        Me.teRdSupervisorData.Enabled = False
        Me.teRdSupervisorData.EnterMoveNextControl = True
        Me.teRdSupervisorData.Location = New System.Drawing.Point(631, 392)
        Me.teRdSupervisorData.Name = "teRdSupervisorData"
        Me.teRdSupervisorData.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdSupervisorData.Properties.Appearance.Options.UseFont = True
        Me.teRdSupervisorData.Size = New System.Drawing.Size(394, 20)
        Me.teRdSupervisorData.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdSupervisorData.TabIndex = 66
        '
        'teRdDuressMode
        '
        Me.teRdDuressMode.Enabled = False
        Me.teRdDuressMode.EnterMoveNextControl = True
        Me.teRdDuressMode.Location = New System.Drawing.Point(631, 358)
        Me.teRdDuressMode.Name = "teRdDuressMode"
        Me.teRdDuressMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdDuressMode.Properties.Appearance.Options.UseFont = True
        Me.teRdDuressMode.Size = New System.Drawing.Size(394, 20)
        Me.teRdDuressMode.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdDuressMode.TabIndex = 64
        '
        'cbeRdTimedAPBDelayTime
        '
        Me.cbeRdTimedAPBDelayTime.EnterMoveNextControl = True
        Me.cbeRdTimedAPBDelayTime.Location = New System.Drawing.Point(631, 324)
        Me.cbeRdTimedAPBDelayTime.Name = "cbeRdTimedAPBDelayTime"
        Me.cbeRdTimedAPBDelayTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdTimedAPBDelayTime.Properties.Appearance.Options.UseFont = True
        Me.cbeRdTimedAPBDelayTime.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdTimedAPBDelayTime.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdTimedAPBDelayTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdTimedAPBDelayTime.Properties.DropDownRows = 10
        Me.cbeRdTimedAPBDelayTime.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdTimedAPBDelayTime.Size = New System.Drawing.Size(394, 20)
        Me.cbeRdTimedAPBDelayTime.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdTimedAPBDelayTime.TabIndex = 62
        '
        'cbeRdAPBMode
        '
        Me.cbeRdAPBMode.EnterMoveNextControl = True
        Me.cbeRdAPBMode.Location = New System.Drawing.Point(631, 300)
        Me.cbeRdAPBMode.Name = "cbeRdAPBMode"
        Me.cbeRdAPBMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdAPBMode.Properties.Appearance.Options.UseFont = True
        Me.cbeRdAPBMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdAPBMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdAPBMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdAPBMode.Properties.DropDownRows = 8
        Me.cbeRdAPBMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdAPBMode.Size = New System.Drawing.Size(394, 20)
        Me.cbeRdAPBMode.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdAPBMode.TabIndex = 60
        '
        'cbeRdOPModeTimeschedule
        '
        Me.cbeRdOPModeTimeschedule.EnterMoveNextControl = True
        Me.cbeRdOPModeTimeschedule.Location = New System.Drawing.Point(631, 324)
        Me.cbeRdOPModeTimeschedule.Name = "cbeRdOPModeTimeschedule"
        Me.cbeRdOPModeTimeschedule.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdOPModeTimeschedule.Properties.Appearance.Options.UseFont = True
        Me.cbeRdOPModeTimeschedule.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdOPModeTimeschedule.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdOPModeTimeschedule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdOPModeTimeschedule.Properties.DropDownRows = 8
        Me.cbeRdOPModeTimeschedule.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdOPModeTimeschedule.Size = New System.Drawing.Size(493, 20)
        Me.cbeRdOPModeTimeschedule.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdOPModeTimeschedule.TabIndex = 58
        '
        'cbeRdOPMode
        '
        Me.cbeRdOPMode.EnterMoveNextControl = True
        Me.cbeRdOPMode.Location = New System.Drawing.Point(631, 300)
        Me.cbeRdOPMode.Name = "cbeRdOPMode"
        Me.cbeRdOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeRdOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdOPMode.Properties.DropDownRows = 8
        Me.cbeRdOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdOPMode.Size = New System.Drawing.Size(493, 20)
        Me.cbeRdOPMode.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdOPMode.TabIndex = 57
        '
        'ceRdSupervisorDataEnable
        '
        Me.ceRdSupervisorDataEnable.EnterMoveNextControl = True
        Me.ceRdSupervisorDataEnable.Location = New System.Drawing.Point(1029, 392)
        Me.ceRdSupervisorDataEnable.Name = "ceRdSupervisorDataEnable"
        Me.ceRdSupervisorDataEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdSupervisorDataEnable.Properties.Appearance.Options.UseFont = True
        Me.ceRdSupervisorDataEnable.Properties.Caption = "Enable"
        Me.ceRdSupervisorDataEnable.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.ceRdSupervisorDataEnable.Size = New System.Drawing.Size(95, 19)
        Me.ceRdSupervisorDataEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdSupervisorDataEnable.TabIndex = 67
        '
        'cbeRdInOut
        '
        Me.cbeRdInOut.EnterMoveNextControl = True
        Me.cbeRdInOut.Location = New System.Drawing.Point(607, 176)
        Me.cbeRdInOut.Name = "cbeRdInOut"
        Me.cbeRdInOut.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdInOut.Properties.Appearance.Options.UseFont = True
        Me.cbeRdInOut.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdInOut.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdInOut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdInOut.Properties.DropDownRows = 8
        Me.cbeRdInOut.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdInOut.Size = New System.Drawing.Size(299, 20)
        Me.cbeRdInOut.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdInOut.TabIndex = 56
        '
        'teDrMemo
        '
        Me.teDrMemo.EnterMoveNextControl = True
        Me.teDrMemo.Location = New System.Drawing.Point(607, 454)
        Me.teDrMemo.Name = "teDrMemo"
        Me.teDrMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teDrMemo.Properties.Appearance.Options.UseFont = True
        Me.teDrMemo.Size = New System.Drawing.Size(541, 231)
        Me.teDrMemo.StyleController = Me.LayoutControlDeviceManagement
        Me.teDrMemo.TabIndex = 74
        '
        'ceRdDuressModeEnable
        '
        Me.ceRdDuressModeEnable.EnterMoveNextControl = True
        Me.ceRdDuressModeEnable.Location = New System.Drawing.Point(1029, 358)
        Me.ceRdDuressModeEnable.Name = "ceRdDuressModeEnable"
        Me.ceRdDuressModeEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdDuressModeEnable.Properties.Appearance.Options.UseFont = True
        Me.ceRdDuressModeEnable.Properties.Caption = "Enable"
        Me.ceRdDuressModeEnable.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.ceRdDuressModeEnable.Size = New System.Drawing.Size(95, 19)
        Me.ceRdDuressModeEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdDuressModeEnable.TabIndex = 65
        '
        'cbeDrContact
        '
        Me.cbeDrContact.EnterMoveNextControl = True
        Me.cbeDrContact.Location = New System.Drawing.Point(607, 339)
        Me.cbeDrContact.Name = "cbeDrContact"
        Me.cbeDrContact.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrContact.Properties.Appearance.Options.UseFont = True
        Me.cbeDrContact.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrContact.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrContact.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrContact.Properties.DropDownRows = 10
        Me.cbeDrContact.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrContact.Size = New System.Drawing.Size(541, 20)
        Me.cbeDrContact.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrContact.TabIndex = 72
        '
        'cbeDrExit
        '
        Me.cbeDrExit.EnterMoveNextControl = True
        Me.cbeDrExit.Location = New System.Drawing.Point(607, 387)
        Me.cbeDrExit.Name = "cbeDrExit"
        Me.cbeDrExit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrExit.Properties.Appearance.Options.UseFont = True
        Me.cbeDrExit.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrExit.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrExit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrExit.Properties.DropDownRows = 10
        Me.cbeDrExit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrExit.Size = New System.Drawing.Size(541, 20)
        Me.cbeDrExit.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrExit.TabIndex = 71
        '
        'cbeDrExitReader
        '
        Me.cbeDrExitReader.EnterMoveNextControl = True
        Me.cbeDrExitReader.Location = New System.Drawing.Point(607, 305)
        Me.cbeDrExitReader.Name = "cbeDrExitReader"
        Me.cbeDrExitReader.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrExitReader.Properties.Appearance.Options.UseFont = True
        Me.cbeDrExitReader.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrExitReader.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrExitReader.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrExitReader.Properties.DropDownRows = 10
        Me.cbeDrExitReader.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrExitReader.Size = New System.Drawing.Size(541, 20)
        Me.cbeDrExitReader.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrExitReader.TabIndex = 70
        '
        'cbeDrEntryReader
        '
        Me.cbeDrEntryReader.EnterMoveNextControl = True
        Me.cbeDrEntryReader.Location = New System.Drawing.Point(607, 281)
        Me.cbeDrEntryReader.Name = "cbeDrEntryReader"
        Me.cbeDrEntryReader.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrEntryReader.Properties.Appearance.Options.UseFont = True
        Me.cbeDrEntryReader.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrEntryReader.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrEntryReader.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrEntryReader.Properties.DropDownRows = 10
        Me.cbeDrEntryReader.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrEntryReader.Size = New System.Drawing.Size(541, 20)
        Me.cbeDrEntryReader.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrEntryReader.TabIndex = 69
        '
        'cbeDrLock
        '
        Me.cbeDrLock.EnterMoveNextControl = True
        Me.cbeDrLock.Location = New System.Drawing.Point(607, 363)
        Me.cbeDrLock.Name = "cbeDrLock"
        Me.cbeDrLock.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrLock.Properties.Appearance.Options.UseFont = True
        Me.cbeDrLock.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrLock.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrLock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrLock.Properties.DropDownRows = 10
        Me.cbeDrLock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrLock.Size = New System.Drawing.Size(541, 20)
        Me.cbeDrLock.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrLock.TabIndex = 73
        '
        'cbeDrFloor
        '
        Me.cbeDrFloor.EnterMoveNextControl = True
        Me.cbeDrFloor.Location = New System.Drawing.Point(607, 202)
        Me.cbeDrFloor.Name = "cbeDrFloor"
        Me.cbeDrFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrFloor.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeDrFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeDrFloor.Properties.Appearance.Options.UseForeColor = True
        Me.cbeDrFloor.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrFloor.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrFloor.Properties.DropDownRows = 10
        Me.cbeDrFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrFloor.Size = New System.Drawing.Size(421, 20)
        Me.cbeDrFloor.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrFloor.TabIndex = 68
        '
        'cbeDrArea
        '
        Me.cbeDrArea.EnterMoveNextControl = True
        Me.cbeDrArea.Location = New System.Drawing.Point(607, 176)
        Me.cbeDrArea.Name = "cbeDrArea"
        Me.cbeDrArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrArea.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeDrArea.Properties.Appearance.Options.UseFont = True
        Me.cbeDrArea.Properties.Appearance.Options.UseForeColor = True
        Me.cbeDrArea.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDrArea.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDrArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDrArea.Properties.DropDownRows = 10
        Me.cbeDrArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDrArea.Size = New System.Drawing.Size(421, 20)
        Me.cbeDrArea.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeDrArea.TabIndex = 67
        '
        'teInMemo
        '
        Me.teInMemo.EnterMoveNextControl = True
        Me.teInMemo.Location = New System.Drawing.Point(607, 566)
        Me.teInMemo.Name = "teInMemo"
        Me.teInMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teInMemo.Properties.Appearance.Options.UseFont = True
        Me.teInMemo.Size = New System.Drawing.Size(541, 119)
        Me.teInMemo.StyleController = Me.LayoutControlDeviceManagement
        Me.teInMemo.TabIndex = 94
        '
        'cbeInTimeschedule
        '
        Me.cbeInTimeschedule.EnterMoveNextControl = True
        Me.cbeInTimeschedule.Location = New System.Drawing.Point(607, 349)
        Me.cbeInTimeschedule.Name = "cbeInTimeschedule"
        Me.cbeInTimeschedule.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInTimeschedule.Properties.Appearance.Options.UseFont = True
        Me.cbeInTimeschedule.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInTimeschedule.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInTimeschedule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInTimeschedule.Properties.DropDownRows = 10
        Me.cbeInTimeschedule.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInTimeschedule.Size = New System.Drawing.Size(541, 20)
        Me.cbeInTimeschedule.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeInTimeschedule.TabIndex = 86
        '
        'cbeInType
        '
        Me.cbeInType.EnterMoveNextControl = True
        Me.cbeInType.Location = New System.Drawing.Point(607, 238)
        Me.cbeInType.Name = "cbeInType"
        Me.cbeInType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInType.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeInType.Properties.Appearance.Options.UseFont = True
        Me.cbeInType.Properties.Appearance.Options.UseForeColor = True
        Me.cbeInType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInType.Properties.DropDownRows = 8
        Me.cbeInType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInType.Size = New System.Drawing.Size(310, 20)
        Me.cbeInType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeInType.TabIndex = 84
        '
        'cbeInPointType
        '
        Me.cbeInPointType.EnterMoveNextControl = True
        Me.cbeInPointType.Location = New System.Drawing.Point(607, 315)
        Me.cbeInPointType.Name = "cbeInPointType"
        Me.cbeInPointType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInPointType.Properties.Appearance.Options.UseFont = True
        Me.cbeInPointType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInPointType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInPointType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInPointType.Properties.DropDownRows = 8
        Me.cbeInPointType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInPointType.Size = New System.Drawing.Size(541, 20)
        Me.cbeInPointType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeInPointType.TabIndex = 85
        '
        'teOuMemo
        '
        Me.teOuMemo.EnterMoveNextControl = True
        Me.teOuMemo.Location = New System.Drawing.Point(607, 411)
        Me.teOuMemo.Name = "teOuMemo"
        Me.teOuMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teOuMemo.Properties.Appearance.Options.UseFont = True
        Me.teOuMemo.Size = New System.Drawing.Size(541, 274)
        Me.teOuMemo.StyleController = Me.LayoutControlDeviceManagement
        Me.teOuMemo.TabIndex = 95
        '
        'cbeOuTimeschedule
        '
        Me.cbeOuTimeschedule.EnterMoveNextControl = True
        Me.cbeOuTimeschedule.Location = New System.Drawing.Point(607, 320)
        Me.cbeOuTimeschedule.Name = "cbeOuTimeschedule"
        Me.cbeOuTimeschedule.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuTimeschedule.Properties.Appearance.Options.UseFont = True
        Me.cbeOuTimeschedule.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuTimeschedule.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeOuTimeschedule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeOuTimeschedule.Properties.DropDownRows = 10
        Me.cbeOuTimeschedule.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeOuTimeschedule.Size = New System.Drawing.Size(541, 20)
        Me.cbeOuTimeschedule.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeOuTimeschedule.TabIndex = 94
        '
        'cbeOuType
        '
        Me.cbeOuType.EnterMoveNextControl = True
        Me.cbeOuType.Location = New System.Drawing.Point(607, 238)
        Me.cbeOuType.Name = "cbeOuType"
        Me.cbeOuType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuType.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeOuType.Properties.Appearance.Options.UseFont = True
        Me.cbeOuType.Properties.Appearance.Options.UseForeColor = True
        Me.cbeOuType.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuType.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cbeOuType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeOuType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeOuType.Properties.DropDownRows = 8
        Me.cbeOuType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeOuType.Size = New System.Drawing.Size(541, 20)
        Me.cbeOuType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeOuType.TabIndex = 93
        '
        'teOutputName
        '
        Me.teOutputName.EnterMoveNextControl = True
        Me.teOutputName.Location = New System.Drawing.Point(607, 109)
        Me.teOutputName.Name = "teOutputName"
        Me.teOutputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teOutputName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teOutputName.Properties.Appearance.Options.UseFont = True
        Me.teOutputName.Properties.Appearance.Options.UseForeColor = True
        Me.teOutputName.Size = New System.Drawing.Size(421, 20)
        Me.teOutputName.StyleController = Me.LayoutControlDeviceManagement
        Me.teOutputName.TabIndex = 90
        '
        'btOuSave
        '
        Me.btOuSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOuSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btOuSave.Appearance.Options.UseFont = True
        Me.btOuSave.Appearance.Options.UseForeColor = True
        Me.btOuSave.Location = New System.Drawing.Point(907, 47)
        Me.btOuSave.Name = "btOuSave"
        Me.btOuSave.Size = New System.Drawing.Size(253, 36)
        Me.btOuSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btOuSave.TabIndex = 69
        Me.btOuSave.Text = "Save"
        '
        'teInputName
        '
        Me.teInputName.EnterMoveNextControl = True
        Me.teInputName.Location = New System.Drawing.Point(607, 109)
        Me.teInputName.Name = "teInputName"
        Me.teInputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teInputName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teInputName.Properties.Appearance.Options.UseFont = True
        Me.teInputName.Properties.Appearance.Options.UseForeColor = True
        Me.teInputName.Size = New System.Drawing.Size(421, 20)
        Me.teInputName.StyleController = Me.LayoutControlDeviceManagement
        Me.teInputName.TabIndex = 81
        '
        'teDoorName
        '
        Me.teDoorName.EnterMoveNextControl = True
        Me.teDoorName.Location = New System.Drawing.Point(607, 109)
        Me.teDoorName.Name = "teDoorName"
        Me.teDoorName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teDoorName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teDoorName.Properties.Appearance.Options.UseFont = True
        Me.teDoorName.Properties.Appearance.Options.UseForeColor = True
        Me.teDoorName.Properties.MaxLength = 50
        Me.teDoorName.Size = New System.Drawing.Size(421, 20)
        Me.teDoorName.StyleController = Me.LayoutControlDeviceManagement
        Me.teDoorName.TabIndex = 66
        '
        'btInSave
        '
        Me.btInSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btInSave.Appearance.Options.UseFont = True
        Me.btInSave.Appearance.Options.UseForeColor = True
        Me.btInSave.Location = New System.Drawing.Point(907, 47)
        Me.btInSave.Name = "btInSave"
        Me.btInSave.Size = New System.Drawing.Size(253, 36)
        Me.btInSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btInSave.TabIndex = 62
        Me.btInSave.Text = "Save"
        '
        'btDrSave
        '
        Me.btDrSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDrSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btDrSave.Appearance.Options.UseFont = True
        Me.btDrSave.Appearance.Options.UseForeColor = True
        Me.btDrSave.Location = New System.Drawing.Point(907, 47)
        Me.btDrSave.Name = "btDrSave"
        Me.btDrSave.Size = New System.Drawing.Size(253, 36)
        Me.btDrSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btDrSave.TabIndex = 59
        Me.btDrSave.Text = "Save"
    End Sub

End Class
