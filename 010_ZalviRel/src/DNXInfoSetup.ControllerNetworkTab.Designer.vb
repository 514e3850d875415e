Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentControllerNetworkTab()
        '
        'btRdSave
        '
        btRdSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btRdSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        btRdSave.Appearance.Options.UseFont = True
        btRdSave.Appearance.Options.UseForeColor = True
        btRdSave.Location = New System.Drawing.Point(907, 47)
        btRdSave.Name = "btRdSave"
        btRdSave.Size = New System.Drawing.Size(253, 36)
        btRdSave.StyleController = LayoutControlDeviceManagement
        btRdSave.TabIndex = 56
        btRdSave.Text = "Save"
        '
        'teCoPassword
        '
        teCoPassword.Enabled = False
        teCoPassword.EnterMoveNextControl = True
        teCoPassword.Location = New System.Drawing.Point(607, 410)
        teCoPassword.Name = "teCoPassword"
        teCoPassword.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        teCoPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoPassword.Properties.Appearance.Options.UseFont = True
        teCoPassword.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        teCoPassword.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        teCoPassword.Properties.Mask.EditMask = "d"
        teCoPassword.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        teCoPassword.Properties.MaxLength = 8
        teCoPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        teCoPassword.Properties.UseSystemPasswordChar = True
        teCoPassword.Properties.ValidateOnEnterKey = True
        teCoPassword.Size = New System.Drawing.Size(541, 20)
        teCoPassword.StyleController = LayoutControlDeviceManagement
        teCoPassword.TabIndex = 7
        '
        'teCoWebPort
        '
        teCoWebPort.Enabled = False
        teCoWebPort.EnterMoveNextControl = True
        teCoWebPort.Location = New System.Drawing.Point(607, 386)
        teCoWebPort.Name = "teCoWebPort"
        teCoWebPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoWebPort.Properties.Appearance.Options.UseFont = True
        teCoWebPort.Properties.Mask.EditMask = "d"
        teCoWebPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        teCoWebPort.Properties.MaxLength = 5
        teCoWebPort.Properties.ValidateOnEnterKey = True
        teCoWebPort.Size = New System.Drawing.Size(541, 20)
        teCoWebPort.StyleController = LayoutControlDeviceManagement
        teCoWebPort.TabIndex = 6
        '
        'teCoPort
        '
        teCoPort.Enabled = False
        teCoPort.EnterMoveNextControl = True
        teCoPort.Location = New System.Drawing.Point(607, 362)
        teCoPort.Name = "teCoPort"
        teCoPort.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        teCoPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoPort.Properties.Appearance.Options.UseFont = True
        teCoPort.Properties.Mask.EditMask = "d"
        teCoPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        teCoPort.Properties.MaxLength = 5
        teCoPort.Properties.ValidateOnEnterKey = True
        teCoPort.Size = New System.Drawing.Size(541, 20)
        teCoPort.StyleController = LayoutControlDeviceManagement
        teCoPort.TabIndex = 5
        '
        'teCoGateway
        '
        teCoGateway.Enabled = False
        teCoGateway.EnterMoveNextControl = True
        teCoGateway.Location = New System.Drawing.Point(607, 270)
        teCoGateway.Name = "teCoGateway"
        teCoGateway.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoGateway.Properties.Appearance.Options.UseFont = True
        teCoGateway.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
                                            "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        teCoGateway.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        teCoGateway.Properties.ValidateOnEnterKey = True
        teCoGateway.Size = New System.Drawing.Size(541, 20)
        teCoGateway.StyleController = LayoutControlDeviceManagement
        teCoGateway.TabIndex = 4
        '
        'teCoMemo
        '
        teCoMemo.Enabled = False
        teCoMemo.EnterMoveNextControl = True
        teCoMemo.Location = New System.Drawing.Point(607, 662)
        teCoMemo.Name = "teCoMemo"
        teCoMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoMemo.Properties.Appearance.Options.UseFont = True
        teCoMemo.Size = New System.Drawing.Size(541, 23)
        teCoMemo.StyleController = LayoutControlDeviceManagement
        teCoMemo.TabIndex = 11
        '
        'teCoSubnet
        '
        teCoSubnet.Enabled = False
        teCoSubnet.EnterMoveNextControl = True
        teCoSubnet.Location = New System.Drawing.Point(607, 294)
        teCoSubnet.Name = "teCoSubnet"
        teCoSubnet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoSubnet.Properties.Appearance.Options.UseFont = True
        teCoSubnet.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
                                            "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        teCoSubnet.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        teCoSubnet.Properties.ValidateOnEnterKey = True
        teCoSubnet.Size = New System.Drawing.Size(541, 20)
        teCoSubnet.StyleController = LayoutControlDeviceManagement
        teCoSubnet.TabIndex = 1
        '
        'btCoDelete
        '
        btCoDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btCoDelete.Appearance.Options.UseFont = True
        btCoDelete.Location = New System.Drawing.Point(647, 47)
        btCoDelete.Name = "btCoDelete"
        btCoDelete.Size = New System.Drawing.Size(254, 36)
        btCoDelete.StyleController = LayoutControlDeviceManagement
        btCoDelete.TabIndex = 42
        btCoDelete.TabStop = False
        btCoDelete.Text = "Delete"
        '
        'teReaderName
        '
        teReaderName.EnterMoveNextControl = True
        teReaderName.Location = New System.Drawing.Point(607, 109)
        teReaderName.Name = "teReaderName"
        teReaderName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teReaderName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        teReaderName.Properties.Appearance.Options.UseFont = True
        teReaderName.Properties.Appearance.Options.UseForeColor = True
        teReaderName.Properties.MaxLength = 50
        teReaderName.Size = New System.Drawing.Size(421, 20)
        teReaderName.StyleController = LayoutControlDeviceManagement
        teReaderName.TabIndex = 54
        '
        'cbeCoBoardType
        '
        cbeCoBoardType.Enabled = False
        cbeCoBoardType.EnterMoveNextControl = True
        cbeCoBoardType.Location = New System.Drawing.Point(607, 109)
        cbeCoBoardType.Name = "cbeCoBoardType"
        cbeCoBoardType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbeCoBoardType.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        cbeCoBoardType.Properties.Appearance.Options.UseFont = True
        cbeCoBoardType.Properties.Appearance.Options.UseForeColor = True
        cbeCoBoardType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbeCoBoardType.Properties.AppearanceDropDown.Options.UseFont = True
        cbeCoBoardType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cbeCoBoardType.Properties.DropDownRows = 8
        cbeCoBoardType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbeCoBoardType.Properties.ValidateOnEnterKey = True
        cbeCoBoardType.Size = New System.Drawing.Size(165, 20)
        cbeCoBoardType.StyleController = LayoutControlDeviceManagement
        cbeCoBoardType.TabIndex = 0
        '
        'teCoBoardName
        '
        teCoBoardName.Enabled = False
        teCoBoardName.EnterMoveNextControl = True
        teCoBoardName.Location = New System.Drawing.Point(607, 167)
        teCoBoardName.Name = "teCoBoardName"
        teCoBoardName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        teCoBoardName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        teCoBoardName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        teCoBoardName.Properties.Appearance.Options.UseFont = True
        teCoBoardName.Properties.Appearance.Options.UseForeColor = True
        teCoBoardName.Properties.MaxLength = 50
        teCoBoardName.Properties.ValidateOnEnterKey = True
        teCoBoardName.Size = New System.Drawing.Size(541, 20)
        teCoBoardName.StyleController = LayoutControlDeviceManagement
        teCoBoardName.TabIndex = 1
        '
        'btCoNew
        '
        btCoNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btCoNew.Appearance.Options.UseFont = True
        btCoNew.Location = New System.Drawing.Point(389, 47)
        btCoNew.Name = "btCoNew"
        btCoNew.Size = New System.Drawing.Size(254, 36)
        btCoNew.StyleController = LayoutControlDeviceManagement
        btCoNew.TabIndex = 40
        btCoNew.TabStop = False
        btCoNew.Text = "New"
        '
        'btCoSave
        '
        btCoSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btCoSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        btCoSave.Appearance.Options.UseFont = True
        btCoSave.Appearance.Options.UseForeColor = True
        btCoSave.Location = New System.Drawing.Point(905, 47)
        btCoSave.Name = "btCoSave"
        btCoSave.Size = New System.Drawing.Size(255, 36)
        btCoSave.StyleController = LayoutControlDeviceManagement
        btCoSave.TabIndex = 41
        btCoSave.TabStop = False
        btCoSave.Text = "Save"
        '
        'LayoutControlGroup2
        '
        LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.Size = New System.Drawing.Size(708, 430)
        LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'LayoutControlGroup3
        '
        LayoutControlGroup3.CustomizationFormText = "Advanced Setup"
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem42, EmptySpaceItem49, EmptySpaceItem30})
        LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.Size = New System.Drawing.Size(708, 430)
        LayoutControlGroup3.Text = "Advanced Setup"
        LayoutControlGroup3.TextLocation = DevExpress.Utils.Locations.Bottom
        '
        'EmptySpaceItem42
        '
        EmptySpaceItem42.AllowHotTrack = False
        EmptySpaceItem42.CustomizationFormText = "EmptySpaceItem42"
        EmptySpaceItem42.Location = New System.Drawing.Point(0, 0)
        EmptySpaceItem42.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem42.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem42.Name = "EmptySpaceItem42"
        EmptySpaceItem42.Size = New System.Drawing.Size(708, 10)
        EmptySpaceItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem42.Text = "EmptySpaceItem42"
        EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem49
        '
        EmptySpaceItem49.AllowHotTrack = False
        EmptySpaceItem49.CustomizationFormText = "EmptySpaceItem49"
        EmptySpaceItem49.Location = New System.Drawing.Point(0, 20)
        EmptySpaceItem49.Name = "EmptySpaceItem49"
        EmptySpaceItem49.Size = New System.Drawing.Size(708, 410)
        EmptySpaceItem49.Text = "EmptySpaceItem49"
        EmptySpaceItem49.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem30
        '
        EmptySpaceItem30.AllowHotTrack = False
        EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        EmptySpaceItem30.Location = New System.Drawing.Point(0, 10)
        EmptySpaceItem30.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem30.Name = "EmptySpaceItem30"
        EmptySpaceItem30.Size = New System.Drawing.Size(708, 10)
        EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem30.Text = "EmptySpaceItem30"
        EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        LayoutControlItem19.Control = btReaderNew
        LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        LayoutControlItem19.Location = New System.Drawing.Point(392, 10)
        LayoutControlItem19.MinSize = New System.Drawing.Size(83, 26)
        LayoutControlItem19.Name = "LayoutControlItem19"
        LayoutControlItem19.Size = New System.Drawing.Size(105, 48)
        LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem19.Text = "LayoutControlItem19"
        LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem19.TextToControlDistance = 0
        LayoutControlItem19.TextVisible = False
        '
        'lbCoGlobalID
        '
        lbCoGlobalID.Control = cbeCoGlobalID
        lbCoGlobalID.CustomizationFormText = "Global Controller ID"
        lbCoGlobalID.Location = New System.Drawing.Point(0, 58)
        lbCoGlobalID.Name = "lbCoGlobalID"
        lbCoGlobalID.Size = New System.Drawing.Size(635, 24)
        lbCoGlobalID.Text = "Global Controller ID"
        lbCoGlobalID.TextSize = New System.Drawing.Size(203, 13)
        lbCoGlobalID.TextToControlDistance = 5
        lbCoGlobalID.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbReaderID
        '
        lbReaderID.Control = cbeReaderID
        lbReaderID.CustomizationFormText = "Reader ID"
        lbReaderID.Location = New System.Drawing.Point(10, 0)
        lbReaderID.Name = "lbReaderID"
        lbReaderID.Size = New System.Drawing.Size(503, 24)
        lbReaderID.Text = "Reader ID"
        lbReaderID.TextSize = New System.Drawing.Size(203, 13)
        lbReaderID.TextToControlDistance = 5
        '
        'lbOuID
        '
        lbOuID.Control = cbeOuID
        lbOuID.CustomizationFormText = "LayoutControlItem37"
        lbOuID.Location = New System.Drawing.Point(10, 0)
        lbOuID.Name = "lbOuID"
        lbOuID.Size = New System.Drawing.Size(503, 24)
        lbOuID.Text = "Output Device ID"
        lbOuID.TextSize = New System.Drawing.Size(203, 13)
        lbOuID.TextToControlDistance = 5
        '
        'lbInputID
        '
        lbInputID.Control = cbeInputID
        lbInputID.CustomizationFormText = "Input Device ID"
        lbInputID.Location = New System.Drawing.Point(10, 0)
        lbInputID.Name = "lbInputID"
        lbInputID.Size = New System.Drawing.Size(503, 24)
        lbInputID.Text = "Input Device ID"
        lbInputID.TextSize = New System.Drawing.Size(203, 13)
        lbInputID.TextToControlDistance = 5
        '
        'lbDoorID
        '
        lbDoorID.Control = cbeDoorID
        lbDoorID.CustomizationFormText = "LayoutControlItem27"
        lbDoorID.Location = New System.Drawing.Point(10, 0)
        lbDoorID.Name = "lbDoorID"
        lbDoorID.Size = New System.Drawing.Size(503, 24)
        lbDoorID.Text = "Door ID"
        lbDoorID.TextSize = New System.Drawing.Size(203, 13)
        lbDoorID.TextToControlDistance = 5
        '
        'LayoutControlGroup
        '
        LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup.GroupBordersVisible = False
        LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {tabGrpDevices, SplitterItem1, tabDeviceList})
        LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup.Name = "Root"
        LayoutControlGroup.Size = New System.Drawing.Size(1184, 721)
        LayoutControlGroup.Text = "Root"
        LayoutControlGroup.TextVisible = False
        '
        'tabGrpDevices
        '
        tabGrpDevices.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabGrpDevices.AppearanceGroup.Options.UseFont = True
        tabGrpDevices.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabGrpDevices.AppearanceItemCaption.Options.UseFont = True
        tabGrpDevices.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabGrpDevices.AppearanceTabPage.Header.Options.UseFont = True
        tabGrpDevices.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabGrpDevices.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        tabGrpDevices.AppearanceTabPage.HeaderActive.Options.UseFont = True
        tabGrpDevices.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        tabGrpDevices.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabGrpDevices.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        tabGrpDevices.CustomizationFormText = "TabbedControlGroup1"
        tabGrpDevices.Location = New System.Drawing.Point(365, 0)
        tabGrpDevices.Name = "tabGrpDevices"
        tabGrpDevices.SelectedTabPage = tabController
        tabGrpDevices.SelectedTabPageIndex = 0
        tabGrpDevices.Size = New System.Drawing.Size(799, 701)
        tabGrpDevices.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {tabController, tabExpBoard, tabDoor, tabReader, tabInput, tabOutput, tabFunctions})
        tabGrpDevices.Text = "tabGrpDevices"
        '
        'tabController
        '
        tabController.CustomizationFormText = "Controller Setup"
        tabController.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {tabCoNetwork, LayoutControlGroup6, LayoutControlItem4, EmptySpaceItem23, LayoutControlItem5, LayoutControlItem6, tabCoExpBoard, EmptySpaceItem29, tabCoAdvanced, tabCoRemark})
        tabController.Location = New System.Drawing.Point(0, 0)
        tabController.Name = "tabController"
        tabController.Size = New System.Drawing.Size(775, 654)
        tabController.Text = "Controller"
        '
        'tabCoNetwork
        '
        tabCoNetwork.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tabCoNetwork.AppearanceGroup.Options.UseFont = True
        tabCoNetwork.CustomizationFormText = "LayoutControlGroup7"
        tabCoNetwork.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lbCoSubnet, lbCoWebport, EmptySpaceItem53, lbCoIP, LayoutControlItem21, lbCoPassword, lbCoPort, lbCoGateway, lbCoMACAddress, EmptySpaceItem44})
        tabCoNetwork.Location = New System.Drawing.Point(0, 166)
        tabCoNetwork.Name = "tabCoNetwork"
        tabCoNetwork.Size = New System.Drawing.Size(775, 233)
        tabCoNetwork.Text = "Network"
        '
        'lbCoSubnet
        '
        lbCoSubnet.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoSubnet.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoSubnet.AppearanceItemCaption.Options.UseFont = True
        lbCoSubnet.AppearanceItemCaption.Options.UseForeColor = True
        lbCoSubnet.Control = teCoSubnet
        lbCoSubnet.CustomizationFormText = "LayoutControlItem8"
        lbCoSubnet.Location = New System.Drawing.Point(0, 50)
        lbCoSubnet.Name = "lbCoSubnet"
        lbCoSubnet.Size = New System.Drawing.Size(751, 24)
        lbCoSubnet.Text = "Subnet Mask"
        lbCoSubnet.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbCoWebport
        '
        lbCoWebport.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoWebport.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoWebport.AppearanceItemCaption.Options.UseFont = True
        lbCoWebport.AppearanceItemCaption.Options.UseForeColor = True
        lbCoWebport.Control = teCoWebPort
        lbCoWebport.CustomizationFormText = "LayoutControlItem11"
        lbCoWebport.Location = New System.Drawing.Point(0, 142)
        lbCoWebport.Name = "lbCoWebport"
        lbCoWebport.Size = New System.Drawing.Size(751, 24)
        lbCoWebport.Text = "Web Port"
        lbCoWebport.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem53
        '
        EmptySpaceItem53.AllowHotTrack = False
        EmptySpaceItem53.CustomizationFormText = "EmptySpaceItem53"
        EmptySpaceItem53.Location = New System.Drawing.Point(0, 108)
        EmptySpaceItem53.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem53.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem53.Name = "EmptySpaceItem53"
        EmptySpaceItem53.Size = New System.Drawing.Size(751, 10)
        EmptySpaceItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem53.Text = "EmptySpaceItem53"
        EmptySpaceItem53.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbCoIP
        '
        lbCoIP.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoIP.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoIP.AppearanceItemCaption.Options.UseFont = True
        lbCoIP.AppearanceItemCaption.Options.UseForeColor = True
        lbCoIP.Control = teCoIP
        lbCoIP.CustomizationFormText = "IP Address"
        lbCoIP.Location = New System.Drawing.Point(0, 0)
        lbCoIP.Name = "lbCoIP"
        lbCoIP.Size = New System.Drawing.Size(631, 26)
        lbCoIP.Text = "IP Address"
        lbCoIP.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem21
        '
        LayoutControlItem21.Control = btCoIPSearch
        LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        LayoutControlItem21.Location = New System.Drawing.Point(631, 0)
        LayoutControlItem21.Name = "LayoutControlItem21"
        LayoutControlItem21.Size = New System.Drawing.Size(120, 26)
        LayoutControlItem21.Text = "LayoutControlItem21"
        LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem21.TextToControlDistance = 0
        LayoutControlItem21.TextVisible = False
        '
        'lbCoPassword
        '
        lbCoPassword.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoPassword.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoPassword.AppearanceItemCaption.Options.UseFont = True
        lbCoPassword.AppearanceItemCaption.Options.UseForeColor = True
        lbCoPassword.Control = teCoPassword
        lbCoPassword.CustomizationFormText = "LayoutControlItem12"
        lbCoPassword.Location = New System.Drawing.Point(0, 166)
        lbCoPassword.Name = "lbCoPassword"
        lbCoPassword.Size = New System.Drawing.Size(751, 24)
        lbCoPassword.Text = "Password"
        lbCoPassword.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbCoPort
        '
        lbCoPort.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoPort.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoPort.AppearanceItemCaption.Options.UseFont = True
        lbCoPort.AppearanceItemCaption.Options.UseForeColor = True
        lbCoPort.Control = teCoPort
        lbCoPort.CustomizationFormText = "LayoutControlItem10"
        lbCoPort.Location = New System.Drawing.Point(0, 118)
        lbCoPort.Name = "lbCoPort"
        lbCoPort.Size = New System.Drawing.Size(751, 24)
        lbCoPort.Text = "Port"
        lbCoPort.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbCoGateway
        '
        lbCoGateway.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoGateway.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoGateway.AppearanceItemCaption.Options.UseFont = True
        lbCoGateway.AppearanceItemCaption.Options.UseForeColor = True
        lbCoGateway.Control = teCoGateway
        lbCoGateway.CustomizationFormText = "LayoutControlItem9"
        lbCoGateway.Location = New System.Drawing.Point(0, 26)
        lbCoGateway.Name = "lbCoGateway"
        lbCoGateway.Size = New System.Drawing.Size(751, 24)
        lbCoGateway.Text = "Gateway"
        lbCoGateway.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbCoMACAddress
        '
        lbCoMACAddress.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoMACAddress.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoMACAddress.AppearanceItemCaption.Options.UseFont = True
        lbCoMACAddress.AppearanceItemCaption.Options.UseForeColor = True
        lbCoMACAddress.Control = teCoMACAddress
        lbCoMACAddress.CustomizationFormText = "LayoutControlItem27"
        lbCoMACAddress.Location = New System.Drawing.Point(0, 84)
        lbCoMACAddress.Name = "lbCoMACAddress"
        lbCoMACAddress.Size = New System.Drawing.Size(751, 24)
        lbCoMACAddress.Text = "MAC Address"
        lbCoMACAddress.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem44
        '
        EmptySpaceItem44.AllowHotTrack = False
        EmptySpaceItem44.CustomizationFormText = "EmptySpaceItem44"
        EmptySpaceItem44.Location = New System.Drawing.Point(0, 74)
        EmptySpaceItem44.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem44.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem44.Name = "EmptySpaceItem44"
        EmptySpaceItem44.Size = New System.Drawing.Size(751, 10)
        EmptySpaceItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem44.Text = "EmptySpaceItem44"
        EmptySpaceItem44.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lbCoBoardType, lbCoBoardName, lbCoDoorControlType, EmptySpaceItem33, lbCoVersion, lbCoLocalID})
        LayoutControlGroup6.Location = New System.Drawing.Point(0, 50)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.Size = New System.Drawing.Size(775, 106)
        LayoutControlGroup6.Text = "LayoutControlGroup6"
        LayoutControlGroup6.TextVisible = False
        '
        'lbCoBoardType
        '
        lbCoBoardType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoBoardType.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoBoardType.AppearanceItemCaption.Options.UseFont = True
        lbCoBoardType.AppearanceItemCaption.Options.UseForeColor = True
        lbCoBoardType.Control = cbeCoBoardType
        lbCoBoardType.CustomizationFormText = "LayoutControlItem3"
        lbCoBoardType.Location = New System.Drawing.Point(0, 0)
        lbCoBoardType.Name = "lbCoBoardType"
        lbCoBoardType.Size = New System.Drawing.Size(375, 24)
        lbCoBoardType.Text = "Controller Type"
        lbCoBoardType.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbCoBoardName
        '
        lbCoBoardName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCoBoardName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        lbCoBoardName.AppearanceItemCaption.Options.UseFont = True
        lbCoBoardName.AppearanceItemCaption.Options.UseForeColor = True
        lbCoBoardName.Control = teCoBoardName
        lbCoBoardName.CustomizationFormText = "LayoutControlItem2"
        lbCoBoardName.Location = New System.Drawing.Point(0, 58)
        lbCoBoardName.Name = "lbCoBoardName"
        lbCoBoardName.Size = New System.Drawing.Size(751, 24)
        lbCoBoardName.Text = "Controller Name"
        lbCoBoardName.TextSize = New System.Drawing.Size(203, 13)

    End Sub

End Class
