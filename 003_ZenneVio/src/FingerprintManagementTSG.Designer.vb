Partial Class FingerprintManagementTSG
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FingerprintManagementTSG))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbFGREnrollmentTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tbName = New DevExpress.XtraEditors.TextEdit()
        Me.btDeleteAllEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btSetAllEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.cbeFingerprintDeviceBatch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tbIDIndex = New DevExpress.XtraEditors.TextEdit()
        Me.cbeFingerprintDevice = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.teFingerprint2 = New DevExpress.XtraEditors.TextEdit()
        Me.teFingerprint1 = New DevExpress.XtraEditors.TextEdit()
        Me.btEnrollByUSB = New DevExpress.XtraEditors.SimpleButton()
        Me.tbCardNo = New DevExpress.XtraEditors.TextEdit()
        Me.tbEmployeeID = New DevExpress.XtraEditors.TextEdit()
        Me.ceEnrFingerprint1 = New DevExpress.XtraEditors.CheckEdit()
        Me.btDeleteEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btSetEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.ceEnrFingerprint2 = New DevExpress.XtraEditors.CheckEdit()
        Me.btGetEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.tbEnrollNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tgIndividual = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbEnrFingerprint1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrFingerprint2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrNumber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpPersonInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbEnrName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrEmployeeID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbIDIndex = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrCardNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpFingerprintMngt = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblFingerprintDevice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tgBatch = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpBatch = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblFingerprintDeviceBatch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AxSFC3KPC1 = New AxSFC3KPCLib.AxSFC3KPC()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.tbName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeFingerprintDeviceBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbIDIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeFingerprintDevice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFingerprint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFingerprint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEmployeeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrFingerprint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrFingerprint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEnrollNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrFingerprint1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrFingerprint2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrEmployeeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbIDIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFingerprintMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFingerprintDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFingerprintDeviceBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxSFC3KPC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.AxSFC3KPC1)
        Me.PanelControl1.Controls.Add(Me.lbFGREnrollmentTitle)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(484, 54)
        Me.PanelControl1.TabIndex = 10
        '
        'lbFGREnrollmentTitle
        '
        Me.lbFGREnrollmentTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbFGREnrollmentTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbFGREnrollmentTitle.Name = "lbFGREnrollmentTitle"
        Me.lbFGREnrollmentTitle.Size = New System.Drawing.Size(211, 25)
        Me.lbFGREnrollmentTitle.TabIndex = 49
        Me.lbFGREnrollmentTitle.Text = "Fingerprint Enrollment"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(426, 26)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 49
        Me.lkExit.Text = "Close"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tbName)
        Me.LayoutControl1.Controls.Add(Me.btDeleteAllEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btSetAllEnrollData)
        Me.LayoutControl1.Controls.Add(Me.cbeFingerprintDeviceBatch)
        Me.LayoutControl1.Controls.Add(Me.tbIDIndex)
        Me.LayoutControl1.Controls.Add(Me.cbeFingerprintDevice)
        Me.LayoutControl1.Controls.Add(Me.teFingerprint2)
        Me.LayoutControl1.Controls.Add(Me.teFingerprint1)
        Me.LayoutControl1.Controls.Add(Me.btEnrollByUSB)
        Me.LayoutControl1.Controls.Add(Me.tbCardNo)
        Me.LayoutControl1.Controls.Add(Me.tbEmployeeID)
        Me.LayoutControl1.Controls.Add(Me.ceEnrFingerprint1)
        Me.LayoutControl1.Controls.Add(Me.btDeleteEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btSetEnrollData)
        Me.LayoutControl1.Controls.Add(Me.ceEnrFingerprint2)
        Me.LayoutControl1.Controls.Add(Me.btGetEnrollData)
        Me.LayoutControl1.Controls.Add(Me.tbEnrollNumber)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem15})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(484, 517)
        Me.LayoutControl1.TabIndex = 11
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(105, 78)
        Me.tbName.Name = "tbName"
        Me.tbName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbName.Properties.Appearance.Options.UseFont = True
        Me.tbName.Properties.Appearance.Options.UseForeColor = True
        Me.tbName.Properties.ReadOnly = True
        Me.tbName.Size = New System.Drawing.Size(343, 20)
        Me.tbName.StyleController = Me.LayoutControl1
        Me.tbName.TabIndex = 24
        Me.tbName.TabStop = False
        '
        'btDeleteAllEnrollData
        '
        Me.btDeleteAllEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeleteAllEnrollData.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDeleteAllEnrollData.Appearance.Options.UseFont = True
        Me.btDeleteAllEnrollData.Appearance.Options.UseForeColor = True
        Me.btDeleteAllEnrollData.Location = New System.Drawing.Point(245, 113)
        Me.btDeleteAllEnrollData.Name = "btDeleteAllEnrollData"
        Me.btDeleteAllEnrollData.Size = New System.Drawing.Size(203, 32)
        Me.btDeleteAllEnrollData.StyleController = Me.LayoutControl1
        Me.btDeleteAllEnrollData.TabIndex = 12
        Me.btDeleteAllEnrollData.Text = "Unregister All Enroll Data"
        '
        'btSetAllEnrollData
        '
        Me.btSetAllEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSetAllEnrollData.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btSetAllEnrollData.Appearance.Options.UseFont = True
        Me.btSetAllEnrollData.Appearance.Options.UseForeColor = True
        Me.btSetAllEnrollData.Location = New System.Drawing.Point(36, 113)
        Me.btSetAllEnrollData.Name = "btSetAllEnrollData"
        Me.btSetAllEnrollData.Size = New System.Drawing.Size(205, 32)
        Me.btSetAllEnrollData.StyleController = Me.LayoutControl1
        Me.btSetAllEnrollData.TabIndex = 12
        Me.btSetAllEnrollData.Text = "Set All Enroll Data"
        '
        'cbeFingerprintDeviceBatch
        '
        Me.cbeFingerprintDeviceBatch.Location = New System.Drawing.Point(105, 78)
        Me.cbeFingerprintDeviceBatch.Name = "cbeFingerprintDeviceBatch"
        Me.cbeFingerprintDeviceBatch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeFingerprintDeviceBatch.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeFingerprintDeviceBatch.Properties.Appearance.Options.UseFont = True
        Me.cbeFingerprintDeviceBatch.Properties.Appearance.Options.UseForeColor = True
        Me.cbeFingerprintDeviceBatch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeFingerprintDeviceBatch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeFingerprintDeviceBatch.Size = New System.Drawing.Size(343, 20)
        Me.cbeFingerprintDeviceBatch.StyleController = Me.LayoutControl1
        Me.cbeFingerprintDeviceBatch.TabIndex = 22
        Me.cbeFingerprintDeviceBatch.TabStop = False
        '
        'tbIDIndex
        '
        Me.tbIDIndex.Location = New System.Drawing.Point(105, 126)
        Me.tbIDIndex.Name = "tbIDIndex"
        Me.tbIDIndex.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbIDIndex.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbIDIndex.Properties.Appearance.Options.UseFont = True
        Me.tbIDIndex.Properties.Appearance.Options.UseForeColor = True
        Me.tbIDIndex.Properties.ReadOnly = True
        Me.tbIDIndex.Size = New System.Drawing.Size(343, 20)
        Me.tbIDIndex.StyleController = Me.LayoutControl1
        Me.tbIDIndex.TabIndex = 22
        '
        'cbeFingerprintDevice
        '
        Me.cbeFingerprintDevice.Location = New System.Drawing.Point(105, 193)
        Me.cbeFingerprintDevice.Name = "cbeFingerprintDevice"
        Me.cbeFingerprintDevice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeFingerprintDevice.Properties.Appearance.Options.UseFont = True
        Me.cbeFingerprintDevice.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeFingerprintDevice.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeFingerprintDevice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeFingerprintDevice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeFingerprintDevice.Size = New System.Drawing.Size(343, 20)
        Me.cbeFingerprintDevice.StyleController = Me.LayoutControl1
        Me.cbeFingerprintDevice.TabIndex = 21
        Me.cbeFingerprintDevice.TabStop = False
        '
        'teFingerprint2
        '
        Me.teFingerprint2.Location = New System.Drawing.Point(105, 354)
        Me.teFingerprint2.Name = "teFingerprint2"
        Me.teFingerprint2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teFingerprint2.Properties.Appearance.Options.UseFont = True
        Me.teFingerprint2.Properties.ReadOnly = True
        Me.teFingerprint2.Size = New System.Drawing.Size(320, 20)
        Me.teFingerprint2.StyleController = Me.LayoutControl1
        Me.teFingerprint2.TabIndex = 20
        Me.teFingerprint2.TabStop = False
        '
        'teFingerprint1
        '
        Me.teFingerprint1.Location = New System.Drawing.Point(105, 330)
        Me.teFingerprint1.Name = "teFingerprint1"
        Me.teFingerprint1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teFingerprint1.Properties.Appearance.Options.UseFont = True
        Me.teFingerprint1.Properties.ReadOnly = True
        Me.teFingerprint1.Size = New System.Drawing.Size(320, 20)
        Me.teFingerprint1.StyleController = Me.LayoutControl1
        Me.teFingerprint1.TabIndex = 19
        Me.teFingerprint1.TabStop = False
        '
        'btEnrollByUSB
        '
        Me.btEnrollByUSB.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnrollByUSB.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.btEnrollByUSB.Appearance.Options.UseFont = True
        Me.btEnrollByUSB.Appearance.Options.UseForeColor = True
        Me.btEnrollByUSB.Location = New System.Drawing.Point(36, 227)
        Me.btEnrollByUSB.Name = "btEnrollByUSB"
        Me.btEnrollByUSB.Size = New System.Drawing.Size(204, 32)
        Me.btEnrollByUSB.StyleController = Me.LayoutControl1
        Me.btEnrollByUSB.TabIndex = 16
        Me.btEnrollByUSB.Text = "Enroll by USB Device."
        '
        'tbCardNo
        '
        Me.tbCardNo.Location = New System.Drawing.Point(322, 102)
        Me.tbCardNo.Name = "tbCardNo"
        Me.tbCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCardNo.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbCardNo.Properties.Appearance.Options.UseFont = True
        Me.tbCardNo.Properties.Appearance.Options.UseForeColor = True
        Me.tbCardNo.Properties.ReadOnly = True
        Me.tbCardNo.Size = New System.Drawing.Size(126, 20)
        Me.tbCardNo.StyleController = Me.LayoutControl1
        Me.tbCardNo.TabIndex = 15
        Me.tbCardNo.TabStop = False
        '
        'tbEmployeeID
        '
        Me.tbEmployeeID.Location = New System.Drawing.Point(105, 102)
        Me.tbEmployeeID.Name = "tbEmployeeID"
        Me.tbEmployeeID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEmployeeID.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEmployeeID.Properties.Appearance.Options.UseFont = True
        Me.tbEmployeeID.Properties.Appearance.Options.UseForeColor = True
        Me.tbEmployeeID.Properties.ReadOnly = True
        Me.tbEmployeeID.Size = New System.Drawing.Size(144, 20)
        Me.tbEmployeeID.StyleController = Me.LayoutControl1
        Me.tbEmployeeID.TabIndex = 14
        Me.tbEmployeeID.TabStop = False
        '
        'ceEnrFingerprint1
        '
        Me.ceEnrFingerprint1.Location = New System.Drawing.Point(429, 330)
        Me.ceEnrFingerprint1.Name = "ceEnrFingerprint1"
        Me.ceEnrFingerprint1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceEnrFingerprint1.Properties.Appearance.Options.UseFont = True
        Me.ceEnrFingerprint1.Properties.Caption = ""
        Me.ceEnrFingerprint1.Properties.ReadOnly = True
        Me.ceEnrFingerprint1.Size = New System.Drawing.Size(19, 19)
        Me.ceEnrFingerprint1.StyleController = Me.LayoutControl1
        Me.ceEnrFingerprint1.TabIndex = 10
        Me.ceEnrFingerprint1.TabStop = False
        '
        'btDeleteEnrollData
        '
        Me.btDeleteEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeleteEnrollData.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDeleteEnrollData.Appearance.Options.UseFont = True
        Me.btDeleteEnrollData.Appearance.Options.UseForeColor = True
        Me.btDeleteEnrollData.Location = New System.Drawing.Point(245, 388)
        Me.btDeleteEnrollData.Name = "btDeleteEnrollData"
        Me.btDeleteEnrollData.Size = New System.Drawing.Size(203, 32)
        Me.btDeleteEnrollData.StyleController = Me.LayoutControl1
        Me.btDeleteEnrollData.TabIndex = 7
        Me.btDeleteEnrollData.Text = "Unregister Enroll Data"
        '
        'btSetEnrollData
        '
        Me.btSetEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSetEnrollData.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btSetEnrollData.Appearance.Options.UseFont = True
        Me.btSetEnrollData.Appearance.Options.UseForeColor = True
        Me.btSetEnrollData.Location = New System.Drawing.Point(36, 388)
        Me.btSetEnrollData.Name = "btSetEnrollData"
        Me.btSetEnrollData.Size = New System.Drawing.Size(205, 32)
        Me.btSetEnrollData.StyleController = Me.LayoutControl1
        Me.btSetEnrollData.TabIndex = 6
        Me.btSetEnrollData.Text = "Set Enroll Data"
        '
        'ceEnrFingerprint2
        '
        Me.ceEnrFingerprint2.Location = New System.Drawing.Point(429, 354)
        Me.ceEnrFingerprint2.Name = "ceEnrFingerprint2"
        Me.ceEnrFingerprint2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceEnrFingerprint2.Properties.Appearance.Options.UseFont = True
        Me.ceEnrFingerprint2.Properties.Caption = ""
        Me.ceEnrFingerprint2.Properties.ReadOnly = True
        Me.ceEnrFingerprint2.Size = New System.Drawing.Size(19, 19)
        Me.ceEnrFingerprint2.StyleController = Me.LayoutControl1
        Me.ceEnrFingerprint2.TabIndex = 12
        Me.ceEnrFingerprint2.TabStop = False
        '
        'btGetEnrollData
        '
        Me.btGetEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGetEnrollData.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.btGetEnrollData.Appearance.Options.UseFont = True
        Me.btGetEnrollData.Appearance.Options.UseForeColor = True
        Me.btGetEnrollData.Location = New System.Drawing.Point(244, 227)
        Me.btGetEnrollData.Name = "btGetEnrollData"
        Me.btGetEnrollData.Size = New System.Drawing.Size(204, 32)
        Me.btGetEnrollData.StyleController = Me.LayoutControl1
        Me.btGetEnrollData.TabIndex = 5
        Me.btGetEnrollData.Text = "Get Enroll Data"
        '
        'tbEnrollNumber
        '
        Me.tbEnrollNumber.Location = New System.Drawing.Point(105, 306)
        Me.tbEnrollNumber.Name = "tbEnrollNumber"
        Me.tbEnrollNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEnrollNumber.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEnrollNumber.Properties.Appearance.Options.UseFont = True
        Me.tbEnrollNumber.Properties.Appearance.Options.UseForeColor = True
        Me.tbEnrollNumber.Size = New System.Drawing.Size(343, 20)
        Me.tbEnrollNumber.StyleController = Me.LayoutControl1
        Me.tbEnrollNumber.TabIndex = 4
        Me.tbEnrollNumber.TabStop = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(283, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(224, 173)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(448, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(193, 297)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(484, 517)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tgIndividual
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(464, 497)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tgIndividual, Me.tgBatch})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tgIndividual
        '
        Me.tgIndividual.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tgIndividual.AppearanceGroup.Options.UseFont = True
        Me.tgIndividual.CustomizationFormText = "Individual"
        Me.tgIndividual.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.grpPersonInfo, Me.grpFingerprintMngt})
        Me.tgIndividual.Location = New System.Drawing.Point(0, 0)
        Me.tgIndividual.Name = "tgIndividual"
        Me.tgIndividual.Size = New System.Drawing.Size(440, 450)
        Me.tgIndividual.Text = "Individual"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = " "
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrFingerprint1, Me.lbEnrFingerprint2, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.lblEnrNumber, Me.EmptySpaceItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(440, 222)
        Me.LayoutControlGroup2.Text = " "
        '
        'lbEnrFingerprint1
        '
        Me.lbEnrFingerprint1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrFingerprint1.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrFingerprint1.Control = Me.teFingerprint1
        Me.lbEnrFingerprint1.CustomizationFormText = "LayoutControlItem1"
        Me.lbEnrFingerprint1.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrFingerprint1.Name = "lbEnrFingerprint1"
        Me.lbEnrFingerprint1.Size = New System.Drawing.Size(393, 24)
        Me.lbEnrFingerprint1.Text = "Finger #1"
        Me.lbEnrFingerprint1.TextSize = New System.Drawing.Size(66, 13)
        '
        'lbEnrFingerprint2
        '
        Me.lbEnrFingerprint2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrFingerprint2.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrFingerprint2.Control = Me.teFingerprint2
        Me.lbEnrFingerprint2.CustomizationFormText = "LayoutControlItem5"
        Me.lbEnrFingerprint2.Location = New System.Drawing.Point(0, 48)
        Me.lbEnrFingerprint2.Name = "lbEnrFingerprint2"
        Me.lbEnrFingerprint2.Size = New System.Drawing.Size(393, 24)
        Me.lbEnrFingerprint2.Text = "Finger #2"
        Me.lbEnrFingerprint2.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(416, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btSetEnrollData
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(98, 36)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(209, 36)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btDeleteEnrollData
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(209, 82)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(139, 36)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(207, 36)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btEnrollByUSB
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(132, 36)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(208, 36)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ceEnrFingerprint1
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(393, 24)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ceEnrFingerprint2
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(393, 48)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'lblEnrNumber
        '
        Me.lblEnrNumber.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrNumber.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrNumber.Control = Me.tbEnrollNumber
        Me.lblEnrNumber.CustomizationFormText = "LayoutControlItem1"
        Me.lblEnrNumber.Location = New System.Drawing.Point(0, 0)
        Me.lblEnrNumber.Name = "lblEnrNumber"
        Me.lblEnrNumber.Size = New System.Drawing.Size(416, 24)
        Me.lblEnrNumber.Text = "Enroll Number"
        Me.lblEnrNumber.TextSize = New System.Drawing.Size(66, 13)
        '
        'grpPersonInfo
        '
        Me.grpPersonInfo.CustomizationFormText = "LayoutControlGroup5"
        Me.grpPersonInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrName, Me.lbEnrEmployeeID, Me.lbIDIndex, Me.lblEnrCardNo})
        Me.grpPersonInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpPersonInfo.Name = "grpPersonInfo"
        Me.grpPersonInfo.Size = New System.Drawing.Size(440, 115)
        Me.grpPersonInfo.Text = "Person Info"
        '
        'lbEnrName
        '
        Me.lbEnrName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrName.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrName.Control = Me.tbName
        Me.lbEnrName.CustomizationFormText = "Name"
        Me.lbEnrName.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrName.Name = "lbEnrName"
        Me.lbEnrName.Size = New System.Drawing.Size(416, 24)
        Me.lbEnrName.Text = "Name"
        Me.lbEnrName.TextSize = New System.Drawing.Size(66, 13)
        '
        'lbEnrEmployeeID
        '
        Me.lbEnrEmployeeID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrEmployeeID.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrEmployeeID.Control = Me.tbEmployeeID
        Me.lbEnrEmployeeID.CustomizationFormText = "Employee ID"
        Me.lbEnrEmployeeID.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrEmployeeID.Name = "lbEnrEmployeeID"
        Me.lbEnrEmployeeID.Size = New System.Drawing.Size(217, 24)
        Me.lbEnrEmployeeID.Text = "Employee ID"
        Me.lbEnrEmployeeID.TextSize = New System.Drawing.Size(66, 13)
        '
        'lbIDIndex
        '
        Me.lbIDIndex.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIDIndex.AppearanceItemCaption.Options.UseFont = True
        Me.lbIDIndex.Control = Me.tbIDIndex
        Me.lbIDIndex.CustomizationFormText = "IDX"
        Me.lbIDIndex.Location = New System.Drawing.Point(0, 48)
        Me.lbIDIndex.Name = "lbIDIndex"
        Me.lbIDIndex.Size = New System.Drawing.Size(416, 24)
        Me.lbIDIndex.Text = "IDX"
        Me.lbIDIndex.TextSize = New System.Drawing.Size(66, 13)
        '
        'lblEnrCardNo
        '
        Me.lblEnrCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrCardNo.Control = Me.tbCardNo
        Me.lblEnrCardNo.CustomizationFormText = "Card No."
        Me.lblEnrCardNo.Location = New System.Drawing.Point(217, 24)
        Me.lblEnrCardNo.Name = "lblEnrCardNo"
        Me.lblEnrCardNo.Size = New System.Drawing.Size(199, 24)
        Me.lblEnrCardNo.Text = "Card No."
        Me.lblEnrCardNo.TextSize = New System.Drawing.Size(66, 13)
        '
        'grpFingerprintMngt
        '
        Me.grpFingerprintMngt.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFingerprintMngt.AppearanceGroup.Options.UseFont = True
        Me.grpFingerprintMngt.CustomizationFormText = "Fingerprint Management"
        Me.grpFingerprintMngt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFingerprintDevice, Me.LayoutControlItem13, Me.EmptySpaceItem4, Me.LayoutControlItem2})
        Me.grpFingerprintMngt.Location = New System.Drawing.Point(0, 115)
        Me.grpFingerprintMngt.Name = "grpFingerprintMngt"
        Me.grpFingerprintMngt.Size = New System.Drawing.Size(440, 113)
        Me.grpFingerprintMngt.Text = "Fingerprint Management"
        '
        'lblFingerprintDevice
        '
        Me.lblFingerprintDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFingerprintDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lblFingerprintDevice.Control = Me.cbeFingerprintDevice
        Me.lblFingerprintDevice.CustomizationFormText = "Fingerprint Device"
        Me.lblFingerprintDevice.Location = New System.Drawing.Point(0, 0)
        Me.lblFingerprintDevice.Name = "lblFingerprintDevice"
        Me.lblFingerprintDevice.Size = New System.Drawing.Size(416, 24)
        Me.lblFingerprintDevice.Text = "Fingerprint"
        Me.lblFingerprintDevice.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btGetEnrollData
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(208, 34)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(99, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(208, 36)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'tgBatch
        '
        Me.tgBatch.CustomizationFormText = "Batch"
        Me.tgBatch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatch})
        Me.tgBatch.Location = New System.Drawing.Point(0, 0)
        Me.tgBatch.Name = "tgBatch"
        Me.tgBatch.Size = New System.Drawing.Size(440, 450)
        Me.tgBatch.Text = "Batch"
        '
        'grpBatch
        '
        Me.grpBatch.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatch.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpBatch.AppearanceGroup.Options.UseFont = True
        Me.grpBatch.AppearanceGroup.Options.UseForeColor = True
        Me.grpBatch.CustomizationFormText = " "
        Me.grpBatch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.lblFingerprintDeviceBatch, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem6})
        Me.grpBatch.Location = New System.Drawing.Point(0, 0)
        Me.grpBatch.Name = "grpBatch"
        Me.grpBatch.Size = New System.Drawing.Size(440, 450)
        Me.grpBatch.Text = "Batch"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(416, 11)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblFingerprintDeviceBatch
        '
        Me.lblFingerprintDeviceBatch.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFingerprintDeviceBatch.AppearanceItemCaption.Options.UseFont = True
        Me.lblFingerprintDeviceBatch.Control = Me.cbeFingerprintDeviceBatch
        Me.lblFingerprintDeviceBatch.CustomizationFormText = "Fingerprint Device"
        Me.lblFingerprintDeviceBatch.Location = New System.Drawing.Point(0, 0)
        Me.lblFingerprintDeviceBatch.Name = "lblFingerprintDeviceBatch"
        Me.lblFingerprintDeviceBatch.Size = New System.Drawing.Size(416, 24)
        Me.lblFingerprintDeviceBatch.Text = "Device"
        Me.lblFingerprintDeviceBatch.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btSetAllEnrollData
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 35)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(115, 36)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(209, 36)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 71)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(416, 336)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btDeleteAllEnrollData
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(209, 35)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(156, 36)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(207, 36)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'AxSFC3KPC1
        '
        Me.AxSFC3KPC1.Enabled = True
        Me.AxSFC3KPC1.Location = New System.Drawing.Point(308, 5)
        Me.AxSFC3KPC1.Name = "AxSFC3KPC1"
        Me.AxSFC3KPC1.OcxState = CType(resources.GetObject("AxSFC3KPC1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSFC3KPC1.Size = New System.Drawing.Size(100, 50)
        Me.AxSFC3KPC1.TabIndex = 51
        Me.AxSFC3KPC1.Visible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(416, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(416, 61)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'FingerprintManagementTSG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 571)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Sharp Plus"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FingerprintManagementTSG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fingerprint Management(750/550, 3300/3400/3500)"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.tbName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeFingerprintDeviceBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbIDIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeFingerprintDevice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFingerprint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFingerprint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbCardNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEmployeeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEnrFingerprint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEnrFingerprint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEnrollNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgIndividual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrFingerprint1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrFingerprint2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrEmployeeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbIDIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrCardNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFingerprintMngt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFingerprintDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFingerprintDeviceBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxSFC3KPC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
