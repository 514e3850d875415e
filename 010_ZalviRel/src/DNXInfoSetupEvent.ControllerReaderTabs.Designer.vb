Partial Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentControllerReaderTabs()
        Me.tabGrpDevices.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGrpDevices.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.tabGrpDevices.CustomizationFormText = "TabbedControlGroup1"
        Me.tabGrpDevices.Location = New System.Drawing.Point(327, 0)
        Me.tabGrpDevices.Name = "tabGrpDevices"
        Me.tabGrpDevices.SelectedTabPage = Me.tabController
        Me.tabGrpDevices.SelectedTabPageIndex = 0
        Me.tabGrpDevices.Size = New System.Drawing.Size(837, 692)
        Me.tabGrpDevices.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabController, Me.tabReader, Me.tabInput})
        Me.tabGrpDevices.Text = "tabGrpDevices"
        '
        'tabController
        '
        Me.tabController.CustomizationFormText = "Controller Event Operating Setup"
        Me.tabController.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbCoBoardType, Me.tabCoEvent, Me.lbCoEventType, Me.lbCoBoardName, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.tabController.Location = New System.Drawing.Point(0, 0)
        Me.tabController.Name = "tabController"
        Me.tabController.Size = New System.Drawing.Size(813, 646)
        Me.tabController.Text = "Controller Event Operating"
        '
        'lbCoBoardType
        '
        Me.lbCoBoardType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoBoardType.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoBoardType.Control = Me.cbeCoBoardType
        Me.lbCoBoardType.CustomizationFormText = "LayoutControlItem3"
        Me.lbCoBoardType.Location = New System.Drawing.Point(391, 10)
        Me.lbCoBoardType.Name = "lbCoBoardType"
        Me.lbCoBoardType.Size = New System.Drawing.Size(422, 24)
        Me.lbCoBoardType.Text = "Controller Type"
        Me.lbCoBoardType.TextSize = New System.Drawing.Size(120, 13)
        Me.lbCoBoardType.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'tabCoEvent
        '
        Me.tabCoEvent.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCoEvent.AppearanceGroup.Options.UseFont = True
        Me.tabCoEvent.CustomizationFormText = "Operation Setup"
        Me.tabCoEvent.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup9})
        Me.tabCoEvent.Location = New System.Drawing.Point(0, 187)
        Me.tabCoEvent.Name = "tabCoEvent"
        Me.tabCoEvent.Size = New System.Drawing.Size(813, 459)
        Me.tabCoEvent.Text = "Event Operating Management"
        '
        'TabbedControlGroup9
        '
        Me.TabbedControlGroup9.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup9.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup9.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup9.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup9.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup9.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup9.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup9.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup9.CustomizationFormText = "TabbedControlGroup9"
        Me.TabbedControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup9.Name = "TabbedControlGroup9"
        Me.TabbedControlGroup9.SelectedTabPage = Me.tabCoLocalOP
        Me.TabbedControlGroup9.SelectedTabPageIndex = 0
        Me.TabbedControlGroup9.Size = New System.Drawing.Size(789, 416)
        Me.TabbedControlGroup9.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabCoLocalOP, Me.tabCoGlobalOP})
        Me.TabbedControlGroup9.Text = "TabbedControlGroup9"
        '
        'tabCoLocalOP
        '
        Me.tabCoLocalOP.CustomizationFormText = "Local Operating Setup"
        Me.tabCoLocalOP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbCoLocalOutputName, Me.lbCoLocalOPMode, Me.lbCoLocalOPTimeON, Me.lbCoLocalOPCount, Me.LayoutControlItem49, Me.EmptySpaceItem8, Me.lbCoLocalOPList, Me.lbCoLocalOPTimeOFF, Me.LayoutControlItem110})
        Me.tabCoLocalOP.Location = New System.Drawing.Point(0, 0)
        Me.tabCoLocalOP.Name = "tabCoLocalOP"
        Me.tabCoLocalOP.Size = New System.Drawing.Size(765, 370)
        Me.tabCoLocalOP.Text = "Local Operating Setup"
        '
        'lbCoLocalOutputName
        '
        Me.lbCoLocalOutputName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoLocalOutputName.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoLocalOutputName.Control = Me.teCoLocalOutputName
        Me.lbCoLocalOutputName.CustomizationFormText = "LayoutControlItem43"
        Me.lbCoLocalOutputName.Location = New System.Drawing.Point(0, 218)
        Me.lbCoLocalOutputName.Name = "lbCoLocalOutputName"
        Me.lbCoLocalOutputName.Size = New System.Drawing.Size(765, 24)
        Me.lbCoLocalOutputName.Text = "Output"
        Me.lbCoLocalOutputName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoLocalOPMode
        '
        Me.lbCoLocalOPMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoLocalOPMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoLocalOPMode.Control = Me.cbeCoLocalOPMode
        Me.lbCoLocalOPMode.CustomizationFormText = "LayoutControlItem44"
        Me.lbCoLocalOPMode.Location = New System.Drawing.Point(0, 242)
        Me.lbCoLocalOPMode.Name = "lbCoLocalOPMode"
        Me.lbCoLocalOPMode.Size = New System.Drawing.Size(765, 24)
        Me.lbCoLocalOPMode.Text = "Operating Mode"
        Me.lbCoLocalOPMode.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoLocalOPTimeON
        '
        Me.lbCoLocalOPTimeON.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoLocalOPTimeON.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoLocalOPTimeON.Control = Me.cbeCoLocalOPTimeON
        Me.lbCoLocalOPTimeON.CustomizationFormText = "LayoutControlItem45"
        Me.lbCoLocalOPTimeON.Location = New System.Drawing.Point(0, 266)
        Me.lbCoLocalOPTimeON.Name = "lbCoLocalOPTimeON"
        Me.lbCoLocalOPTimeON.Size = New System.Drawing.Size(765, 24)
        Me.lbCoLocalOPTimeON.Text = "Operating Time-ON"
        Me.lbCoLocalOPTimeON.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoLocalOPCount
        '
        Me.lbCoLocalOPCount.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoLocalOPCount.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoLocalOPCount.Control = Me.cbeCoLocalOPCount
        Me.lbCoLocalOPCount.CustomizationFormText = "LayoutControlItem47"
        Me.lbCoLocalOPCount.Location = New System.Drawing.Point(0, 314)
        Me.lbCoLocalOPCount.Name = "lbCoLocalOPCount"
        Me.lbCoLocalOPCount.Size = New System.Drawing.Size(765, 24)
        Me.lbCoLocalOPCount.Text = "Operating Count"
        Me.lbCoLocalOPCount.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.btCoLocalOpApply
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 338)
        Me.LayoutControlItem49.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(47, 32)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(362, 32)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(765, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbCoLocalOPList
        '
        Me.lbCoLocalOPList.Control = Me.grdCoLocalOP
        Me.lbCoLocalOPList.CustomizationFormText = "LayoutControlItem51"
        Me.lbCoLocalOPList.Location = New System.Drawing.Point(0, 0)
        Me.lbCoLocalOPList.Name = "lbCoLocalOPList"
        Me.lbCoLocalOPList.Size = New System.Drawing.Size(765, 208)
        Me.lbCoLocalOPList.Text = "Local Operating List"
        Me.lbCoLocalOPList.TextLocation = DevExpress.Utils.Locations.Top
        Me.lbCoLocalOPList.TextSize = New System.Drawing.Size(0, 0)
        Me.lbCoLocalOPList.TextToControlDistance = 0
        Me.lbCoLocalOPList.TextVisible = False
        '
        'lbCoLocalOPTimeOFF
        '
        Me.lbCoLocalOPTimeOFF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoLocalOPTimeOFF.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoLocalOPTimeOFF.Control = Me.cbeCoLocalOPTimeOFF
        Me.lbCoLocalOPTimeOFF.CustomizationFormText = "LayoutControlItem46"
        Me.lbCoLocalOPTimeOFF.Location = New System.Drawing.Point(0, 290)
        Me.lbCoLocalOPTimeOFF.Name = "lbCoLocalOPTimeOFF"
        Me.lbCoLocalOPTimeOFF.Size = New System.Drawing.Size(765, 24)
        Me.lbCoLocalOPTimeOFF.Text = "Operating Time-OFF"
        Me.lbCoLocalOPTimeOFF.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem110
        '
        Me.LayoutControlItem110.Control = Me.btCoUpload
        Me.LayoutControlItem110.CustomizationFormText = "btUpload"
        Me.LayoutControlItem110.Location = New System.Drawing.Point(362, 338)
        Me.LayoutControlItem110.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem110.Name = "LayoutControlItem110"
        Me.LayoutControlItem110.Size = New System.Drawing.Size(403, 32)
        Me.LayoutControlItem110.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem110.Text = "LayoutControlItem110"
        Me.LayoutControlItem110.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem110.TextToControlDistance = 0
        Me.LayoutControlItem110.TextVisible = False
        Me.LayoutControlItem110.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'tabCoGlobalOP
        '
        Me.tabCoGlobalOP.CustomizationFormText = "Global Operating Setup"
        Me.tabCoGlobalOP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbCoGlobalOutputName, Me.lbCoGlobalOPMode, Me.lbCoGlobalOPTimeON, Me.lbCoGlobalOPTimeOFF, Me.lbCoGlobalOPCount, Me.LayoutControlItem58, Me.LayoutControlItem6, Me.EmptySpaceItem6, Me.lbCoGlobalOPList})
        Me.tabCoGlobalOP.Location = New System.Drawing.Point(0, 0)
        Me.tabCoGlobalOP.Name = "tabCoGlobalOP"
        Me.tabCoGlobalOP.Size = New System.Drawing.Size(765, 370)
        Me.tabCoGlobalOP.Text = "Global Operating Setup"
        '
        'lbCoGlobalOutputName
        '
        Me.lbCoGlobalOutputName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoGlobalOutputName.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoGlobalOutputName.Control = Me.cbeCoGlobalOutput
        Me.lbCoGlobalOutputName.CustomizationFormText = "LayoutControlItem53"
        Me.lbCoGlobalOutputName.Location = New System.Drawing.Point(0, 218)
        Me.lbCoGlobalOutputName.Name = "lbCoGlobalOutputName"
        Me.lbCoGlobalOutputName.Size = New System.Drawing.Size(765, 24)
        Me.lbCoGlobalOutputName.Text = "Global Output"
        Me.lbCoGlobalOutputName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoGlobalOPMode
        '
        Me.lbCoGlobalOPMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoGlobalOPMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoGlobalOPMode.Control = Me.cbeCoGlobalOPMode
        Me.lbCoGlobalOPMode.CustomizationFormText = "LayoutControlItem54"
        Me.lbCoGlobalOPMode.Location = New System.Drawing.Point(0, 242)
        Me.lbCoGlobalOPMode.Name = "lbCoGlobalOPMode"
        Me.lbCoGlobalOPMode.Size = New System.Drawing.Size(765, 24)
        Me.lbCoGlobalOPMode.Text = "Operating Mode"
        Me.lbCoGlobalOPMode.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoGlobalOPTimeON
        '
        Me.lbCoGlobalOPTimeON.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoGlobalOPTimeON.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoGlobalOPTimeON.Control = Me.cbeCoGlobalOPTimeON
        Me.lbCoGlobalOPTimeON.CustomizationFormText = "LayoutControlItem55"
        Me.lbCoGlobalOPTimeON.Location = New System.Drawing.Point(0, 266)
        Me.lbCoGlobalOPTimeON.Name = "lbCoGlobalOPTimeON"
        Me.lbCoGlobalOPTimeON.Size = New System.Drawing.Size(765, 24)
        Me.lbCoGlobalOPTimeON.Text = "Operating Time-ON"
        Me.lbCoGlobalOPTimeON.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoGlobalOPTimeOFF
        '
        Me.lbCoGlobalOPTimeOFF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoGlobalOPTimeOFF.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoGlobalOPTimeOFF.Control = Me.cbeCoGlobalOPTimeOFF
        Me.lbCoGlobalOPTimeOFF.CustomizationFormText = "LayoutControlItem56"
        Me.lbCoGlobalOPTimeOFF.Location = New System.Drawing.Point(0, 290)
        Me.lbCoGlobalOPTimeOFF.Name = "lbCoGlobalOPTimeOFF"
        Me.lbCoGlobalOPTimeOFF.Size = New System.Drawing.Size(765, 24)
        Me.lbCoGlobalOPTimeOFF.Text = "Operating Time-OFF"
        Me.lbCoGlobalOPTimeOFF.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoGlobalOPCount
        '
        Me.lbCoGlobalOPCount.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoGlobalOPCount.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoGlobalOPCount.Control = Me.cbeCoGlobalOPCount
        Me.lbCoGlobalOPCount.CustomizationFormText = "LayoutControlItem57"
        Me.lbCoGlobalOPCount.Location = New System.Drawing.Point(0, 314)
        Me.lbCoGlobalOPCount.Name = "lbCoGlobalOPCount"
        Me.lbCoGlobalOPCount.Size = New System.Drawing.Size(765, 24)
        Me.lbCoGlobalOPCount.Text = "Operating Count"
        Me.lbCoGlobalOPCount.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.btCoGlobalOpApply
        Me.LayoutControlItem58.CustomizationFormText = "LayoutControlItem58"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 338)
        Me.LayoutControlItem58.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem58.MinSize = New System.Drawing.Size(47, 32)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(376, 32)
        Me.LayoutControlItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem58.Text = "LayoutControlItem58"
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextToControlDistance = 0
        Me.LayoutControlItem58.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btCoGlobalOpRemove
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(376, 338)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(62, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(389, 32)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(765, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbCoGlobalOPList
        '
        Me.lbCoGlobalOPList.Control = Me.grdCoGlobalOP
        Me.lbCoGlobalOPList.CustomizationFormText = "LayoutControlItem60"
        Me.lbCoGlobalOPList.Location = New System.Drawing.Point(0, 0)
        Me.lbCoGlobalOPList.Name = "lbCoGlobalOPList"
        Me.lbCoGlobalOPList.Size = New System.Drawing.Size(765, 208)
        Me.lbCoGlobalOPList.Text = "Global Operating List(MAX 10 Points)"
        Me.lbCoGlobalOPList.TextLocation = DevExpress.Utils.Locations.Top
        Me.lbCoGlobalOPList.TextSize = New System.Drawing.Size(0, 0)
        Me.lbCoGlobalOPList.TextToControlDistance = 0
        Me.lbCoGlobalOPList.TextVisible = False
        '
        'lbCoEventType
        '
        Me.lbCoEventType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoEventType.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoEventType.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lbCoEventType.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbCoEventType.Control = Me.grdSystemEventType
        Me.lbCoEventType.CustomizationFormText = "LayoutControlItem9"
        Me.lbCoEventType.Location = New System.Drawing.Point(0, 44)
        Me.lbCoEventType.Name = "lbCoEventType"
        Me.lbCoEventType.Size = New System.Drawing.Size(813, 143)
        Me.lbCoEventType.Text = "System Event Type"
        Me.lbCoEventType.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbCoBoardName
        '
        Me.lbCoBoardName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoBoardName.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoBoardName.Control = Me.teCoBoardName
        Me.lbCoBoardName.CustomizationFormText = "LayoutControlItem2"
        Me.lbCoBoardName.Location = New System.Drawing.Point(0, 10)
        Me.lbCoBoardName.Name = "lbCoBoardName"
        Me.lbCoBoardName.Size = New System.Drawing.Size(391, 24)
        Me.lbCoBoardName.Text = "Controller Name"
        Me.lbCoBoardName.TextSize = New System.Drawing.Size(120, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(813, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(813, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabReader
        '
        Me.tabReader.CustomizationFormText = "Reader Setup"
        Me.tabReader.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbReaderName, Me.tabRrEvent, Me.lbRdEventType, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.tabReader.Location = New System.Drawing.Point(0, 0)
        Me.tabReader.Name = "tabReader"
        Me.tabReader.Size = New System.Drawing.Size(813, 646)
        Me.tabReader.Text = "Reader Event Operating"
        '
        'lbReaderName
        '
        Me.lbReaderName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReaderName.AppearanceItemCaption.Options.UseFont = True
        Me.lbReaderName.Control = Me.teReaderName
        Me.lbReaderName.CustomizationFormText = "LayoutControlItem18"
        Me.lbReaderName.Location = New System.Drawing.Point(0, 10)
        Me.lbReaderName.Name = "lbReaderName"
        Me.lbReaderName.Size = New System.Drawing.Size(813, 24)
        Me.lbReaderName.Text = "Reader"
        Me.lbReaderName.TextSize = New System.Drawing.Size(120, 13)
        '
        'tabRrEvent
        '
        Me.tabRrEvent.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRrEvent.AppearanceGroup.Options.UseFont = True
        Me.tabRrEvent.CustomizationFormText = "Event Setup"
        Me.tabRrEvent.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.tabRrEvent.Location = New System.Drawing.Point(0, 195)
        Me.tabRrEvent.Name = "tabRrEvent"
        Me.tabRrEvent.Size = New System.Drawing.Size(813, 451)
        Me.tabRrEvent.Text = "Event Operating Management"
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabRdLocalOP
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(789, 408)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabRdLocalOP, Me.tabRdGlobalOP})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabRdLocalOP
        '
        Me.tabRdLocalOP.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tabRdLocalOP.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tabRdLocalOP.CustomizationFormText = "Local Operating Setup"
        Me.tabRdLocalOP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbRdLocalOutputName, Me.lbRdLocalOPMode, Me.lbRdLocalOPTimeON, Me.lbRdLocalOPTimeOFF, Me.lbRdLocalOPCount, Me.LayoutControlItem31, Me.EmptySpaceItem11, Me.lbRdLocalOPList, Me.LayoutControlItem9})
        Me.tabRdLocalOP.Location = New System.Drawing.Point(0, 0)
        Me.tabRdLocalOP.Name = "tabRdLocalOP"
        Me.tabRdLocalOP.Size = New System.Drawing.Size(765, 362)
        Me.tabRdLocalOP.Text = "Local Operating Setup"
        '
        'lbRdLocalOutputName
        '
        Me.lbRdLocalOutputName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdLocalOutputName.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdLocalOutputName.Control = Me.teRdLocalOutputName
        Me.lbRdLocalOutputName.CustomizationFormText = "Output"
        Me.lbRdLocalOutputName.Location = New System.Drawing.Point(0, 210)
        Me.lbRdLocalOutputName.Name = "lbRdLocalOutputName"
        Me.lbRdLocalOutputName.Size = New System.Drawing.Size(765, 24)
        Me.lbRdLocalOutputName.Text = "Output"
        Me.lbRdLocalOutputName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbRdLocalOPMode
        '
        Me.lbRdLocalOPMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdLocalOPMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdLocalOPMode.Control = Me.cbeRdLocalOPMode
        Me.lbRdLocalOPMode.CustomizationFormText = "Operating Mode"
        Me.lbRdLocalOPMode.Location = New System.Drawing.Point(0, 234)
        Me.lbRdLocalOPMode.Name = "lbRdLocalOPMode"
        Me.lbRdLocalOPMode.Size = New System.Drawing.Size(765, 24)
        Me.lbRdLocalOPMode.Text = "Operating Mode"
        Me.lbRdLocalOPMode.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbRdLocalOPTimeON
        '
        Me.lbRdLocalOPTimeON.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdLocalOPTimeON.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdLocalOPTimeON.Control = Me.cbeRdLocalOPTimeON
        Me.lbRdLocalOPTimeON.CustomizationFormText = "Operating Time(ON)"
        Me.lbRdLocalOPTimeON.Location = New System.Drawing.Point(0, 258)
        Me.lbRdLocalOPTimeON.Name = "lbRdLocalOPTimeON"
        Me.lbRdLocalOPTimeON.Size = New System.Drawing.Size(765, 24)
        Me.lbRdLocalOPTimeON.Text = "Operating Time-ON"
        Me.lbRdLocalOPTimeON.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbRdLocalOPTimeOFF
        '
        Me.lbRdLocalOPTimeOFF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdLocalOPTimeOFF.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdLocalOPTimeOFF.Control = Me.cbeRdLocalOPTimeOFF
        Me.lbRdLocalOPTimeOFF.CustomizationFormText = "Operating Time(OFF)"
        Me.lbRdLocalOPTimeOFF.Location = New System.Drawing.Point(0, 282)
        Me.lbRdLocalOPTimeOFF.Name = "lbRdLocalOPTimeOFF"
        Me.lbRdLocalOPTimeOFF.Size = New System.Drawing.Size(765, 24)
        Me.lbRdLocalOPTimeOFF.Text = "Operating Time-OFF"
        Me.lbRdLocalOPTimeOFF.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbRdLocalOPCount
        '
        Me.lbRdLocalOPCount.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRdLocalOPCount.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdLocalOPCount.Control = Me.cbeRdLocalOPCount
        Me.lbRdLocalOPCount.CustomizationFormText = "Operating Count"
        Me.lbRdLocalOPCount.Location = New System.Drawing.Point(0, 306)
        Me.lbRdLocalOPCount.Name = "lbRdLocalOPCount"
        Me.lbRdLocalOPCount.Size = New System.Drawing.Size(765, 24)
        Me.lbRdLocalOPCount.Text = "Operating Count"
        Me.lbRdLocalOPCount.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btRdLocalOPApply
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(47, 32)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(362, 32)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem31"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
    End Sub

End Class
