Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentInputRelationAndAPBTabs()
        '
        'lblFireGroupCodeList1
        '
        Me.lblFireGroupCodeList1.Size = New System.Drawing.Size(276, 541)
        Me.lblFireGroupCodeList1.Text = "Group List"
        Me.lblFireGroupCodeList1.TextLocation = DevExpress.Utils.Locations.Right
        Me.lblFireGroupCodeList1.TextSize = New System.Drawing.Size(0, 0)
        Me.lblFireGroupCodeList1.TextToControlDistance = 0
        Me.lblFireGroupCodeList1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btDisableFireOutputOP
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 558)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(37, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(276, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btEnableFireOutputOP
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 590)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(159, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(276, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblFireGroupCodeList
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(52, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(276, 17)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFireDoorLockGroupName, Me.lblFireInputDevice})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(307, 58)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(833, 72)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lblFireDoorLockGroupName
        '
        Me.lblFireDoorLockGroupName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFireDoorLockGroupName.AppearanceItemCaption.Options.UseFont = True
        Me.lblFireDoorLockGroupName.Control = Me.txtFireDoorLockGroupName
        Me.lblFireDoorLockGroupName.CustomizationFormText = "LayoutControlItem17"
        Me.lblFireDoorLockGroupName.Location = New System.Drawing.Point(0, 0)
        Me.lblFireDoorLockGroupName.Name = "lblFireDoorLockGroupName"
        Me.lblFireDoorLockGroupName.Size = New System.Drawing.Size(809, 24)
        Me.lblFireDoorLockGroupName.Text = "Group Name"
        Me.lblFireDoorLockGroupName.TextSize = New System.Drawing.Size(156, 13)
        '
        'lblFireInputDevice
        '
        Me.lblFireInputDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFireInputDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lblFireInputDevice.Control = Me.cmbFireInputDevice
        Me.lblFireInputDevice.CustomizationFormText = "LayoutControlItem16"
        Me.lblFireInputDevice.Location = New System.Drawing.Point(0, 24)
        Me.lblFireInputDevice.Name = "lblFireInputDevice"
        Me.lblFireInputDevice.Size = New System.Drawing.Size(809, 24)
        Me.lblFireInputDevice.Text = "Fire Input"
        Me.lblFireInputDevice.TextSize = New System.Drawing.Size(156, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(307, 130)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(833, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabOutputGroupOnInputEvent
        '
        Me.tabOutputGroupOnInputEvent.CustomizationFormText = "Input Relation Output Group"
        Me.tabOutputGroupOnInputEvent.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem18, Me.SplitterItem7, Me.LayoutControlGroup11, Me.LayoutControlGroup16, Me.LayoutControlItem30, Me.LayoutControlItem25, Me.EmptySpaceItem19, Me.LayoutControlGroup17, Me.EmptySpaceItem13, Me.grpInputRelationOutputGroupList, Me.grpInputRelationOutputList, Me.LayoutControlItem47, Me.EmptySpaceItem20, Me.EmptySpaceItem21, Me.LayoutControlItem48})
        Me.tabOutputGroupOnInputEvent.Location = New System.Drawing.Point(0, 0)
        Me.tabOutputGroupOnInputEvent.Name = "tabOutputGroupOnInputEvent"
        Me.tabOutputGroupOnInputEvent.Size = New System.Drawing.Size(1140, 646)
        Me.tabOutputGroupOnInputEvent.Text = "Output Group to Operate on Input Signal"
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(706, 140)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(34, 133)
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem7
        '
        Me.SplitterItem7.AllowHotTrack = True
        Me.SplitterItem7.CustomizationFormText = "SplitterItem7"
        Me.SplitterItem7.Location = New System.Drawing.Point(300, 0)
        Me.SplitterItem7.Name = "SplitterItem7"
        Me.SplitterItem7.Size = New System.Drawing.Size(7, 646)
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CustomizationFormText = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem15})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(300, 646)
        Me.LayoutControlGroup11.Text = "LayoutControlGroup11"
        Me.LayoutControlGroup11.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lblInputRelationGroupCodeList
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(52, 17)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(276, 17)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.tvwFuInputRelationOutputGroupList
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(276, 605)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.CustomizationFormText = "LayoutControlGroup16"
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblInputRelationGroupCode})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(307, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(433, 48)
        Me.LayoutControlGroup16.Text = "LayoutControlGroup16"
        Me.LayoutControlGroup16.TextVisible = False
        '
        'lblInputRelationGroupCode
        '
        Me.lblInputRelationGroupCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputRelationGroupCode.AppearanceItemCaption.Options.UseFont = True
        Me.lblInputRelationGroupCode.Control = Me.cmbInputRelationOutputGroupCode
        Me.lblInputRelationGroupCode.CustomizationFormText = "Group Code"
        Me.lblInputRelationGroupCode.Location = New System.Drawing.Point(0, 0)
        Me.lblInputRelationGroupCode.Name = "lblInputRelationGroupCode"
        Me.lblInputRelationGroupCode.Size = New System.Drawing.Size(409, 24)
        Me.lblInputRelationGroupCode.Text = "Group Code"
        Me.lblInputRelationGroupCode.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btnInputRelationOutputGroupDelete
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(940, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(37, 26)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnInputRelationOutputGroupSave
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(740, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(37, 26)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(307, 48)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(833, 10)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup17
        '
        Me.LayoutControlGroup17.CustomizationFormText = "LayoutControlGroup17"
        Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblInputRelationOutputGroupName, Me.lblInputRelationInputDevice})
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(307, 58)
        Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
        Me.LayoutControlGroup17.Size = New System.Drawing.Size(833, 72)
        Me.LayoutControlGroup17.Text = "LayoutControlGroup17"
        Me.LayoutControlGroup17.TextVisible = False
        '
        'lblInputRelationOutputGroupName
        '
        Me.lblInputRelationOutputGroupName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputRelationOutputGroupName.AppearanceItemCaption.Options.UseFont = True
        Me.lblInputRelationOutputGroupName.Control = Me.txtInputRelationOutputGroupName
        Me.lblInputRelationOutputGroupName.CustomizationFormText = "Group Name"
        Me.lblInputRelationOutputGroupName.Location = New System.Drawing.Point(0, 0)
        Me.lblInputRelationOutputGroupName.Name = "lblInputRelationOutputGroupName"
        Me.lblInputRelationOutputGroupName.Size = New System.Drawing.Size(809, 24)
        Me.lblInputRelationOutputGroupName.Text = "Group Name"
        Me.lblInputRelationOutputGroupName.TextSize = New System.Drawing.Size(156, 13)
        '
        'lblInputRelationInputDevice
        '
        Me.lblInputRelationInputDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputRelationInputDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lblInputRelationInputDevice.Control = Me.cmbInputRelationOutputGroupInputDevice
        Me.lblInputRelationInputDevice.CustomizationFormText = "Input Device"
        Me.lblInputRelationInputDevice.Location = New System.Drawing.Point(0, 24)
        Me.lblInputRelationInputDevice.Name = "lblInputRelationInputDevice"
        Me.lblInputRelationInputDevice.Size = New System.Drawing.Size(809, 24)
        Me.lblInputRelationInputDevice.Text = "Input Device"
        Me.lblInputRelationInputDevice.TextSize = New System.Drawing.Size(156, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(307, 130)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(833, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpInputRelationOutputGroupList
        '
        Me.grpInputRelationOutputGroupList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInputRelationOutputGroupList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpInputRelationOutputGroupList.AppearanceGroup.Options.UseFont = True
        Me.grpInputRelationOutputGroupList.AppearanceGroup.Options.UseForeColor = True
        Me.grpInputRelationOutputGroupList.CustomizationFormText = "Output List to Operate on Input Signal"
        Me.grpInputRelationOutputGroupList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40})
        Me.grpInputRelationOutputGroupList.Location = New System.Drawing.Point(740, 140)
        Me.grpInputRelationOutputGroupList.Name = "grpInputRelationOutputGroupList"
        Me.grpInputRelationOutputGroupList.Size = New System.Drawing.Size(400, 506)
        Me.grpInputRelationOutputGroupList.Text = "Output List to Operate on Input Signal"
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.grdFuInputRelationOutputListOfOutputGroup
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(376, 463)
        Me.LayoutControlItem40.Text = "LayoutControlItem40"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextToControlDistance = 0
        Me.LayoutControlItem40.TextVisible = False
        '
        'grpInputRelationOutputList
        '
        Me.grpInputRelationOutputList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInputRelationOutputList.AppearanceGroup.Options.UseFont = True
        Me.grpInputRelationOutputList.CustomizationFormText = "Output Device List"
        Me.grpInputRelationOutputList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36})
        Me.grpInputRelationOutputList.Location = New System.Drawing.Point(307, 140)
        Me.grpInputRelationOutputList.Name = "grpInputRelationOutputList"
        Me.grpInputRelationOutputList.Size = New System.Drawing.Size(399, 506)
        Me.grpInputRelationOutputList.Text = "Output Device List"
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.grdFuInputRelationOutputList
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(375, 463)
        Me.LayoutControlItem36.Text = "LayoutControlItem36"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextToControlDistance = 0
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.btInputRelationOutputAdd
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(706, 273)
        Me.LayoutControlItem47.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(706, 303)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(706, 357)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(34, 289)
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.btInputRelationOutputRemove
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(706, 327)
        Me.LayoutControlItem48.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem48.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem48.Text = "LayoutControlItem48"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextToControlDistance = 0
        Me.LayoutControlItem48.TextVisible = False
        '
        'tabGlobalAntipassback
        '
        Me.tabGlobalAntipassback.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGlobalAntipassback.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DarkOrange
        Me.tabGlobalAntipassback.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabGlobalAntipassback.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tabGlobalAntipassback.CustomizationFormText = "Global Anti-passback"
        Me.tabGlobalAntipassback.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpGlobalAPBReaders, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.EmptySpaceItem22, Me.SplitterItem3, Me.grpGlobalAPBDenyReaders, Me.EmptySpaceItem10, Me.LayoutControlItem29, Me.LayoutControlItem31, Me.EmptySpaceItem44, Me.EmptySpaceItem17, Me.LayoutControlGroup15, Me.LayoutControlGroup7, Me.EmptySpaceItem23, Me.grpGlobalAPBPermitReaders, Me.LayoutControlItem32, Me.EmptySpaceItem24, Me.LayoutControlItem34, Me.EmptySpaceItem25})
        Me.tabGlobalAntipassback.Location = New System.Drawing.Point(0, 0)
        Me.tabGlobalAntipassback.Name = "tabGlobalAntipassback"
        Me.tabGlobalAntipassback.Size = New System.Drawing.Size(1140, 646)
        Me.tabGlobalAntipassback.Text = "Global Anti-passback"
        '
        'grpGlobalAPBReaders
        '
        Me.grpGlobalAPBReaders.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGlobalAPBReaders.AppearanceGroup.Options.UseFont = True
        Me.grpGlobalAPBReaders.CustomizationFormText = "LayoutControlGroup16"
        Me.grpGlobalAPBReaders.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26})
        Me.grpGlobalAPBReaders.Location = New System.Drawing.Point(307, 58)
        Me.grpGlobalAPBReaders.Name = "grpGlobalAPBReaders"
        Me.grpGlobalAPBReaders.Size = New System.Drawing.Size(399, 588)
        Me.grpGlobalAPBReaders.Text = "Readers"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.grdFuGAPBReaders
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(375, 545)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btGlobalAPBSave
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(740, 0)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.btGlobalAPBDelete
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(940, 0)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(307, 48)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(833, 10)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Text = "EmptySpaceItem22"
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.CustomizationFormText = "SplitterItem3"
        Me.SplitterItem3.Location = New System.Drawing.Point(300, 0)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(7, 646)
        '
        'grpGlobalAPBDenyReaders
        '
        Me.grpGlobalAPBDenyReaders.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGlobalAPBDenyReaders.AppearanceGroup.ForeColor = System.Drawing.Color.OrangeRed
        Me.grpGlobalAPBDenyReaders.AppearanceGroup.Options.UseFont = True
        Me.grpGlobalAPBDenyReaders.AppearanceGroup.Options.UseForeColor = True
        Me.grpGlobalAPBDenyReaders.CustomizationFormText = "LayoutControlGroup17"
        Me.grpGlobalAPBDenyReaders.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem39})
        Me.grpGlobalAPBDenyReaders.Location = New System.Drawing.Point(740, 340)
        Me.grpGlobalAPBDenyReaders.Name = "grpGlobalAPBDenyReaders"
        Me.grpGlobalAPBDenyReaders.Size = New System.Drawing.Size(400, 306)
        Me.grpGlobalAPBDenyReaders.Text = "Deny Readers"
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.grdFuGAPBDenyReaders
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(376, 263)
        Me.LayoutControlItem39.Text = "LayoutControlItem39"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextToControlDistance = 0
        Me.LayoutControlItem39.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(706, 58)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(34, 101)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.btFuGAPBPermitReaderAdd
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(706, 159)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btFuGAPBPermitReaderRemove
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(706, 213)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem31"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'EmptySpaceItem44
        '
        Me.EmptySpaceItem44.AllowHotTrack = False
        Me.EmptySpaceItem44.CustomizationFormText = "EmptySpaceItem44"
    End Sub

End Class
