Partial Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentInputLinkTabsAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DNXInfoSetupEvent))
        Me.tabInLocalLinkOPSetup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbInLocalLinkOutputName, Me.lbInLocalLinkOPMode, Me.lbInLocalLinkOPTimeON, Me.lbInLocalLinkOPTimeOFF, Me.lbInLocalLinkOPCount, Me.LayoutControlItem98, Me.EmptySpaceItem20, Me.lbInLocalLinkOPList})
        Me.tabInLocalLinkOPSetup.Location = New System.Drawing.Point(0, 0)
        Me.tabInLocalLinkOPSetup.Name = "tabInLocalLinkOPSetup"
        Me.tabInLocalLinkOPSetup.Size = New System.Drawing.Size(765, 370)
        Me.tabInLocalLinkOPSetup.Text = "Local Link-Operating(Advanced)"
        '
        'lbInLocalLinkOutputName
        '
        Me.lbInLocalLinkOutputName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocalLinkOutputName.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocalLinkOutputName.Control = Me.teInLocalLinkOutputName
        Me.lbInLocalLinkOutputName.CustomizationFormText = "Local Output Name"
        Me.lbInLocalLinkOutputName.Location = New System.Drawing.Point(0, 218)
        Me.lbInLocalLinkOutputName.Name = "lbInLocalLinkOutputName"
        Me.lbInLocalLinkOutputName.Size = New System.Drawing.Size(765, 24)
        Me.lbInLocalLinkOutputName.Text = "Local Output Name"
        Me.lbInLocalLinkOutputName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInLocalLinkOPMode
        '
        Me.lbInLocalLinkOPMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocalLinkOPMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocalLinkOPMode.Control = Me.cbeInLocalLinkOPMode
        Me.lbInLocalLinkOPMode.CustomizationFormText = "Operating Mode"
        Me.lbInLocalLinkOPMode.Location = New System.Drawing.Point(0, 242)
        Me.lbInLocalLinkOPMode.Name = "lbInLocalLinkOPMode"
        Me.lbInLocalLinkOPMode.Size = New System.Drawing.Size(765, 24)
        Me.lbInLocalLinkOPMode.Text = "Operating Mode"
        Me.lbInLocalLinkOPMode.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInLocalLinkOPTimeON
        '
        Me.lbInLocalLinkOPTimeON.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocalLinkOPTimeON.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocalLinkOPTimeON.Control = Me.cbeInLocalLinkOPTimeON
        Me.lbInLocalLinkOPTimeON.CustomizationFormText = "Max Link-Operating Time-ON(100ms)"
        Me.lbInLocalLinkOPTimeON.Location = New System.Drawing.Point(0, 266)
        Me.lbInLocalLinkOPTimeON.Name = "lbInLocalLinkOPTimeON"
        Me.lbInLocalLinkOPTimeON.Size = New System.Drawing.Size(765, 24)
        Me.lbInLocalLinkOPTimeON.Text = "Operating Max Time-ON"
        Me.lbInLocalLinkOPTimeON.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInLocalLinkOPTimeOFF
        '
        Me.lbInLocalLinkOPTimeOFF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocalLinkOPTimeOFF.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocalLinkOPTimeOFF.Control = Me.cbeInLocalLinkOPTimeOFF
        Me.lbInLocalLinkOPTimeOFF.CustomizationFormText = "Max Link-Operating Time-OFF(100ms)"
        Me.lbInLocalLinkOPTimeOFF.Location = New System.Drawing.Point(0, 290)
        Me.lbInLocalLinkOPTimeOFF.Name = "lbInLocalLinkOPTimeOFF"
        Me.lbInLocalLinkOPTimeOFF.Size = New System.Drawing.Size(765, 24)
        Me.lbInLocalLinkOPTimeOFF.Text = "Operating Max Time-OFF"
        Me.lbInLocalLinkOPTimeOFF.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInLocalLinkOPCount
        '
        Me.lbInLocalLinkOPCount.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocalLinkOPCount.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocalLinkOPCount.Control = Me.cbeInLocalLinkOPCount
        Me.lbInLocalLinkOPCount.CustomizationFormText = "Max Link-Operating Count(times)"
        Me.lbInLocalLinkOPCount.Location = New System.Drawing.Point(0, 314)
        Me.lbInLocalLinkOPCount.Name = "lbInLocalLinkOPCount"
        Me.lbInLocalLinkOPCount.Size = New System.Drawing.Size(765, 24)
        Me.lbInLocalLinkOPCount.Text = "Operating Max Count"
        Me.lbInLocalLinkOPCount.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem98
        '
        Me.LayoutControlItem98.Control = Me.btInLocalLinkOPApply
        Me.LayoutControlItem98.CustomizationFormText = "LayoutControlItem98"
        Me.LayoutControlItem98.Location = New System.Drawing.Point(0, 338)
        Me.LayoutControlItem98.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem98.MinSize = New System.Drawing.Size(47, 32)
        Me.LayoutControlItem98.Name = "LayoutControlItem98"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(765, 32)
        Me.LayoutControlItem98.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem98.Text = "LayoutControlItem98"
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem98.TextToControlDistance = 0
        Me.LayoutControlItem98.TextVisible = False
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(765, 10)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbInLocalLinkOPList
        '
        Me.lbInLocalLinkOPList.Control = Me.grdInLocalLinkOP
        Me.lbInLocalLinkOPList.CustomizationFormText = "Link-Operating List"
        Me.lbInLocalLinkOPList.Location = New System.Drawing.Point(0, 0)
        Me.lbInLocalLinkOPList.Name = "lbInLocalLinkOPList"
        Me.lbInLocalLinkOPList.Size = New System.Drawing.Size(765, 208)
        Me.lbInLocalLinkOPList.Text = "Link-Operating List"
        Me.lbInLocalLinkOPList.TextLocation = DevExpress.Utils.Locations.Right
        Me.lbInLocalLinkOPList.TextSize = New System.Drawing.Size(0, 0)
        Me.lbInLocalLinkOPList.TextToControlDistance = 0
        Me.lbInLocalLinkOPList.TextVisible = False
        '
        'tabInGlobalLinkOPSetup
        '
        Me.tabInGlobalLinkOPSetup.CustomizationFormText = "Global Link-Operating Setup(Advanced)"
        Me.tabInGlobalLinkOPSetup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbInGlobalLinkOPOutputName, Me.lbInGlobalLinkOPMode, Me.lbInGlobalLinkOPTimeON, Me.lbInGlobalLinkOPTimeOFF, Me.lbInGlobalLinkOPCount, Me.LayoutControlItem106, Me.LayoutControlItem7, Me.EmptySpaceItem21, Me.lbInGlobalLinkOPList})
        Me.tabInGlobalLinkOPSetup.Location = New System.Drawing.Point(0, 0)
        Me.tabInGlobalLinkOPSetup.Name = "tabInGlobalLinkOPSetup"
        Me.tabInGlobalLinkOPSetup.Size = New System.Drawing.Size(765, 370)
        Me.tabInGlobalLinkOPSetup.Text = "Global Link-Operating(Advanced)"
        '
        'lbInGlobalLinkOPOutputName
        '
        Me.lbInGlobalLinkOPOutputName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInGlobalLinkOPOutputName.AppearanceItemCaption.Options.UseFont = True
        Me.lbInGlobalLinkOPOutputName.Control = Me.cbeInGlobalLinkOutput
        Me.lbInGlobalLinkOPOutputName.CustomizationFormText = "Global Output ID"
        Me.lbInGlobalLinkOPOutputName.Location = New System.Drawing.Point(0, 218)
        Me.lbInGlobalLinkOPOutputName.Name = "lbInGlobalLinkOPOutputName"
        Me.lbInGlobalLinkOPOutputName.Size = New System.Drawing.Size(765, 24)
        Me.lbInGlobalLinkOPOutputName.Text = "Global Output"
        Me.lbInGlobalLinkOPOutputName.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInGlobalLinkOPMode
        '
        Me.lbInGlobalLinkOPMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInGlobalLinkOPMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbInGlobalLinkOPMode.Control = Me.cbeInGlobalLinkOPMode
        Me.lbInGlobalLinkOPMode.CustomizationFormText = "Operating Mode"
        Me.lbInGlobalLinkOPMode.Location = New System.Drawing.Point(0, 242)
        Me.lbInGlobalLinkOPMode.Name = "lbInGlobalLinkOPMode"
        Me.lbInGlobalLinkOPMode.Size = New System.Drawing.Size(765, 24)
        Me.lbInGlobalLinkOPMode.Text = "Operating Mode"
        Me.lbInGlobalLinkOPMode.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInGlobalLinkOPTimeON
        '
        Me.lbInGlobalLinkOPTimeON.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInGlobalLinkOPTimeON.AppearanceItemCaption.Options.UseFont = True
        Me.lbInGlobalLinkOPTimeON.Control = Me.cbeInGlobalLinkOPTimeON
        Me.lbInGlobalLinkOPTimeON.CustomizationFormText = "Max Link-Operating Time-ON(100ms)"
        Me.lbInGlobalLinkOPTimeON.Location = New System.Drawing.Point(0, 266)
        Me.lbInGlobalLinkOPTimeON.Name = "lbInGlobalLinkOPTimeON"
        Me.lbInGlobalLinkOPTimeON.Size = New System.Drawing.Size(765, 24)
        Me.lbInGlobalLinkOPTimeON.Text = "Operating Max Time-ON"
        Me.lbInGlobalLinkOPTimeON.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInGlobalLinkOPTimeOFF
        '
        Me.lbInGlobalLinkOPTimeOFF.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInGlobalLinkOPTimeOFF.AppearanceItemCaption.Options.UseFont = True
        Me.lbInGlobalLinkOPTimeOFF.Control = Me.cbeInGlobalLinkOPTimeOFF
        Me.lbInGlobalLinkOPTimeOFF.CustomizationFormText = "Max Link-Operating Time-OFF(100ms)"
        Me.lbInGlobalLinkOPTimeOFF.Location = New System.Drawing.Point(0, 290)
        Me.lbInGlobalLinkOPTimeOFF.Name = "lbInGlobalLinkOPTimeOFF"
        Me.lbInGlobalLinkOPTimeOFF.Size = New System.Drawing.Size(765, 24)
        Me.lbInGlobalLinkOPTimeOFF.Text = "Operating Max Time-OFF"
        Me.lbInGlobalLinkOPTimeOFF.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInGlobalLinkOPCount
        '
        Me.lbInGlobalLinkOPCount.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInGlobalLinkOPCount.AppearanceItemCaption.Options.UseFont = True
        Me.lbInGlobalLinkOPCount.Control = Me.cbeInGlobalLinkOPCount
        Me.lbInGlobalLinkOPCount.CustomizationFormText = "Max Link-Operating Count(times)"
        Me.lbInGlobalLinkOPCount.Location = New System.Drawing.Point(0, 314)
        Me.lbInGlobalLinkOPCount.Name = "lbInGlobalLinkOPCount"
        Me.lbInGlobalLinkOPCount.Size = New System.Drawing.Size(765, 24)
        Me.lbInGlobalLinkOPCount.Text = "Operating Max Count"
        Me.lbInGlobalLinkOPCount.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem106
        '
        Me.LayoutControlItem106.Control = Me.btInGlobalLinkOPApply
        Me.LayoutControlItem106.CustomizationFormText = "LayoutControlItem106"
        Me.LayoutControlItem106.Location = New System.Drawing.Point(0, 338)
        Me.LayoutControlItem106.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem106.MinSize = New System.Drawing.Size(47, 32)
        Me.LayoutControlItem106.Name = "LayoutControlItem106"
        Me.LayoutControlItem106.Size = New System.Drawing.Size(376, 32)
        Me.LayoutControlItem106.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem106.Text = "LayoutControlItem106"
        Me.LayoutControlItem106.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem106.TextToControlDistance = 0
        Me.LayoutControlItem106.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btInGlobalLinkOPRemove
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(376, 338)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(62, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(389, 32)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(765, 10)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbInGlobalLinkOPList
        '
        Me.lbInGlobalLinkOPList.Control = Me.grdInGlobalLinkOP
        Me.lbInGlobalLinkOPList.CustomizationFormText = "Global Link-Operating List(MAX 10 Points)"
        Me.lbInGlobalLinkOPList.Location = New System.Drawing.Point(0, 0)
        Me.lbInGlobalLinkOPList.Name = "lbInGlobalLinkOPList"
        Me.lbInGlobalLinkOPList.Size = New System.Drawing.Size(765, 208)
        Me.lbInGlobalLinkOPList.Text = "Global Link-Operating List(MAX 10 Points)"
        Me.lbInGlobalLinkOPList.TextLocation = DevExpress.Utils.Locations.Right
        Me.lbInGlobalLinkOPList.TextSize = New System.Drawing.Size(0, 0)
        Me.lbInGlobalLinkOPList.TextToControlDistance = 0
        Me.lbInGlobalLinkOPList.TextVisible = False
        '
        'lbInEventType
        '
        Me.lbInEventType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInEventType.AppearanceItemCaption.Options.UseFont = True
        Me.lbInEventType.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lbInEventType.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbInEventType.Control = Me.grdInputEventType
        Me.lbInEventType.CustomizationFormText = "Event Type"
        Me.lbInEventType.Location = New System.Drawing.Point(0, 44)
        Me.lbInEventType.Name = "lbInEventType"
        Me.lbInEventType.Size = New System.Drawing.Size(813, 143)
        Me.lbInEventType.Text = "Event Type"
        Me.lbInEventType.TextSize = New System.Drawing.Size(120, 13)
        '
        'lbInType
        '
        Me.lbInType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInType.AppearanceItemCaption.Options.UseFont = True
        Me.lbInType.Control = Me.cbeInType
        Me.lbInType.CustomizationFormText = "Input Device Type"
        Me.lbInType.Location = New System.Drawing.Point(385, 10)
        Me.lbInType.Name = "lbInType"
        Me.lbInType.Size = New System.Drawing.Size(428, 24)
        Me.lbInType.Text = "Input Device Type"
        Me.lbInType.TextSize = New System.Drawing.Size(120, 13)
        Me.lbInType.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(813, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(813, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup5
        '
        Me.TabbedControlGroup5.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup5.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup5.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup5.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup5.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup5.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup5.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup5.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup5.CustomizationFormText = "TabbedControlGroup5"
        Me.TabbedControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup5.Name = "TabbedControlGroup5"
        Me.TabbedControlGroup5.SelectedTabPage = Me.tabDeviceList
        Me.TabbedControlGroup5.SelectedTabPageIndex = 0
        Me.TabbedControlGroup5.Size = New System.Drawing.Size(320, 692)
        Me.TabbedControlGroup5.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabDeviceList, Me.tabAreaList})
        Me.TabbedControlGroup5.Text = "TabbedControlGroup5"
        Me.TabbedControlGroup5.TextLocation = DevExpress.Utils.Locations.[Default]
        '
        'tabDeviceList
        '
        Me.tabDeviceList.CustomizationFormText = "LayoutControlGroup4"
        Me.tabDeviceList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4})
        Me.tabDeviceList.Location = New System.Drawing.Point(0, 0)
        Me.tabDeviceList.Name = "tabDeviceList"
        Me.tabDeviceList.Size = New System.Drawing.Size(296, 646)
        Me.tabDeviceList.Text = "Device List"
        Me.tabDeviceList.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tvwDeviceList
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(296, 629)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lbDeviceList
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(55, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(296, 17)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'tabAreaList
        '
        Me.tabAreaList.CustomizationFormText = "LayoutControlGroup5"
        Me.tabAreaList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.tabAreaList.Location = New System.Drawing.Point(0, 0)
        Me.tabAreaList.Name = "tabAreaList"
        Me.tabAreaList.Size = New System.Drawing.Size(296, 646)
        Me.tabAreaList.Text = "Area List"
        Me.tabAreaList.TextLocation = DevExpress.Utils.Locations.Bottom
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.tvwDoorList
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(296, 629)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lbAreaList
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(296, 17)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'TabbedControlGroup4
        '
        Me.TabbedControlGroup4.CustomizationFormText = "TabbedControlGroup3"
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 71)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup12
        Me.TabbedControlGroup4.SelectedTabPageIndex = 0
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(755, 500)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup12, Me.LayoutControlGroup13, Me.LayoutControlGroup14})
        Me.TabbedControlGroup4.Text = "TabbedControlGroup3"
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CustomizationFormText = "LayoutControlGroup9"
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(731, 456)
        Me.LayoutControlGroup12.Text = "LayoutControlGroup9"
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.CustomizationFormText = "LayoutControlGroup10"
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(731, 456)
        Me.LayoutControlGroup13.Text = "LayoutControlGroup10"
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CustomizationFormText = "LayoutControlGroup11"
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(731, 456)
        Me.LayoutControlGroup14.Text = "LayoutControlGroup11"
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(755, 13)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.teReaderName
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem22.Name = "LayoutControlItem18"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(368, 24)
        Me.LayoutControlItem22.Text = "LayoutControlItem18"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.cbeReaderID
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem23.Name = "LayoutControlItem17"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(368, 24)
        Me.LayoutControlItem23.Text = "LayoutControlItem17"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem15.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(368, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem16.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btReaderNew
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(378, 10)
        Me.LayoutControlItem24.Name = "LayoutControlItem19"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(151, 48)
        Me.LayoutControlItem24.Text = "LayoutControlItem19"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'tmrShowDeviceList
        '
        Me.tmrShowDeviceList.Interval = 10
        '
        'Appearance
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        '
        'ZENMELINInfoSetupEvent
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1184, 762)
        Me.Controls.Add(Me.LayoutControlDeviceEventOP)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ZENMELINInfoSetupEvent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Event Operating Management :: Smart X Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControlDeviceEventOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlDeviceEventOP.ResumeLayout(False)
        CType(Me.grdInputEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvInputEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReaderEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvReaderEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSystemEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSystemEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInGlobalLinkOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvInGlobalLinkOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInGlobalLinkOPCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInGlobalLinkOPTimeOFF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInGlobalLinkOPTimeON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInGlobalLinkOPMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalLinkOPOutputID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalOPOutputID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeRdLocalOutputID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeCoLocalOutputID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInGlobalLinkOutput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInLocalLinkOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvInLocalLinkOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalLinkOPCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalLinkOPTimeOFF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalLinkOPTimeON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalLinkOPMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teInLocalLinkOutputName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInLocalOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvInLocalOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalOPCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalOPTimeOFF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalOPTimeON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeInLocalOPMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
