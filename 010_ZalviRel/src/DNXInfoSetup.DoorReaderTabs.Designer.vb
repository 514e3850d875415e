Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentDoorReaderTabs()
        Me.lbDrEntryReader.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrEntryReader.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrEntryReader.Control = Me.cbeDrEntryReader
        Me.lbDrEntryReader.CustomizationFormText = "LayoutControlItem53"
        Me.lbDrEntryReader.Location = New System.Drawing.Point(0, 0)
        Me.lbDrEntryReader.Name = "lbDrEntryReader"
        Me.lbDrEntryReader.Size = New System.Drawing.Size(751, 24)
        Me.lbDrEntryReader.Text = "Entry Reader"
        Me.lbDrEntryReader.TextSize = New System.Drawing.Size(203, 13)
        Me.lbDrExitReader.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrExitReader.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDrExitReader.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrExitReader.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrExitReader.Control = Me.cbeDrExitReader
        Me.lbDrExitReader.CustomizationFormText = "LayoutControlItem54"
        Me.lbDrExitReader.Location = New System.Drawing.Point(0, 24)
        Me.lbDrExitReader.Name = "lbDrExitReader"
        Me.lbDrExitReader.Size = New System.Drawing.Size(751, 24)
        Me.lbDrExitReader.Text = "Exit Reader"
        Me.lbDrExitReader.TextSize = New System.Drawing.Size(203, 13)
        Me.lbDrContact.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrContact.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDrContact.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrContact.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrContact.Control = Me.cbeDrContact
        Me.lbDrContact.CustomizationFormText = "Door Contact"
        Me.lbDrContact.Location = New System.Drawing.Point(0, 58)
        Me.lbDrContact.Name = "lbDrContact"
        Me.lbDrContact.Size = New System.Drawing.Size(751, 24)
        Me.lbDrContact.Text = "Door Contact"
        Me.lbDrContact.TextSize = New System.Drawing.Size(203, 13)
        Me.lbDrLock.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrLock.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDrLock.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrLock.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrLock.Control = Me.cbeDrLock
        Me.lbDrLock.CustomizationFormText = "Door Lock"
        Me.lbDrLock.Location = New System.Drawing.Point(0, 82)
        Me.lbDrLock.Name = "lbDrLock"
        Me.lbDrLock.Size = New System.Drawing.Size(751, 24)
        Me.lbDrLock.Text = "Door Lock (Relay)"
        Me.lbDrLock.TextSize = New System.Drawing.Size(203, 13)
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        'lbDrExit
        Me.lbDrExit.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrExit.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDrExit.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrExit.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrExit.Control = Me.cbeDrExit
        Me.lbDrExit.CustomizationFormText = "Exit Device"
        Me.lbDrExit.Location = New System.Drawing.Point(0, 106)
        Me.lbDrExit.Name = "lbDrExit"
        Me.lbDrExit.Size = New System.Drawing.Size(751, 24)
        Me.lbDrExit.Text = "Exit Device"
        Me.lbDrExit.TextSize = New System.Drawing.Size(203, 13)
        'tabDrRemark
        Me.tabDrRemark.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDrRemark.AppearanceGroup.Options.UseFont = True
        Me.tabDrRemark.CustomizationFormText = "Memo"
        Me.tabDrRemark.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbDrRemark})
        Me.tabDrRemark.Location = New System.Drawing.Point(0, 376)
        Me.tabDrRemark.Name = "tabDrRemark"
        Me.tabDrRemark.Size = New System.Drawing.Size(775, 278)
        Me.tabDrRemark.Text = "Remark"
        'lbDrRemark
        Me.lbDrRemark.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrRemark.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrRemark.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lbDrRemark.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbDrRemark.Control = Me.teDrMemo
        Me.lbDrRemark.CustomizationFormText = "LayoutControlItem60"
        Me.lbDrRemark.Location = New System.Drawing.Point(0, 0)
        Me.lbDrRemark.Name = "lbDrRemark"
        Me.lbDrRemark.Size = New System.Drawing.Size(751, 235)
        Me.lbDrRemark.Text = "Memo"
        Me.lbDrRemark.TextSize = New System.Drawing.Size(203, 13)
        'EmptySpaceItem21
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem30
        Me.LayoutControlItem30.Control = Me.btDrSave
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(518, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(257, 40)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 40)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(259, 40)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem47
        Me.EmptySpaceItem47.AllowHotTrack = False
        Me.EmptySpaceItem47.CustomizationFormText = "EmptySpaceItem47"
        Me.EmptySpaceItem47.Location = New System.Drawing.Point(259, 0)
        Me.EmptySpaceItem47.Name = "EmptySpaceItem47"
        Me.EmptySpaceItem47.Size = New System.Drawing.Size(259, 40)
        Me.EmptySpaceItem47.Text = "EmptySpaceItem47"
        Me.EmptySpaceItem47.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlGroup7
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbDoorName, Me.LayoutControlItem47})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(775, 48)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup7"
        Me.LayoutControlGroup7.TextVisible = False
        'lbDoorName
        Me.lbDoorName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDoorName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDoorName.AppearanceItemCaption.Options.UseFont = True
        Me.lbDoorName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDoorName.Control = Me.teDoorName
        Me.lbDoorName.CustomizationFormText = "LayoutControlItem28"
        Me.lbDoorName.Location = New System.Drawing.Point(0, 0)
        Me.lbDoorName.Name = "lbDoorName"
        Me.lbDoorName.Size = New System.Drawing.Size(631, 24)
        Me.lbDoorName.Text = "Door Name"
        Me.lbDoorName.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.ceDrDoorEnable
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        'EmptySpaceItem19
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 193)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        'tabReader
        Me.tabReader.CustomizationFormText = "Reader Setup"
        Me.tabReader.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabRdBasic, Me.tabRdAdvanced, Me.EmptySpaceItem1, Me.LayoutControlItem20, Me.EmptySpaceItem54, Me.LayoutControlGroup8, Me.EmptySpaceItem22})
        Me.tabReader.Location = New System.Drawing.Point(0, 0)
        Me.tabReader.Name = "tabReader"
        Me.tabReader.Size = New System.Drawing.Size(775, 654)
        Me.tabReader.Text = "Reader"
        'tabRdBasic
        Me.tabRdBasic.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRdBasic.AppearanceGroup.Options.UseFont = True
        Me.tabRdBasic.CustomizationFormText = "LayoutControlGroup9"
        Me.tabRdBasic.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbRdInOut, Me.LayoutControlItem55})
        Me.tabRdBasic.Location = New System.Drawing.Point(0, 98)
        Me.tabRdBasic.Name = "tabRdBasic"
        Me.tabRdBasic.Size = New System.Drawing.Size(775, 67)
        Me.tabRdBasic.Text = "Basic"
        'lbRdInOut
        Me.lbRdInOut.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdInOut.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbRdInOut.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdInOut.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbRdInOut.Control = Me.cbeRdInOut
        Me.lbRdInOut.CustomizationFormText = "LayoutControlItem61"
        Me.lbRdInOut.Location = New System.Drawing.Point(0, 0)
        Me.lbRdInOut.Name = "lbRdInOut"
        Me.lbRdInOut.Size = New System.Drawing.Size(509, 24)
        Me.lbRdInOut.Text = "Entry / Exit"
        Me.lbRdInOut.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.ceRdNotification
        Me.LayoutControlItem55.CustomizationFormText = "LayoutControlItem55"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(509, 0)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem55.Text = "LayoutControlItem55"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextToControlDistance = 0
        Me.LayoutControlItem55.TextVisible = False
        'tabRdAdvanced
        Me.tabRdAdvanced.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRdAdvanced.AppearanceGroup.Options.UseFont = True
        Me.tabRdAdvanced.CustomizationFormText = "LayoutControlGroup11"
        Me.tabRdAdvanced.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.tabRdAdvanced.Location = New System.Drawing.Point(0, 175)
        Me.tabRdAdvanced.Name = "tabRdAdvanced"
        Me.tabRdAdvanced.Size = New System.Drawing.Size(775, 479)
        Me.tabRdAdvanced.Text = "Advanced"
        'TabbedControlGroup1
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabRdOperating
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(751, 436)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabRdOperating, Me.tabRdAdvancedFunction, Me.tabRdFunctionLevel, Me.tabRdFingerprintDevice, Me.tabRdIrisDevice})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        Me.TabbedControlGroup1.TextLocation = DevExpress.Utils.Locations.[Default]
        'tabRdOperating
        Me.tabRdOperating.CustomizationFormText = "Operating"
        Me.tabRdOperating.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        Me.tabRdOperating.Location = New System.Drawing.Point(0, 0)
        Me.tabRdOperating.Name = "tabRdOperating"
        Me.tabRdOperating.Size = New System.Drawing.Size(727, 389)
        Me.tabRdOperating.Text = "Operating"
        'LayoutControlGroup5
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbRdTimeschedule, Me.EmptySpaceItem34, Me.lbRdOPTimeschedule, Me.lbRdOPMode, Me.EmptySpaceItem60, Me.EmptySpaceItem10, Me.lbRdWiegandType})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(727, 389)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        'lbRdTimeschedule
        Me.lbRdTimeschedule.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdTimeschedule.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdTimeschedule.Control = Me.cbeRdTimeschedule
        Me.lbRdTimeschedule.CustomizationFormText = "Reader Timeschedule"
        Me.lbRdTimeschedule.Location = New System.Drawing.Point(0, 58)
        Me.lbRdTimeschedule.Name = "lbRdTimeschedule"
        Me.lbRdTimeschedule.Size = New System.Drawing.Size(703, 24)
        Me.lbRdTimeschedule.Text = "Reader Timeschedule"
        Me.lbRdTimeschedule.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(703, 10)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem34.Text = "EmptySpaceItem34"
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbRdOPTimeschedule
        '
        Me.lbRdOPTimeschedule.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdOPTimeschedule.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdOPTimeschedule.Control = Me.cbeRdOPModeTimeschedule
        Me.lbRdOPTimeschedule.CustomizationFormText = "Operating Mode Timeschedule"
        Me.lbRdOPTimeschedule.Location = New System.Drawing.Point(0, 24)
        Me.lbRdOPTimeschedule.Name = "lbRdOPTimeschedule"
        Me.lbRdOPTimeschedule.Size = New System.Drawing.Size(703, 24)
        Me.lbRdOPTimeschedule.Text = "Operating Mode Timeschedule"
        Me.lbRdOPTimeschedule.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbRdOPMode
        '
        Me.lbRdOPMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdOPMode.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbRdOPMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdOPMode.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbRdOPMode.Control = Me.cbeRdOPMode
        Me.lbRdOPMode.CustomizationFormText = "Operating Mode"
        Me.lbRdOPMode.Location = New System.Drawing.Point(0, 0)
        Me.lbRdOPMode.Name = "lbRdOPMode"
        Me.lbRdOPMode.Size = New System.Drawing.Size(703, 24)
        Me.lbRdOPMode.Text = "Operating Mode"
        Me.lbRdOPMode.TextSize = New System.Drawing.Size(203, 13)
        'EmptySpaceItem60
        '
        Me.EmptySpaceItem60.AllowHotTrack = False
        Me.EmptySpaceItem60.CustomizationFormText = "EmptySpaceItem60"
        Me.EmptySpaceItem60.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem60.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem60.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem60.Name = "EmptySpaceItem60"
        Me.EmptySpaceItem60.Size = New System.Drawing.Size(703, 10)
        Me.EmptySpaceItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem60.Text = "EmptySpaceItem60"
        Me.EmptySpaceItem60.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem10
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(703, 249)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        'lbRdWiegandType
        Me.lbRdWiegandType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdWiegandType.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdWiegandType.Control = Me.cbeRdWiegandType
        Me.lbRdWiegandType.CustomizationFormText = "Wiegand Type"
        Me.lbRdWiegandType.Location = New System.Drawing.Point(0, 92)
        Me.lbRdWiegandType.Name = "lbRdWiegandType"
        Me.lbRdWiegandType.Size = New System.Drawing.Size(703, 24)
        Me.lbRdWiegandType.Text = "Wiegand Type"
        Me.lbRdWiegandType.TextSize = New System.Drawing.Size(203, 13)
        'tabRdAdvancedFunction
        Me.tabRdAdvancedFunction.CustomizationFormText = "tabRdFunction"
        Me.tabRdAdvancedFunction.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        Me.tabRdAdvancedFunction.Location = New System.Drawing.Point(0, 0)
        Me.tabRdAdvancedFunction.Name = "tabRdAdvancedFunction"
        Me.tabRdAdvancedFunction.Size = New System.Drawing.Size(727, 389)
        Me.tabRdAdvancedFunction.Text = "Functions"
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbRdAPBMode, Me.LCIReaderAPBEnable, Me.lbRdTimedAPBDelayTime, Me.LayoutControlItem64, Me.lbRdDuressMode, Me.LayoutControlItem66, Me.lbRdSupervisorData, Me.LayoutControlItem68, Me.lbRdCredit, Me.LayoutControlItem71, Me.lbRdTryoutCount, Me.lbRdArmDelayTime, Me.lbRdTryoutResetTime, Me.LayoutControlItem70, Me.LayoutControlItem67, Me.EmptySpaceItem31, Me.EmptySpaceItem39, Me.EmptySpaceItem40, Me.EmptySpaceItem41, Me.EmptySpaceItem46, Me.EmptySpaceItem48})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(727, 389)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'lbRdAPBMode
        '
        Me.lbRdAPBMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdAPBMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdAPBMode.Control = Me.cbeRdAPBMode
        Me.lbRdAPBMode.CustomizationFormText = "LayoutControlItem64"
        Me.lbRdAPBMode.Location = New System.Drawing.Point(0, 0)
        Me.lbRdAPBMode.Name = "lbRdAPBMode"
        Me.lbRdAPBMode.Size = New System.Drawing.Size(604, 24)
        Me.lbRdAPBMode.Text = "Anti-Passback"
        Me.lbRdAPBMode.TextSize = New System.Drawing.Size(203, 13)
        '
        'LCIReaderAPBEnable
        '
        Me.LCIReaderAPBEnable.Control = Me.ceRdAPBModeEnable
        Me.LCIReaderAPBEnable.CustomizationFormText = "LCIReaderAPBEnable"
        Me.LCIReaderAPBEnable.Location = New System.Drawing.Point(604, 0)
        Me.LCIReaderAPBEnable.Name = "LCIReaderAPBEnable"
        Me.LCIReaderAPBEnable.Size = New System.Drawing.Size(99, 24)
        Me.LCIReaderAPBEnable.Text = "LCIReaderAPBEnable"
        Me.LCIReaderAPBEnable.TextSize = New System.Drawing.Size(0, 0)
        Me.LCIReaderAPBEnable.TextToControlDistance = 0
        Me.LCIReaderAPBEnable.TextVisible = False
        '
        'lbRdTimedAPBDelayTime
        '
        Me.lbRdTimedAPBDelayTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdTimedAPBDelayTime.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdTimedAPBDelayTime.Control = Me.cbeRdTimedAPBDelayTime
        Me.lbRdTimedAPBDelayTime.CustomizationFormText = "LayoutControlItem65"
        Me.lbRdTimedAPBDelayTime.Location = New System.Drawing.Point(0, 24)
        Me.lbRdTimedAPBDelayTime.Name = "lbRdTimedAPBDelayTime"
        Me.lbRdTimedAPBDelayTime.Size = New System.Drawing.Size(604, 24)
        Me.lbRdTimedAPBDelayTime.Text = "Timed Anti-Passback Delay Time"
        Me.lbRdTimedAPBDelayTime.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.ceRdTimedAPBDelayTimeEnable
        Me.LayoutControlItem64.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem64.Location = New System.Drawing.Point(604, 24)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(99, 24)
        Me.LayoutControlItem64.Text = "LayoutControlItem64"
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextToControlDistance = 0
        Me.LayoutControlItem64.TextVisible = False
        '
        'lbRdDuressMode
        '
        Me.lbRdDuressMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdDuressMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdDuressMode.Control = Me.teRdDuressMode
        Me.lbRdDuressMode.CustomizationFormText = "LayoutControlItem67"
        Me.lbRdDuressMode.Location = New System.Drawing.Point(0, 58)
        Me.lbRdDuressMode.Name = "lbRdDuressMode"
        Me.lbRdDuressMode.Size = New System.Drawing.Size(604, 24)
        Me.lbRdDuressMode.Text = "Duress Mode Code"
        Me.lbRdDuressMode.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.ceRdDuressModeEnable
        Me.LayoutControlItem66.CustomizationFormText = "LayoutControlItem66"
        Me.LayoutControlItem66.Location = New System.Drawing.Point(604, 58)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(99, 24)
        Me.LayoutControlItem66.Text = "LayoutControlItem66"
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem66.TextToControlDistance = 0
        Me.LayoutControlItem66.TextVisible = False
        '
        'lbRdSupervisorData
        '
        Me.lbRdSupervisorData.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdSupervisorData.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdSupervisorData.Control = Me.teRdSupervisorData
        Me.lbRdSupervisorData.CustomizationFormText = "LayoutControlItem69"
        Me.lbRdSupervisorData.Location = New System.Drawing.Point(0, 92)
        Me.lbRdSupervisorData.Name = "lbRdSupervisorData"
        Me.lbRdSupervisorData.Size = New System.Drawing.Size(604, 24)
        Me.lbRdSupervisorData.Text = "Supervisor Data"
        Me.lbRdSupervisorData.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem68
        '
        Me.LayoutControlItem68.Control = Me.ceRdSupervisorDataEnable
        Me.LayoutControlItem68.CustomizationFormText = "LayoutControlItem68"
        Me.LayoutControlItem68.Location = New System.Drawing.Point(604, 92)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(99, 24)
        Me.LayoutControlItem68.Text = "LayoutControlItem68"
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem68.TextToControlDistance = 0
        Me.LayoutControlItem68.TextVisible = False
        '
        'lbRdCredit
        '
        Me.lbRdCredit.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdCredit.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdCredit.Control = Me.teRdCredit
        Me.lbRdCredit.CustomizationFormText = "LayoutControlItem70"
        Me.lbRdCredit.Location = New System.Drawing.Point(0, 126)
        Me.lbRdCredit.Name = "lbRdCredit"
        Me.lbRdCredit.Size = New System.Drawing.Size(604, 24)
        Me.lbRdCredit.Text = "Decreasing value of Credit"
        Me.lbRdCredit.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem71
        '
        Me.LayoutControlItem71.Control = Me.ceRdCreditEnable
        Me.LayoutControlItem71.CustomizationFormText = "LayoutControlItem71"
        Me.LayoutControlItem71.Location = New System.Drawing.Point(604, 126)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(99, 24)
        Me.LayoutControlItem71.Text = "LayoutControlItem71"
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextToControlDistance = 0
        Me.LayoutControlItem71.TextVisible = False
        '
        'lbRdTryoutCount
        '
        Me.lbRdTryoutCount.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdTryoutCount.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdTryoutCount.Control = Me.teRdTryoutCount
        Me.lbRdTryoutCount.CustomizationFormText = "Reader Try Out Count"
    End Sub


End Class
