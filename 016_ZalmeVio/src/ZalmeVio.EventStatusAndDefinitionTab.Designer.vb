Partial Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentEventStatusAndDefinitionTab()
        Me.tabMapMoInputDevice.CustomizationFormText = "LayoutControlGroup24"
        Me.tabMapMoInputDevice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.tabMapMoInputDevice.Location = New System.Drawing.Point(0, 0)
        Me.tabMapMoInputDevice.Name = "tabMapMoInputDevice"
        Me.tabMapMoInputDevice.Size = New System.Drawing.Size(292, 337)
        Me.tabMapMoInputDevice.Text = "Inputs"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdMapMoInput
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(292, 337)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lblMapMoDesc
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 693)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(1349, 18)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'grpMapMoEventStatus
        '
        Me.grpMapMoEventStatus.AppearanceGroup.Font = CType(New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.grpMapMoEventStatus.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpMapMoEventStatus.AppearanceGroup.Options.UseFont = True
        Me.grpMapMoEventStatus.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapMoEventStatus.CustomizationFormText = "Event Status"
        Me.grpMapMoEventStatus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMapMoStatus, Me.lblMapMoDateTime, Me.lblMapMoDevice, Me.lblMapMoName, Me.lblMapMoCoDept})
        Me.grpMapMoEventStatus.Location = New System.Drawing.Point(0, 124)
        Me.grpMapMoEventStatus.Name = "grpMapMoEventStatus"
        Me.grpMapMoEventStatus.Size = New System.Drawing.Size(340, 143)
        Me.grpMapMoEventStatus.Text = "Event Status"
        '
        'lblMapMoStatus
        '
        Me.lblMapMoStatus.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoStatus.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoStatus.Control = Me.lblMapMoESStatus
        Me.lblMapMoStatus.CustomizationFormText = "LayoutControlItem1"
        Me.lblMapMoStatus.Location = New System.Drawing.Point(0, 0)
        Me.lblMapMoStatus.MaxSize = New System.Drawing.Size(0, 20)
        Me.lblMapMoStatus.MinSize = New System.Drawing.Size(91, 20)
        Me.lblMapMoStatus.Name = "lblMapMoStatus"
        Me.lblMapMoStatus.Size = New System.Drawing.Size(316, 20)
        Me.lblMapMoStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapMoStatus.Text = "Status"
        Me.lblMapMoStatus.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapMoDateTime
        '
        Me.lblMapMoDateTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoDateTime.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoDateTime.Control = Me.lblMapMoESDateTime
        Me.lblMapMoDateTime.CustomizationFormText = "LayoutControlItem3"
        Me.lblMapMoDateTime.Location = New System.Drawing.Point(0, 20)
        Me.lblMapMoDateTime.MaxSize = New System.Drawing.Size(0, 20)
        Me.lblMapMoDateTime.MinSize = New System.Drawing.Size(80, 20)
        Me.lblMapMoDateTime.Name = "lblMapMoDateTime"
        Me.lblMapMoDateTime.Size = New System.Drawing.Size(316, 20)
        Me.lblMapMoDateTime.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapMoDateTime.Text = "Date/Time"
        Me.lblMapMoDateTime.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapMoDevice
        '
        Me.lblMapMoDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoDevice.Control = Me.lblMapMoESDeviceName
        Me.lblMapMoDevice.CustomizationFormText = "LayoutControlItem18"
        Me.lblMapMoDevice.Location = New System.Drawing.Point(0, 40)
        Me.lblMapMoDevice.MaxSize = New System.Drawing.Size(0, 20)
        Me.lblMapMoDevice.MinSize = New System.Drawing.Size(80, 20)
        Me.lblMapMoDevice.Name = "lblMapMoDevice"
        Me.lblMapMoDevice.Size = New System.Drawing.Size(316, 20)
        Me.lblMapMoDevice.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapMoDevice.Text = "Device"
        Me.lblMapMoDevice.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapMoName
        '
        Me.lblMapMoName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoName.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoName.Control = Me.lblMapMoESPersonName
        Me.lblMapMoName.CustomizationFormText = "LayoutControlItem19"
        Me.lblMapMoName.Location = New System.Drawing.Point(0, 60)
        Me.lblMapMoName.MaxSize = New System.Drawing.Size(0, 20)
        Me.lblMapMoName.MinSize = New System.Drawing.Size(80, 20)
        Me.lblMapMoName.Name = "lblMapMoName"
        Me.lblMapMoName.Size = New System.Drawing.Size(316, 20)
        Me.lblMapMoName.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapMoName.Text = "Name"
        Me.lblMapMoName.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapMoCoDept
        '
        Me.lblMapMoCoDept.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoCoDept.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoCoDept.Control = Me.lblMapMoESComDept
        Me.lblMapMoCoDept.CustomizationFormText = "LayoutControlItem21"
        Me.lblMapMoCoDept.Location = New System.Drawing.Point(0, 80)
        Me.lblMapMoCoDept.MaxSize = New System.Drawing.Size(0, 20)
        Me.lblMapMoCoDept.MinSize = New System.Drawing.Size(80, 20)
        Me.lblMapMoCoDept.Name = "lblMapMoCoDept"
        Me.lblMapMoCoDept.Size = New System.Drawing.Size(316, 20)
        Me.lblMapMoCoDept.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapMoCoDept.Text = "Co./Dept."
        Me.lblMapMoCoDept.TextSize = New System.Drawing.Size(72, 13)
        '
        'tabMapDefinition
        '
        Me.tabMapDefinition.CustomizationFormText = "Graphic Map Definition"
        Me.tabMapDefinition.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpMapDefInfo, Me.grpMapDefDetail, Me.grpMapDefItemList, Me.grpMapDefMapOption, Me.LayoutControlItem16})
        Me.tabMapDefinition.Location = New System.Drawing.Point(0, 0)
        Me.tabMapDefinition.Name = "tabMapDefinition"
        Me.tabMapDefinition.Size = New System.Drawing.Size(1349, 711)
        Me.tabMapDefinition.Text = "Graphic Map Definition"
        '
        'grpMapDefInfo
        '
        Me.grpMapDefInfo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapDefInfo.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpMapDefInfo.AppearanceGroup.Options.UseFont = True
        Me.grpMapDefInfo.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapDefInfo.CustomizationFormText = "LayoutControlGroup1"
        Me.grpMapDefInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMapDefArea, Me.lblMapDefFloor, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.grpMapDefInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpMapDefInfo.Name = "grpMapDefInfo"
        Me.grpMapDefInfo.Size = New System.Drawing.Size(340, 124)
        Me.grpMapDefInfo.Text = "Graphic Map Information"
        '
        'lblMapDefArea
        '
        Me.lblMapDefArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapDefArea.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapDefArea.Control = Me.cbeMapDefArea
        Me.lblMapDefArea.CustomizationFormText = "LayoutControlItem1"
        Me.lblMapDefArea.Location = New System.Drawing.Point(0, 0)
        Me.lblMapDefArea.MaxSize = New System.Drawing.Size(316, 24)
        Me.lblMapDefArea.MinSize = New System.Drawing.Size(316, 24)
        Me.lblMapDefArea.Name = "lblMapDefArea"
        Me.lblMapDefArea.Size = New System.Drawing.Size(316, 24)
        Me.lblMapDefArea.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapDefArea.Text = "Location(Area)"
        Me.lblMapDefArea.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapDefFloor
        '
        Me.lblMapDefFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapDefFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapDefFloor.Control = Me.cbeMapDefFloor
        Me.lblMapDefFloor.CustomizationFormText = "LayoutControlItem2"
        Me.lblMapDefFloor.Location = New System.Drawing.Point(0, 24)
        Me.lblMapDefFloor.Name = "lblMapDefFloor"
        Me.lblMapDefFloor.Size = New System.Drawing.Size(316, 24)
        Me.lblMapDefFloor.Text = "Location(Floor)"
        Me.lblMapDefFloor.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btMapDefOpenImage
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 33)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(74, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(158, 33)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btMapDefSave
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(158, 48)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(158, 33)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'grpMapDefDetail
        '
        Me.grpMapDefDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapDefDetail.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpMapDefDetail.AppearanceGroup.Options.UseFont = True
        Me.grpMapDefDetail.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapDefDetail.CustomizationFormText = "LayoutControlGroup3"
        Me.grpMapDefDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.grpMapDefDetail.Location = New System.Drawing.Point(340, 0)
        Me.grpMapDefDetail.Name = "grpMapDefDetail"
        Me.grpMapDefDetail.Size = New System.Drawing.Size(1009, 693)
        Me.grpMapDefDetail.Text = " "
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.peMapDef
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(985, 650)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'grpMapDefItemList
        '
        Me.grpMapDefItemList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapDefItemList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpMapDefItemList.AppearanceGroup.Options.UseFont = True
        Me.grpMapDefItemList.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapDefItemList.CustomizationFormText = "Contents"
        Me.grpMapDefItemList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMapDefDevice})
        Me.grpMapDefItemList.Location = New System.Drawing.Point(0, 249)
        Me.grpMapDefItemList.Name = "grpMapDefItemList"
        Me.grpMapDefItemList.Size = New System.Drawing.Size(340, 444)
        Me.grpMapDefItemList.Text = "Item List"
        '
        'tabMapDefDevice
        '
        Me.tabMapDefDevice.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMapDefDevice.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabMapDefDevice.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMapDefDevice.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tabMapDefDevice.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabMapDefDevice.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tabMapDefDevice.CustomizationFormText = "TabbedControlGroup1"
        Me.tabMapDefDevice.Location = New System.Drawing.Point(0, 0)
        Me.tabMapDefDevice.Name = "tabMapDefDevice"
        Me.tabMapDefDevice.SelectedTabPage = Me.tabMapDefDoor
        Me.tabMapDefDevice.SelectedTabPageIndex = 0
        Me.tabMapDefDevice.Size = New System.Drawing.Size(316, 401)
        Me.tabMapDefDevice.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMapDefDoor, Me.tabMapDefDoorLock, Me.tabMapDefOutputDevice, Me.tabMapDefInputDevice})
        Me.tabMapDefDevice.Text = "tabMapDefDevice"
        '
        'tabMapDefDoor
        '
        Me.tabMapDefDoor.CustomizationFormText = "Doors"
        Me.tabMapDefDoor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.tabMapDefDoor.Location = New System.Drawing.Point(0, 0)
        Me.tabMapDefDoor.Name = "tabMapDefDoor"
        Me.tabMapDefDoor.Size = New System.Drawing.Size(292, 355)
        Me.tabMapDefDoor.Text = "Doors"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.grdMapDefDoor
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(292, 355)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'tabMapDefDoorLock
        '
        Me.tabMapDefDoorLock.CustomizationFormText = "Door Locks"
        Me.tabMapDefDoorLock.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.tabMapDefDoorLock.Location = New System.Drawing.Point(0, 0)
        Me.tabMapDefDoorLock.Name = "tabMapDefDoorLock"
        Me.tabMapDefDoorLock.Size = New System.Drawing.Size(292, 355)
        Me.tabMapDefDoorLock.Text = "Door Locks"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdMapDefDoorLock
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(292, 355)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'tabMapDefOutputDevice
        '
        Me.tabMapDefOutputDevice.CustomizationFormText = "Outputs"
        Me.tabMapDefOutputDevice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.tabMapDefOutputDevice.Location = New System.Drawing.Point(0, 0)
        Me.tabMapDefOutputDevice.Name = "tabMapDefOutputDevice"
        Me.tabMapDefOutputDevice.Size = New System.Drawing.Size(292, 355)
        Me.tabMapDefOutputDevice.Text = "Outputs"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.grdMapDefOutput
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(292, 355)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'tabMapDefInputDevice
        '
        Me.tabMapDefInputDevice.CustomizationFormText = "Input Devices"
        Me.tabMapDefInputDevice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.tabMapDefInputDevice.Location = New System.Drawing.Point(0, 0)
        Me.tabMapDefInputDevice.Name = "tabMapDefInputDevice"
        Me.tabMapDefInputDevice.Size = New System.Drawing.Size(292, 355)
        Me.tabMapDefInputDevice.Text = "Inputs"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.grdMapDefInput
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(292, 355)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'grpMapDefMapOption
        '
        Me.grpMapDefMapOption.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapDefMapOption.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpMapDefMapOption.AppearanceGroup.Options.UseFont = True
        Me.grpMapDefMapOption.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapDefMapOption.CustomizationFormText = "LayoutControlGroup1"
        Me.grpMapDefMapOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMapDefIconSize, Me.lblMapDefSizeMode, Me.lblMapDefEnable, Me.EmptySpaceItem1})
        Me.grpMapDefMapOption.Location = New System.Drawing.Point(0, 124)
        Me.grpMapDefMapOption.Name = "grpMapDefMapOption"
        Me.grpMapDefMapOption.Size = New System.Drawing.Size(340, 125)
        Me.grpMapDefMapOption.Text = "Graphic Map Option"
        '
        'lblMapDefIconSize
        '
        Me.lblMapDefIconSize.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapDefIconSize.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapDefIconSize.Control = Me.cbeMapDefIconSize
        Me.lblMapDefIconSize.CustomizationFormText = "Icon Size"
        Me.lblMapDefIconSize.Location = New System.Drawing.Point(0, 34)
        Me.lblMapDefIconSize.Name = "lblMapDefIconSize"
        Me.lblMapDefIconSize.Size = New System.Drawing.Size(316, 24)
        Me.lblMapDefIconSize.Text = "Icon Size"
        Me.lblMapDefIconSize.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapDefSizeMode
        '
        Me.lblMapDefSizeMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapDefSizeMode.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapDefSizeMode.Control = Me.cbeMapDefSizeMode
        Me.lblMapDefSizeMode.CustomizationFormText = "Size Mode"
        Me.lblMapDefSizeMode.Location = New System.Drawing.Point(0, 58)
        Me.lblMapDefSizeMode.Name = "lblMapDefSizeMode"
        Me.lblMapDefSizeMode.Size = New System.Drawing.Size(316, 24)
        Me.lblMapDefSizeMode.Text = "Size Mode"
        Me.lblMapDefSizeMode.TextSize = New System.Drawing.Size(72, 13)
        Me.lblMapDefSizeMode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lblMapDefEnable
        '
        Me.lblMapDefEnable.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapDefEnable.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapDefEnable.Control = Me.cbeMapDefEnable
        Me.lblMapDefEnable.CustomizationFormText = "Enable"
        Me.lblMapDefEnable.Location = New System.Drawing.Point(0, 0)
        Me.lblMapDefEnable.Name = "lblMapDefEnable"
        Me.lblMapDefEnable.Size = New System.Drawing.Size(316, 24)
        Me.lblMapDefEnable.Text = "Enable"
        Me.lblMapDefEnable.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(316, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lblMapDefDesc
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 693)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(1349, 18)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'TabbedControlGroup3
        '
        Me.TabbedControlGroup3.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(226, 416)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        Me.TabbedControlGroup3.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Doors"
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "tabDoors"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup5.Text = "Doors"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "Door Locks"
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "tabDoorLocks"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup6.Text = "Door Locks"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Outputs"
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "tabOutputs"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup7.Text = "Outputs"
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "Input Devices"
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "tabInputDevices"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup8.Text = "Input Devices"
        '
        'TabbedControlGroup4
        '
        Me.TabbedControlGroup4.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup9
        Me.TabbedControlGroup4.SelectedTabPageIndex = 0
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(226, 416)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.LayoutControlGroup12})
        Me.TabbedControlGroup4.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "Doors"
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "tabDoors"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup9.Text = "Doors"
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "Door Locks"
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "tabDoorLocks"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup10.Text = "Door Locks"
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CustomizationFormText = "Outputs"
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "tabOutputs"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup11.Text = "Outputs"
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CustomizationFormText = "Input Devices"
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "tabInputDevices"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup12.Text = "Input Devices"
        '
        'TabbedControlGroup5
        '
        Me.TabbedControlGroup5.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup5.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup5.SelectedTabPage = Me.LayoutControlGroup13
        Me.TabbedControlGroup5.SelectedTabPageIndex = 0
        Me.TabbedControlGroup5.Size = New System.Drawing.Size(226, 416)
        Me.TabbedControlGroup5.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13, Me.LayoutControlGroup14, Me.LayoutControlGroup15, Me.LayoutControlGroup16})
        Me.TabbedControlGroup5.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.CustomizationFormText = "Doors"
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "tabDoors"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup13.Text = "Doors"
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CustomizationFormText = "Door Locks"
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "tabDoorLocks"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup14.Text = "Door Locks"
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CustomizationFormText = "Outputs"
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "tabOutputs"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
    End Sub

End Class
