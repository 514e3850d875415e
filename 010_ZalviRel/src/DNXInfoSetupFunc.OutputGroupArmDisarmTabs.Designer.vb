Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentOutputGroupArmDisarmTabs()
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(277, 600)
        Me.LayoutControlGroup23.Text = "LayoutControlGroup23"
        Me.LayoutControlGroup23.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.tvwFuOutputGroupList
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem51.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(253, 559)
        Me.LayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem51.Text = "LayoutControlItem51"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextToControlDistance = 0
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.lblFuOutputGroupList
        Me.LayoutControlItem52.CustomizationFormText = "LayoutControlItem52"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(89, 17)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(253, 17)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.Text = "LayoutControlItem52"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextToControlDistance = 0
        Me.LayoutControlItem52.TextVisible = False
        '
        'grpFuOutputSetUpList
        '
        Me.grpFuOutputSetUpList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuOutputSetUpList.AppearanceGroup.Options.UseFont = True
        Me.grpFuOutputSetUpList.CustomizationFormText = "Output Set Up List"
        Me.grpFuOutputSetUpList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem54, Me.LayoutControlItem61, Me.SplitterItem11})
        Me.grpFuOutputSetUpList.Location = New System.Drawing.Point(284, 116)
        Me.grpFuOutputSetUpList.Name = "grpFuOutputSetUpList"
        Me.grpFuOutputSetUpList.Size = New System.Drawing.Size(399, 484)
        Me.grpFuOutputSetUpList.Text = "Output Set Up List"
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.grdFuOutputGroupReaderList
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(187, 441)
        Me.LayoutControlItem54.Text = "LayoutControlItem54"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextToControlDistance = 0
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.grdFuOutputGroupOutputSetUpList
        Me.LayoutControlItem61.CustomizationFormText = "LayoutControlItem61"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(194, 0)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(181, 441)
        Me.LayoutControlItem61.Text = "LayoutControlItem61"
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextToControlDistance = 0
        Me.LayoutControlItem61.TextVisible = False
        '
        'SplitterItem11
        '
        Me.SplitterItem11.AllowHotTrack = True
        Me.SplitterItem11.CustomizationFormText = "SplitterItem11"
        Me.SplitterItem11.Location = New System.Drawing.Point(187, 0)
        Me.SplitterItem11.Name = "SplitterItem11"
        Me.SplitterItem11.Size = New System.Drawing.Size(7, 441)
        '
        'LayoutControlGroup25
        '
        Me.LayoutControlGroup25.CustomizationFormText = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuOutputGroupCode})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Size = New System.Drawing.Size(433, 48)
        Me.LayoutControlGroup25.Text = "LayoutControlGroup25"
        Me.LayoutControlGroup25.TextVisible = False
        '
        'lblFuOutputGroupCode
        '
        Me.lblFuOutputGroupCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuOutputGroupCode.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuOutputGroupCode.Control = Me.cmbFuOutputGroupCode
        Me.lblFuOutputGroupCode.CustomizationFormText = "Output Group Code"
        Me.lblFuOutputGroupCode.Location = New System.Drawing.Point(0, 0)
        Me.lblFuOutputGroupCode.Name = "lblFuOutputGroupCode"
        Me.lblFuOutputGroupCode.Size = New System.Drawing.Size(409, 24)
        Me.lblFuOutputGroupCode.Text = "Output Group Code"
        Me.lblFuOutputGroupCode.TextSize = New System.Drawing.Size(156, 13)
        '
        'SplitterItem10
        '
        Me.SplitterItem10.AllowHotTrack = True
        Me.SplitterItem10.CustomizationFormText = "SplitterItem10"
        Me.SplitterItem10.Location = New System.Drawing.Point(277, 0)
        Me.SplitterItem10.Name = "SplitterItem10"
        Me.SplitterItem10.Size = New System.Drawing.Size(7, 600)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.btnFuOutputGroupSave
        Me.LayoutControlItem59.CustomizationFormText = "LayoutControlItem59"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(717, 0)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.Text = "LayoutControlItem59"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextToControlDistance = 0
        Me.LayoutControlItem59.TextVisible = False
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.btnFuOutputGroupDelete
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(917, 0)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(52, 26)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(199, 48)
        Me.LayoutControlItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem60.Text = "LayoutControlItem60"
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextToControlDistance = 0
        Me.LayoutControlItem60.TextVisible = False
        '
        'LayoutControlGroup26
        '
        Me.LayoutControlGroup26.CustomizationFormText = "LayoutControlGroup26"
        Me.LayoutControlGroup26.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuOutputGroupName})
        Me.LayoutControlGroup26.Location = New System.Drawing.Point(284, 58)
        Me.LayoutControlGroup26.Name = "LayoutControlGroup26"
        Me.LayoutControlGroup26.Size = New System.Drawing.Size(832, 48)
        Me.LayoutControlGroup26.Text = "LayoutControlGroup26"
        Me.LayoutControlGroup26.TextVisible = False
        '
        'lblFuOutputGroupName
        '
        Me.lblFuOutputGroupName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuOutputGroupName.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuOutputGroupName.Control = Me.txtFuOutputGroupName
        Me.lblFuOutputGroupName.CustomizationFormText = "Output Group Name"
        Me.lblFuOutputGroupName.Location = New System.Drawing.Point(0, 0)
        Me.lblFuOutputGroupName.Name = "lblFuOutputGroupName"
        Me.lblFuOutputGroupName.Size = New System.Drawing.Size(808, 24)
        Me.lblFuOutputGroupName.Text = "Output Group Name"
        Me.lblFuOutputGroupName.TextSize = New System.Drawing.Size(156, 13)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(284, 48)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(832, 10)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem34.Text = "EmptySpaceItem34"
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.AllowHotTrack = False
        Me.EmptySpaceItem35.CustomizationFormText = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(284, 106)
        Me.EmptySpaceItem35.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem35.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(832, 10)
        Me.EmptySpaceItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem35.Text = "EmptySpaceItem35"
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem36
        '
        Me.EmptySpaceItem36.AllowHotTrack = False
        Me.EmptySpaceItem36.CustomizationFormText = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(683, 116)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(34, 134)
        Me.EmptySpaceItem36.Text = "EmptySpaceItem36"
        Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpFuOutputGroupList
        '
        Me.grpFuOutputGroupList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuOutputGroupList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpFuOutputGroupList.AppearanceGroup.Options.UseFont = True
        Me.grpFuOutputGroupList.AppearanceGroup.Options.UseForeColor = True
        Me.grpFuOutputGroupList.CustomizationFormText = "Output Group List"
        Me.grpFuOutputGroupList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem62})
        Me.grpFuOutputGroupList.Location = New System.Drawing.Point(717, 116)
        Me.grpFuOutputGroupList.Name = "grpFuOutputGroupList"
        Me.grpFuOutputGroupList.Size = New System.Drawing.Size(399, 484)
        Me.grpFuOutputGroupList.Text = "Output Group List"
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.grdFuOutputGroupList
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(375, 441)
        Me.LayoutControlItem62.Text = "LayoutControlItem62"
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextToControlDistance = 0
        Me.LayoutControlItem62.TextVisible = False
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.btFuOutputGroupOutputSetUpAdd
        Me.LayoutControlItem63.CustomizationFormText = "LayoutControlItem63"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(683, 250)
        Me.LayoutControlItem63.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(27, 30)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem63.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem63.Text = "LayoutControlItem63"
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextToControlDistance = 0
        Me.LayoutControlItem63.TextVisible = False
        '
        'EmptySpaceItem37
        '
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(683, 280)
        Me.EmptySpaceItem37.MaxSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem37.MinSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem37.Text = "EmptySpaceItem37"
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.btFuOutputGroupOutputSetUpRemove
        Me.LayoutControlItem64.CustomizationFormText = "LayoutControlItem64"
        Me.LayoutControlItem64.Location = New System.Drawing.Point(683, 304)
        Me.LayoutControlItem64.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem64.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem64.Text = "LayoutControlItem64"
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextToControlDistance = 0
        Me.LayoutControlItem64.TextVisible = False
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.CustomizationFormText = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(683, 334)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(34, 266)
        Me.EmptySpaceItem38.Text = "EmptySpaceItem38"
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabFuGlobalArmDisarm
        '
        Me.tabFuGlobalArmDisarm.CustomizationFormText = "Global Arm/Disarm"
        Me.tabFuGlobalArmDisarm.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem37, Me.LayoutControlItem38, Me.EmptySpaceItem27, Me.SplitterItem4, Me.LayoutControlGroup21, Me.LayoutControlItem4, Me.TabbedControlGroup1, Me.LayoutControlGroup9})
        Me.tabFuGlobalArmDisarm.Location = New System.Drawing.Point(0, 0)
        Me.tabFuGlobalArmDisarm.Name = "tabFuGlobalArmDisarm"
        Me.tabFuGlobalArmDisarm.Size = New System.Drawing.Size(1140, 646)
        Me.tabFuGlobalArmDisarm.Text = "Global Arm/Disarm"
        Me.tabFuGlobalArmDisarm.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.btFuGADANew
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(748, 0)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(79, 48)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.Text = "LayoutControlItem37"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextToControlDistance = 0
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.btFuGADAUnregister
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(906, 0)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(234, 48)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextToControlDistance = 0
        Me.LayoutControlItem38.TextVisible = False
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(313, 48)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(827, 10)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem4
        '
        Me.SplitterItem4.AllowHotTrack = True
        Me.SplitterItem4.CustomizationFormText = "SplitterItem4"
        Me.SplitterItem4.Location = New System.Drawing.Point(306, 0)
        Me.SplitterItem4.Name = "SplitterItem4"
        Me.SplitterItem4.Size = New System.Drawing.Size(7, 646)
        '
        'LayoutControlGroup21
        '
        Me.LayoutControlGroup21.CustomizationFormText = "LayoutControlGroup21"
        Me.LayoutControlGroup21.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuGADAGroup})
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(313, 0)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        Me.LayoutControlGroup21.Size = New System.Drawing.Size(435, 48)
        Me.LayoutControlGroup21.Text = "LayoutControlGroup21"
        Me.LayoutControlGroup21.TextVisible = False
        '
        'lblFuGADAGroup
        '
        Me.lblFuGADAGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuGADAGroup.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuGADAGroup.Control = Me.cbeFuGADAGroup
        Me.lblFuGADAGroup.CustomizationFormText = "Group"
        Me.lblFuGADAGroup.Location = New System.Drawing.Point(0, 0)
        Me.lblFuGADAGroup.Name = "lblFuGADAGroup"
        Me.lblFuGADAGroup.Size = New System.Drawing.Size(411, 24)
        Me.lblFuGADAGroup.Text = "Group"
        Me.lblFuGADAGroup.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btFuGADARegister
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(827, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(79, 48)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(313, 58)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabFuGADAReader
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(827, 588)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabFuGADAReader, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabFuGADAReader
        '
        Me.tabFuGADAReader.CustomizationFormText = "LayoutControlGroup23"
        Me.tabFuGADAReader.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpFuGADAReaders, Me.LayoutControlItem45, Me.grpFuGADARelatedReaders, Me.EmptySpaceItem26, Me.LayoutControlItem41, Me.EmptySpaceItem58, Me.LayoutControlItem42, Me.EmptySpaceItem59})
        Me.tabFuGADAReader.Location = New System.Drawing.Point(0, 0)
        Me.tabFuGADAReader.Name = "tabFuGADAReader"
        Me.tabFuGADAReader.Size = New System.Drawing.Size(803, 542)
        Me.tabFuGADAReader.Text = "Reader"
        '
        'grpFuGADAReaders
        '
        Me.grpFuGADAReaders.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpFuGADAReaders.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpFuGADAReaders.AppearanceGroup.Options.UseFont = True
        Me.grpFuGADAReaders.AppearanceGroup.Options.UseForeColor = True
        Me.grpFuGADAReaders.CustomizationFormText = "LayoutControlGroup1"
        Me.grpFuGADAReaders.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem43})
        Me.grpFuGADAReaders.Location = New System.Drawing.Point(0, 0)
        Me.grpFuGADAReaders.Name = "grpFuGADAReaders"
        Me.grpFuGADAReaders.Size = New System.Drawing.Size(803, 185)
        Me.grpFuGADAReaders.Text = "Readers"
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.grdFuGADAReaders
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(779, 142)
        Me.LayoutControlItem43.Text = "LayoutControlItem43"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextToControlDistance = 0
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.lblFuGADAReaderDesc
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 523)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(0, 19)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(70, 19)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(803, 19)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.Text = "LayoutControlItem45"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextToControlDistance = 0
        Me.LayoutControlItem45.TextVisible = False
        '
        'grpFuGADARelatedReaders
        '
        Me.grpFuGADARelatedReaders.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpFuGADARelatedReaders.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpFuGADARelatedReaders.AppearanceGroup.Options.UseFont = True
        Me.grpFuGADARelatedReaders.AppearanceGroup.Options.UseForeColor = True
        Me.grpFuGADARelatedReaders.CustomizationFormText = "LayoutControlGroup22"
        Me.grpFuGADARelatedReaders.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem44})
        Me.grpFuGADARelatedReaders.Location = New System.Drawing.Point(0, 211)
        Me.grpFuGADARelatedReaders.Name = "grpFuGADARelatedReaders"
        Me.grpFuGADARelatedReaders.Size = New System.Drawing.Size(803, 312)
        Me.grpFuGADARelatedReaders.Text = "Related Readers"
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.grdFuGADARelatedReaders
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(779, 269)
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextToControlDistance = 0
        Me.LayoutControlItem44.TextVisible = False
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(0, 185)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(245, 26)
        Me.EmptySpaceItem26.Text = "EmptySpaceItem26"
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.btFuGADAReaderAdd
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(245, 185)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem41.Text = "LayoutControlItem41"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'EmptySpaceItem58
        '
        Me.EmptySpaceItem58.AllowHotTrack = False
        Me.EmptySpaceItem58.CustomizationFormText = "EmptySpaceItem58"
        Me.EmptySpaceItem58.Location = New System.Drawing.Point(293, 185)
        Me.EmptySpaceItem58.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem58.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem58.Name = "EmptySpaceItem58"
        Me.EmptySpaceItem58.Size = New System.Drawing.Size(20, 26)
        Me.EmptySpaceItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem58.Text = "EmptySpaceItem58"
        Me.EmptySpaceItem58.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.btFuGADAReaderRemove
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(313, 185)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(50, 26)
        Me.LayoutControlItem42.Text = "LayoutControlItem42"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextToControlDistance = 0
        Me.LayoutControlItem42.TextVisible = False
        '
        'EmptySpaceItem59
        '
        Me.EmptySpaceItem59.AllowHotTrack = False
        Me.EmptySpaceItem59.CustomizationFormText = "EmptySpaceItem59"
        Me.EmptySpaceItem59.Location = New System.Drawing.Point(363, 185)
        Me.EmptySpaceItem59.Name = "EmptySpaceItem59"
        Me.EmptySpaceItem59.Size = New System.Drawing.Size(440, 26)
        Me.EmptySpaceItem59.Text = "EmptySpaceItem59"
        Me.EmptySpaceItem59.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Input"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.grpFuGADAInputs, Me.grpFuGADARelatedInputs, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(803, 542)
        Me.LayoutControlGroup4.Text = "Input"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 177)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(245, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpFuGADAInputs
        '
        Me.grpFuGADAInputs.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuGADAInputs.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpFuGADAInputs.AppearanceGroup.Options.UseFont = True
        Me.grpFuGADAInputs.AppearanceGroup.Options.UseForeColor = True
        Me.grpFuGADAInputs.CustomizationFormText = "Inputs"
        Me.grpFuGADAInputs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.grpFuGADAInputs.Location = New System.Drawing.Point(0, 0)
        Me.grpFuGADAInputs.Name = "grpFuGADAInputs"
        Me.grpFuGADAInputs.Size = New System.Drawing.Size(803, 177)
        Me.grpFuGADAInputs.Text = "Inputs"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdFuGADAInputs
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(779, 134)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
    End Sub

End Class
