Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentReaderDeviceAndFunctionEditors()
        Me.teRdFingerprintDeviceID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdFingerprintDeviceID.Properties.Appearance.Options.UseFont = True
        Me.teRdFingerprintDeviceID.Properties.MaxLength = 9
        Me.teRdFingerprintDeviceID.Size = New System.Drawing.Size(517, 20)
        Me.teRdFingerprintDeviceID.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdFingerprintDeviceID.TabIndex = 266
        '
        'btFunction
        '
        Me.btFunction.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFunction.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btFunction.Appearance.Options.UseFont = True
        Me.btFunction.Appearance.Options.UseForeColor = True
        Me.btFunction.Location = New System.Drawing.Point(776, 59)
        Me.btFunction.Name = "btFunction"
        Me.btFunction.Size = New System.Drawing.Size(372, 28)
        Me.btFunction.StyleController = Me.LayoutControlDeviceManagement
        Me.btFunction.TabIndex = 265
        Me.btFunction.TabStop = False
        Me.btFunction.Text = "Function"
        '
        'btRDIrisConnectTest
        '
        Me.btRDIrisConnectTest.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRDIrisConnectTest.Appearance.Options.UseFont = True
        Me.btRDIrisConnectTest.Location = New System.Drawing.Point(413, 428)
        Me.btRDIrisConnectTest.Name = "btRDIrisConnectTest"
        Me.btRDIrisConnectTest.Size = New System.Drawing.Size(723, 32)
        Me.btRDIrisConnectTest.StyleController = Me.LayoutControlDeviceManagement
        Me.btRDIrisConnectTest.TabIndex = 264
        Me.btRDIrisConnectTest.Text = "Connection Test"
        '
        'teRdIrisPassword
        '
        Me.teRdIrisPassword.Location = New System.Drawing.Point(619, 394)
        Me.teRdIrisPassword.Name = "teRdIrisPassword"
        Me.teRdIrisPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdIrisPassword.Properties.Appearance.Options.UseFont = True
        Me.teRdIrisPassword.Properties.MaxLength = 16
        Me.teRdIrisPassword.Properties.UseSystemPasswordChar = True
        Me.teRdIrisPassword.Size = New System.Drawing.Size(517, 20)
        Me.teRdIrisPassword.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdIrisPassword.TabIndex = 263
        '
        'teRdIrisUserID
        '
        Me.teRdIrisUserID.Location = New System.Drawing.Point(619, 370)
        Me.teRdIrisUserID.Name = "teRdIrisUserID"
        Me.teRdIrisUserID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdIrisUserID.Properties.Appearance.Options.UseFont = True
        Me.teRdIrisUserID.Properties.MaxLength = 8
        Me.teRdIrisUserID.Size = New System.Drawing.Size(517, 20)
        Me.teRdIrisUserID.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdIrisUserID.TabIndex = 262
        '
        'teRdIrisSecurityID
        '
        Me.teRdIrisSecurityID.Location = New System.Drawing.Point(619, 346)
        Me.teRdIrisSecurityID.Name = "teRdIrisSecurityID"
        Me.teRdIrisSecurityID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdIrisSecurityID.Properties.Appearance.Options.UseFont = True
        Me.teRdIrisSecurityID.Properties.MaxLength = 16
        Me.teRdIrisSecurityID.Size = New System.Drawing.Size(517, 20)
        Me.teRdIrisSecurityID.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdIrisSecurityID.TabIndex = 261
        '
        'teRdIrisIPAddress
        '
        Me.teRdIrisIPAddress.Location = New System.Drawing.Point(619, 322)
        Me.teRdIrisIPAddress.Name = "teRdIrisIPAddress"
        Me.teRdIrisIPAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdIrisIPAddress.Properties.Appearance.Options.UseFont = True
        Me.teRdIrisIPAddress.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(" & _
            "25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.teRdIrisIPAddress.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.teRdIrisIPAddress.Size = New System.Drawing.Size(517, 20)
        Me.teRdIrisIPAddress.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdIrisIPAddress.TabIndex = 260
        '
        'ceRdIrisDeviceEnable
        '
        Me.ceRdIrisDeviceEnable.Location = New System.Drawing.Point(1041, 288)
        Me.ceRdIrisDeviceEnable.Name = "ceRdIrisDeviceEnable"
        Me.ceRdIrisDeviceEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdIrisDeviceEnable.Properties.Appearance.Options.UseFont = True
        Me.ceRdIrisDeviceEnable.Properties.Caption = "Enable"
        Me.ceRdIrisDeviceEnable.Size = New System.Drawing.Size(95, 19)
        Me.ceRdIrisDeviceEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdIrisDeviceEnable.TabIndex = 259
        '
        'cbeRdIrisModel
        '
        Me.cbeRdIrisModel.EditValue = "iCAM7000 Series"
        Me.cbeRdIrisModel.Location = New System.Drawing.Point(619, 288)
        Me.cbeRdIrisModel.Name = "cbeRdIrisModel"
        Me.cbeRdIrisModel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdIrisModel.Properties.Appearance.Options.UseFont = True
        Me.cbeRdIrisModel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdIrisModel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdIrisModel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdIrisModel.Properties.Items.AddRange(New Object() {"iCAM7000 Series"})
        Me.cbeRdIrisModel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdIrisModel.Size = New System.Drawing.Size(418, 20)
        Me.cbeRdIrisModel.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdIrisModel.TabIndex = 258
        '
        'ceRdNotification
        '
        Me.ceRdNotification.Location = New System.Drawing.Point(910, 176)
        Me.ceRdNotification.Name = "ceRdNotification"
        Me.ceRdNotification.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdNotification.Properties.Appearance.Options.UseFont = True
        Me.ceRdNotification.Properties.Caption = "Enable Notification"
        Me.ceRdNotification.Size = New System.Drawing.Size(238, 19)
        Me.ceRdNotification.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdNotification.TabIndex = 248
        '
        'ceInNotification
        '
        Me.ceInNotification.Location = New System.Drawing.Point(921, 238)
        Me.ceInNotification.Name = "ceInNotification"
        Me.ceInNotification.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceInNotification.Properties.Appearance.Options.UseFont = True
        Me.ceInNotification.Properties.Caption = "Enable Notification"
        Me.ceInNotification.Size = New System.Drawing.Size(227, 19)
        Me.ceInNotification.StyleController = Me.LayoutControlDeviceManagement
        Me.ceInNotification.TabIndex = 249
        '
        'ceRdFingerprintDeviceEnable
        '
        Me.ceRdFingerprintDeviceEnable.Location = New System.Drawing.Point(1041, 288)
        Me.ceRdFingerprintDeviceEnable.Name = "ceRdFingerprintDeviceEnable"
        Me.ceRdFingerprintDeviceEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdFingerprintDeviceEnable.Properties.Appearance.Options.UseFont = True
        Me.ceRdFingerprintDeviceEnable.Properties.Caption = "Enable"
        Me.ceRdFingerprintDeviceEnable.Size = New System.Drawing.Size(95, 19)
        Me.ceRdFingerprintDeviceEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdFingerprintDeviceEnable.TabIndex = 248
        '
        'btRDFingerprintConnectTest
        '
        Me.btRDFingerprintConnectTest.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRDFingerprintConnectTest.Appearance.Options.UseFont = True
        Me.btRDFingerprintConnectTest.Location = New System.Drawing.Point(413, 404)
        Me.btRDFingerprintConnectTest.Name = "btRDFingerprintConnectTest"
        Me.btRDFingerprintConnectTest.Size = New System.Drawing.Size(723, 32)
        Me.btRDFingerprintConnectTest.StyleController = Me.LayoutControlDeviceManagement
        Me.btRDFingerprintConnectTest.TabIndex = 257
        Me.btRDFingerprintConnectTest.Text = "Connection Test"
        '
        'teRdFingerprintPort
        '
        Me.teRdFingerprintPort.EditValue = "5005"
        Me.teRdFingerprintPort.Location = New System.Drawing.Point(619, 346)
        Me.teRdFingerprintPort.Name = "teRdFingerprintPort"
        Me.teRdFingerprintPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdFingerprintPort.Properties.Appearance.Options.UseFont = True
        Me.teRdFingerprintPort.Properties.Mask.EditMask = "d"
        Me.teRdFingerprintPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.teRdFingerprintPort.Properties.MaxLength = 5
        Me.teRdFingerprintPort.Size = New System.Drawing.Size(517, 20)
        Me.teRdFingerprintPort.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdFingerprintPort.TabIndex = 256
        '
        'teRdFingerprintIPAddress
        '
        Me.teRdFingerprintIPAddress.Location = New System.Drawing.Point(619, 322)
        Me.teRdFingerprintIPAddress.Name = "teRdFingerprintIPAddress"
        Me.teRdFingerprintIPAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdFingerprintIPAddress.Properties.Appearance.Options.UseFont = True
        Me.teRdFingerprintIPAddress.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(" & _
            "25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.teRdFingerprintIPAddress.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.teRdFingerprintIPAddress.Size = New System.Drawing.Size(517, 20)
        Me.teRdFingerprintIPAddress.StyleController = Me.LayoutControlDeviceManagement
        Me.teRdFingerprintIPAddress.TabIndex = 255
        '
        'cbeRdFingerprintModel
        '
        Me.cbeRdFingerprintModel.Location = New System.Drawing.Point(619, 288)
        Me.cbeRdFingerprintModel.Name = "cbeRdFingerprintModel"
        Me.cbeRdFingerprintModel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdFingerprintModel.Properties.Appearance.Options.UseFont = True
        Me.cbeRdFingerprintModel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdFingerprintModel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdFingerprintModel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdFingerprintModel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdFingerprintModel.Size = New System.Drawing.Size(418, 20)
        Me.cbeRdFingerprintModel.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdFingerprintModel.TabIndex = 254
        '
        'clbFuDeviceList
        '
        Me.clbFuDeviceList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbFuDeviceList.Appearance.Options.UseFont = True
        Me.clbFuDeviceList.CheckOnClick = True
        Me.clbFuDeviceList.Location = New System.Drawing.Point(413, 211)
        Me.clbFuDeviceList.MultiColumn = True
        Me.clbFuDeviceList.Name = "clbFuDeviceList"
        Me.clbFuDeviceList.Size = New System.Drawing.Size(546, 300)
        Me.clbFuDeviceList.StyleController = Me.LayoutControlDeviceManagement
        Me.clbFuDeviceList.TabIndex = 251
        '
        'clbFuInitialization
        '
        Me.clbFuInitialization.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbFuInitialization.Appearance.Options.UseFont = True
        Me.clbFuInitialization.Location = New System.Drawing.Point(808, 568)
        Me.clbFuInitialization.MultiColumn = True
        Me.clbFuInitialization.Name = "clbFuInitialization"
        Me.clbFuInitialization.Size = New System.Drawing.Size(328, 105)
        Me.clbFuInitialization.StyleController = Me.LayoutControlDeviceManagement
        Me.clbFuInitialization.TabIndex = 250
        '
        'ceOuOutputEnable
        '
        Me.ceOuOutputEnable.Location = New System.Drawing.Point(1032, 109)
        Me.ceOuOutputEnable.Name = "ceOuOutputEnable"
        Me.ceOuOutputEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceOuOutputEnable.Properties.Appearance.Options.UseFont = True
        Me.ceOuOutputEnable.Properties.Caption = "Enable"
        Me.ceOuOutputEnable.Size = New System.Drawing.Size(116, 19)
        Me.ceOuOutputEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceOuOutputEnable.TabIndex = 248
        '
        'ceInInputEnable
        '
        Me.ceInInputEnable.Location = New System.Drawing.Point(1032, 109)
        Me.ceInInputEnable.Name = "ceInInputEnable"
        Me.ceInInputEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceInInputEnable.Properties.Appearance.Options.UseFont = True
        Me.ceInInputEnable.Properties.Caption = "Enable"
        Me.ceInInputEnable.Size = New System.Drawing.Size(116, 19)
        Me.ceInInputEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceInInputEnable.TabIndex = 248
        '
        'ceRdReaderEnable
        '
        Me.ceRdReaderEnable.Location = New System.Drawing.Point(1032, 109)
        Me.ceRdReaderEnable.Name = "ceRdReaderEnable"
        Me.ceRdReaderEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceRdReaderEnable.Properties.Appearance.Options.UseFont = True
        Me.ceRdReaderEnable.Properties.Caption = "Enable"
        Me.ceRdReaderEnable.Size = New System.Drawing.Size(116, 19)
        Me.ceRdReaderEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceRdReaderEnable.TabIndex = 247
        '
        'ceDrDoorEnable
        '
        Me.ceDrDoorEnable.Location = New System.Drawing.Point(1032, 109)
        Me.ceDrDoorEnable.Name = "ceDrDoorEnable"
        Me.ceDrDoorEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceDrDoorEnable.Properties.Appearance.Options.UseFont = True
        Me.ceDrDoorEnable.Properties.Caption = "Enable"
        Me.ceDrDoorEnable.Size = New System.Drawing.Size(116, 19)
        Me.ceDrDoorEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.ceDrDoorEnable.TabIndex = 246
        '
        'cbeOuTimescheduleOption
        '
        Me.cbeOuTimescheduleOption.EnterMoveNextControl = True
        Me.cbeOuTimescheduleOption.Location = New System.Drawing.Point(607, 344)
        Me.cbeOuTimescheduleOption.Name = "cbeOuTimescheduleOption"
        Me.cbeOuTimescheduleOption.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuTimescheduleOption.Properties.Appearance.Options.UseFont = True
        Me.cbeOuTimescheduleOption.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeOuTimescheduleOption.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeOuTimescheduleOption.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeOuTimescheduleOption.Properties.DropDownRows = 10
        Me.cbeOuTimescheduleOption.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeOuTimescheduleOption.Size = New System.Drawing.Size(541, 20)
        Me.cbeOuTimescheduleOption.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeOuTimescheduleOption.TabIndex = 95
        '
        'btFuUpload
        '
        Me.btFuUpload.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFuUpload.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.btFuUpload.Appearance.Options.UseFont = True
        Me.btFuUpload.Appearance.Options.UseForeColor = True
        Me.btFuUpload.Location = New System.Drawing.Point(963, 211)
        Me.btFuUpload.Name = "btFuUpload"
        Me.btFuUpload.Size = New System.Drawing.Size(173, 300)
        Me.btFuUpload.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuUpload.TabIndex = 219
        Me.btFuUpload.Text = "Upload"
        '
        'teCoMACAddress
        '
        Me.teCoMACAddress.Location = New System.Drawing.Point(607, 328)
        Me.teCoMACAddress.Name = "teCoMACAddress"
        Me.teCoMACAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCoMACAddress.Properties.Appearance.Options.UseFont = True
        Me.teCoMACAddress.Properties.Mask.EditMask = "[0-9A-F][0-9A-F]-[0-9A-F][0-9A-F]-[0-9A-F][0-9A-F]-[0-9A-F][0-9A-F]-[0-9A-F][0-9A-" & _
            "F]-[0-9A-F][0-9A-F]"
        Me.teCoMACAddress.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.teCoMACAddress.Properties.MaxLength = 17
        Me.teCoMACAddress.Size = New System.Drawing.Size(541, 20)
        Me.teCoMACAddress.StyleController = Me.LayoutControlDeviceManagement
        Me.teCoMACAddress.TabIndex = 230
        '
        'teCoVersion
        '
        Me.teCoVersion.Location = New System.Drawing.Point(982, 109)
        Me.teCoVersion.Name = "teCoVersion"
        Me.teCoVersion.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCoVersion.Properties.Appearance.Options.UseFont = True
        Me.teCoVersion.Properties.ReadOnly = True
        Me.teCoVersion.Size = New System.Drawing.Size(166, 20)
        Me.teCoVersion.StyleController = Me.LayoutControlDeviceManagement
        Me.teCoVersion.TabIndex = 229
        '
        'btCoIPSearch
        '
        Me.btCoIPSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCoIPSearch.Appearance.Options.UseFont = True
        Me.btCoIPSearch.Location = New System.Drawing.Point(1032, 244)
        Me.btCoIPSearch.Name = "btCoIPSearch"
        Me.btCoIPSearch.Size = New System.Drawing.Size(116, 22)
        Me.btCoIPSearch.StyleController = Me.LayoutControlDeviceManagement
        Me.btCoIPSearch.TabIndex = 228
        Me.btCoIPSearch.Text = "Search"
        '
        'rgpFuDateTime
        '
        Me.rgpFuDateTime.Location = New System.Drawing.Point(413, 568)
        Me.rgpFuDateTime.Name = "rgpFuDateTime"
        Me.rgpFuDateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgpFuDateTime.Properties.Appearance.Options.UseFont = True
        Me.rgpFuDateTime.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Real Time"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "User Defined")})
        Me.rgpFuDateTime.Size = New System.Drawing.Size(367, 25)
        Me.rgpFuDateTime.StyleController = Me.LayoutControlDeviceManagement
        Me.rgpFuDateTime.TabIndex = 226
        '
        'rgpFuFunction
        '
        Me.rgpFuFunction.Location = New System.Drawing.Point(413, 127)
        Me.rgpFuFunction.Name = "rgpFuFunction"
        Me.rgpFuFunction.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgpFuFunction.Properties.Appearance.Options.UseFont = True
        Me.rgpFuFunction.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Device Informations(Batch)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Time Setup"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Device Initializatoin")})
        Me.rgpFuFunction.Size = New System.Drawing.Size(723, 27)
        Me.rgpFuFunction.StyleController = Me.LayoutControlDeviceManagement
        Me.rgpFuFunction.TabIndex = 225
        '
        'deFuTime
        '
        Me.deFuTime.EditValue = New Date(2012, 3, 4, 0, 0, 0, 0)
        Me.deFuTime.Location = New System.Drawing.Point(413, 653)
        Me.deFuTime.Name = "deFuTime"
        Me.deFuTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFuTime.Properties.Appearance.Options.UseFont = True
        Me.deFuTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deFuTime.Size = New System.Drawing.Size(367, 20)
        Me.deFuTime.StyleController = Me.LayoutControlDeviceManagement
        Me.deFuTime.TabIndex = 224
        '
        'deFuDate
        '
        Me.deFuDate.EditValue = New Date(2012, 3, 4, 15, 37, 35, 0)
        Me.deFuDate.Location = New System.Drawing.Point(413, 613)
        Me.deFuDate.Name = "deFuDate"
        Me.deFuDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFuDate.Properties.Appearance.Options.UseFont = True
        Me.deFuDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deFuDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deFuDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFuDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deFuDate.Size = New System.Drawing.Size(367, 20)
        Me.deFuDate.StyleController = Me.LayoutControlDeviceManagement
        Me.deFuDate.TabIndex = 223
        '
        'cbeInputOPType
        '
        Me.cbeInputOPType.EnterMoveNextControl = True
        Me.cbeInputOPType.Location = New System.Drawing.Point(607, 499)
        Me.cbeInputOPType.Name = "cbeInputOPType"
        Me.cbeInputOPType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInputOPType.Properties.Appearance.Options.UseFont = True
        Me.cbeInputOPType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInputOPType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInputOPType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInputOPType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInputOPType.Size = New System.Drawing.Size(541, 20)
        Me.cbeInputOPType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeInputOPType.TabIndex = 93
        '
        'btCoUpload
        '
        Me.btCoUpload.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCoUpload.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btCoUpload.Appearance.Options.UseFont = True
        Me.btCoUpload.Appearance.Options.UseForeColor = True
        Me.btCoUpload.Location = New System.Drawing.Point(24, 661)
        Me.btCoUpload.Name = "btCoUpload"
        Me.btCoUpload.Size = New System.Drawing.Size(332, 36)
        Me.btCoUpload.StyleController = Me.LayoutControlDeviceManagement
        Me.btCoUpload.TabIndex = 43
        Me.btCoUpload.TabStop = False
        Me.btCoUpload.Text = "Upload"
        '
        'cbeInDoorContactAlarmEnable
        '
        Me.cbeInDoorContactAlarmEnable.EnterMoveNextControl = True
        Me.cbeInDoorContactAlarmEnable.Location = New System.Drawing.Point(607, 383)
        Me.cbeInDoorContactAlarmEnable.Name = "cbeInDoorContactAlarmEnable"
        Me.cbeInDoorContactAlarmEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInDoorContactAlarmEnable.Properties.Appearance.Options.UseFont = True
        Me.cbeInDoorContactAlarmEnable.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInDoorContactAlarmEnable.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInDoorContactAlarmEnable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInDoorContactAlarmEnable.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInDoorContactAlarmEnable.Size = New System.Drawing.Size(541, 20)
        Me.cbeInDoorContactAlarmEnable.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeInDoorContactAlarmEnable.TabIndex = 87
        '
        'cbeRdTryoutResetTime
        '
        Me.cbeRdTryoutResetTime.EnterMoveNextControl = True
        Me.cbeRdTryoutResetTime.Location = New System.Drawing.Point(631, 484)
        Me.cbeRdTryoutResetTime.Name = "cbeRdTryoutResetTime"
        Me.cbeRdTryoutResetTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdTryoutResetTime.Properties.Appearance.Options.UseFont = True
        Me.cbeRdTryoutResetTime.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdTryoutResetTime.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdTryoutResetTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdTryoutResetTime.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdTryoutResetTime.Size = New System.Drawing.Size(394, 20)
        Me.cbeRdTryoutResetTime.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdTryoutResetTime.TabIndex = 71
        '
        'cbeRdAPBModeLevel
        '
        Me.cbeRdAPBModeLevel.EnterMoveNextControl = True
        Me.cbeRdAPBModeLevel.Location = New System.Drawing.Point(631, 393)
        Me.cbeRdAPBModeLevel.Name = "cbeRdAPBModeLevel"
        Me.cbeRdAPBModeLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdAPBModeLevel.Properties.Appearance.Options.UseFont = True
        Me.cbeRdAPBModeLevel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdAPBModeLevel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdAPBModeLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdAPBModeLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdAPBModeLevel.Size = New System.Drawing.Size(493, 20)
        Me.cbeRdAPBModeLevel.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdAPBModeLevel.TabIndex = 78
        '
        'cbeRdOPModeLevel
        '
        Me.cbeRdOPModeLevel.EnterMoveNextControl = True
        Me.cbeRdOPModeLevel.Location = New System.Drawing.Point(631, 335)
        Me.cbeRdOPModeLevel.Name = "cbeRdOPModeLevel"
        Me.cbeRdOPModeLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdOPModeLevel.Properties.Appearance.Options.UseFont = True
        Me.cbeRdOPModeLevel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdOPModeLevel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdOPModeLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdOPModeLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdOPModeLevel.Size = New System.Drawing.Size(493, 20)
        Me.cbeRdOPModeLevel.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeRdOPModeLevel.TabIndex = 76
        '
        'cbeCoDoorControlType
        '
        Me.cbeCoDoorControlType.EnterMoveNextControl = True
        Me.cbeCoDoorControlType.Location = New System.Drawing.Point(607, 133)
        Me.cbeCoDoorControlType.Name = "cbeCoDoorControlType"
        Me.cbeCoDoorControlType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoDoorControlType.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeCoDoorControlType.Properties.Appearance.Options.UseFont = True
        Me.cbeCoDoorControlType.Properties.Appearance.Options.UseForeColor = True
        Me.cbeCoDoorControlType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoDoorControlType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoDoorControlType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoDoorControlType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoDoorControlType.Size = New System.Drawing.Size(165, 20)
        Me.cbeCoDoorControlType.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeCoDoorControlType.TabIndex = 8
        '
        'btRdOutputOPMgnt
        '
        Me.btRdOutputOPMgnt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRdOutputOPMgnt.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btRdOutputOPMgnt.Appearance.Options.UseFont = True
        Me.btRdOutputOPMgnt.Appearance.Options.UseForeColor = True
        Me.btRdOutputOPMgnt.Location = New System.Drawing.Point(401, 59)
        Me.btRdOutputOPMgnt.Name = "btRdOutputOPMgnt"
        Me.btRdOutputOPMgnt.Size = New System.Drawing.Size(371, 28)
        Me.btRdOutputOPMgnt.StyleController = Me.LayoutControlDeviceManagement
        Me.btRdOutputOPMgnt.TabIndex = 214
        Me.btRdOutputOPMgnt.TabStop = False
    End Sub

End Class
