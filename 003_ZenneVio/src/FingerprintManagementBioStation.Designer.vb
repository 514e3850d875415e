Partial Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FingerprintManagementBioStation))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbFGREnrollmentTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btEnrollByUSB = New DevExpress.XtraEditors.SimpleButton()
        Me.btDeleteAllEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btSetAllEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.cbeFingerprintDeviceBatch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tbEnrollPassword = New DevExpress.XtraEditors.TextEdit()
        Me.tbEnrollNumber = New DevExpress.XtraEditors.TextEdit()
        Me.btDeleteEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btSetEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btGetEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btEnrollByBS = New DevExpress.XtraEditors.SimpleButton()
        Me.ceEnrFingerprint2 = New DevExpress.XtraEditors.CheckEdit()
        Me.teFingerprint2 = New DevExpress.XtraEditors.TextEdit()
        Me.ceEnrFingerprint1 = New DevExpress.XtraEditors.CheckEdit()
        Me.teFingerprint1 = New DevExpress.XtraEditors.TextEdit()
        Me.tbCardNo = New DevExpress.XtraEditors.TextEdit()
        Me.tbName = New DevExpress.XtraEditors.TextEdit()
        Me.tbEmployeeID = New DevExpress.XtraEditors.TextEdit()
        Me.cbeFingerprintDevice = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tgIndividual = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbEnrFingerprint1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrFingerprint2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrNumber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpPersonInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbEnrEmployeeID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrCardNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpFingerprintMngt = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblFingerprintDevice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tgBatch = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpBatch = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblFingerprintDeviceBatch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbeFingerprintDeviceBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEnrollPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEnrollNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrFingerprint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFingerprint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrFingerprint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFingerprint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEmployeeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeFingerprintDevice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrFingerprint1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrFingerprint2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrEmployeeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFingerprintMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFingerprintDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFingerprintDeviceBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lbFGREnrollmentTitle)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(484, 54)
        Me.PanelControl1.TabIndex = 11
        '
        'lbFGREnrollmentTitle
        '
        Me.lbFGREnrollmentTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbFGREnrollmentTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbFGREnrollmentTitle.Name = "lbFGREnrollmentTitle"
        Me.lbFGREnrollmentTitle.Size = New System.Drawing.Size(211, BS_FST_MAX_FACE_TEMPLATE)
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
        Me.LayoutControl1.Controls.Add(Me.btEnrollByUSB)
        Me.LayoutControl1.Controls.Add(Me.btDeleteAllEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btSetAllEnrollData)
        Me.LayoutControl1.Controls.Add(Me.cbeFingerprintDeviceBatch)
        Me.LayoutControl1.Controls.Add(Me.tbEnrollPassword)
        Me.LayoutControl1.Controls.Add(Me.tbEnrollNumber)
        Me.LayoutControl1.Controls.Add(Me.btDeleteEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btSetEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btGetEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btEnrollByBS)
        Me.LayoutControl1.Controls.Add(Me.ceEnrFingerprint2)
        Me.LayoutControl1.Controls.Add(Me.teFingerprint2)
        Me.LayoutControl1.Controls.Add(Me.ceEnrFingerprint1)
        Me.LayoutControl1.Controls.Add(Me.teFingerprint1)
        Me.LayoutControl1.Controls.Add(Me.tbCardNo)
        Me.LayoutControl1.Controls.Add(Me.tbName)
        Me.LayoutControl1.Controls.Add(Me.tbEmployeeID)
        Me.LayoutControl1.Controls.Add(Me.cbeFingerprintDevice)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(484, 473)
        Me.LayoutControl1.TabIndex = 12
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btEnrollByUSB
        '
        Me.btEnrollByUSB.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnrollByUSB.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btEnrollByUSB.Appearance.Options.UseFont = True
        Me.btEnrollByUSB.Appearance.Options.UseForeColor = True
        Me.btEnrollByUSB.Location = New System.Drawing.Point(36, 246)
        Me.btEnrollByUSB.Name = "btEnrollByUSB"
        Me.btEnrollByUSB.Size = New System.Drawing.Size(412, 32)
        Me.btEnrollByUSB.StyleController = Me.LayoutControl1
        Me.btEnrollByUSB.TabIndex = 14
        Me.btEnrollByUSB.Text = "Enroll by USB Device."
        '
        'btDeleteAllEnrollData
        '
        Me.btDeleteAllEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeleteAllEnrollData.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDeleteAllEnrollData.Appearance.Options.UseFont = True
        Me.btDeleteAllEnrollData.Appearance.Options.UseForeColor = True
        Me.btDeleteAllEnrollData.Location = New System.Drawing.Point(245, 114)
        Me.btDeleteAllEnrollData.Name = "btDeleteAllEnrollData"
        Me.btDeleteAllEnrollData.Size = New System.Drawing.Size(203, 32)
        Me.btDeleteAllEnrollData.StyleController = Me.LayoutControl1
        Me.btDeleteAllEnrollData.TabIndex = 13
        Me.btDeleteAllEnrollData.Text = "Unregister All Enroll Data"
        '
        'btSetAllEnrollData
        '
        Me.btSetAllEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSetAllEnrollData.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btSetAllEnrollData.Appearance.Options.UseFont = True
        Me.btSetAllEnrollData.Appearance.Options.UseForeColor = True
        Me.btSetAllEnrollData.Location = New System.Drawing.Point(36, 114)
        Me.btSetAllEnrollData.Name = "btSetAllEnrollData"
        Me.btSetAllEnrollData.Size = New System.Drawing.Size(205, 32)
        Me.btSetAllEnrollData.StyleController = Me.LayoutControl1
        Me.btSetAllEnrollData.TabIndex = 13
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
        Me.cbeFingerprintDeviceBatch.TabIndex = 26
        Me.cbeFingerprintDeviceBatch.TabStop = False
        '
        'tbEnrollPassword
        '
        Me.tbEnrollPassword.Location = New System.Drawing.Point(105, 126)
        Me.tbEnrollPassword.Name = "tbEnrollPassword"
        Me.tbEnrollPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEnrollPassword.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEnrollPassword.Properties.Appearance.Options.UseFont = True
        Me.tbEnrollPassword.Properties.Appearance.Options.UseForeColor = True
        Me.tbEnrollPassword.Size = New System.Drawing.Size(343, 20)
        Me.tbEnrollPassword.StyleController = Me.LayoutControl1
        Me.tbEnrollPassword.TabIndex = 14
        Me.tbEnrollPassword.TabStop = False
        '
        'tbEnrollNumber
        '
        Me.tbEnrollNumber.Location = New System.Drawing.Point(105, 174)
        Me.tbEnrollNumber.Name = "tbEnrollNumber"
        Me.tbEnrollNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEnrollNumber.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEnrollNumber.Properties.Appearance.Options.UseFont = True
        Me.tbEnrollNumber.Properties.Appearance.Options.UseForeColor = True
        Me.tbEnrollNumber.Size = New System.Drawing.Size(343, 20)
        Me.tbEnrollNumber.StyleController = Me.LayoutControl1
        Me.tbEnrollNumber.TabIndex = 13
        Me.tbEnrollNumber.TabStop = False
        '
        'btDeleteEnrollData
        '
        Me.btDeleteEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeleteEnrollData.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDeleteEnrollData.Appearance.Options.UseFont = True
        Me.btDeleteEnrollData.Appearance.Options.UseForeColor = True
        Me.btDeleteEnrollData.Location = New System.Drawing.Point(245, 292)
        Me.btDeleteEnrollData.Name = "btDeleteEnrollData"
        Me.btDeleteEnrollData.Size = New System.Drawing.Size(203, 32)
        Me.btDeleteEnrollData.StyleController = Me.LayoutControl1
        Me.btDeleteEnrollData.TabIndex = 13
        Me.btDeleteEnrollData.Text = "Unregister Enroll Data"
        '
        'btSetEnrollData
        '
        Me.btSetEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSetEnrollData.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btSetEnrollData.Appearance.Options.UseFont = True
        Me.btSetEnrollData.Appearance.Options.UseForeColor = True
        Me.btSetEnrollData.Location = New System.Drawing.Point(36, 292)
        Me.btSetEnrollData.Name = "btSetEnrollData"
        Me.btSetEnrollData.Size = New System.Drawing.Size(205, 32)
        Me.btSetEnrollData.StyleController = Me.LayoutControl1
        Me.btSetEnrollData.TabIndex = 13
        Me.btSetEnrollData.Text = "Set Enroll Data"
        '
        'btGetEnrollData
        '
        Me.btGetEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGetEnrollData.Appearance.Options.UseFont = True
        Me.btGetEnrollData.Location = New System.Drawing.Point(245, 405)
        Me.btGetEnrollData.Name = "btGetEnrollData"
        Me.btGetEnrollData.Size = New System.Drawing.Size(203, 32)
        Me.btGetEnrollData.StyleController = Me.LayoutControl1
        Me.btGetEnrollData.TabIndex = 13
        Me.btGetEnrollData.Text = "Get Enroll Data"
        '
        'btEnrollByBS
        '
        Me.btEnrollByBS.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnrollByBS.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btEnrollByBS.Appearance.Options.UseFont = True
        Me.btEnrollByBS.Appearance.Options.UseForeColor = True
        Me.btEnrollByBS.Location = New System.Drawing.Point(36, 405)
        Me.btEnrollByBS.Name = "btEnrollByBS"
        Me.btEnrollByBS.Size = New System.Drawing.Size(205, 32)
        Me.btEnrollByBS.StyleController = Me.LayoutControl1
        Me.btEnrollByBS.TabIndex = 17
        Me.btEnrollByBS.Text = "Enroll by BioStation"
        '
        'ceEnrFingerprint2
        '
        Me.ceEnrFingerprint2.Location = New System.Drawing.Point(428, 222)
        Me.ceEnrFingerprint2.Name = "ceEnrFingerprint2"
        Me.ceEnrFingerprint2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceEnrFingerprint2.Properties.Appearance.Options.UseFont = True
        Me.ceEnrFingerprint2.Properties.Caption = ""
        Me.ceEnrFingerprint2.Size = New System.Drawing.Size(20, 19)
        Me.ceEnrFingerprint2.StyleController = Me.LayoutControl1
        Me.ceEnrFingerprint2.TabIndex = 13
        Me.ceEnrFingerprint2.TabStop = False
        '
        'teFingerprint2
        '
        Me.teFingerprint2.Location = New System.Drawing.Point(105, 222)
        Me.teFingerprint2.Name = "teFingerprint2"
        Me.teFingerprint2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teFingerprint2.Properties.Appearance.Options.UseFont = True
        Me.teFingerprint2.Properties.ReadOnly = True
        Me.teFingerprint2.Size = New System.Drawing.Size(319, 20)
        Me.teFingerprint2.StyleController = Me.LayoutControl1
        Me.teFingerprint2.TabIndex = 21
        Me.teFingerprint2.TabStop = False
        '
        'ceEnrFingerprint1
        '
        Me.ceEnrFingerprint1.Location = New System.Drawing.Point(428, 198)
        Me.ceEnrFingerprint1.Name = "ceEnrFingerprint1"
        Me.ceEnrFingerprint1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceEnrFingerprint1.Properties.Appearance.Options.UseFont = True
        Me.ceEnrFingerprint1.Properties.Caption = ""
        Me.ceEnrFingerprint1.Size = New System.Drawing.Size(20, 19)
        Me.ceEnrFingerprint1.StyleController = Me.LayoutControl1
        Me.ceEnrFingerprint1.TabIndex = 13
        Me.ceEnrFingerprint1.TabStop = False
        '
        'teFingerprint1
        '
        Me.teFingerprint1.Location = New System.Drawing.Point(105, 198)
        Me.teFingerprint1.Name = "teFingerprint1"
        Me.teFingerprint1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teFingerprint1.Properties.Appearance.Options.UseFont = True
        Me.teFingerprint1.Properties.ReadOnly = True
        Me.teFingerprint1.Size = New System.Drawing.Size(319, 20)
        Me.teFingerprint1.StyleController = Me.LayoutControl1
        Me.teFingerprint1.TabIndex = 20
        Me.teFingerprint1.TabStop = False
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
        Me.tbCardNo.TabIndex = 16
        Me.tbCardNo.TabStop = False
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
        Me.tbName.TabIndex = BS_FST_MAX_FACE_TEMPLATE
        Me.tbName.TabStop = False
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
        Me.tbEmployeeID.TabIndex = 15
        Me.tbEmployeeID.TabStop = False
        '
        'cbeFingerprintDevice
        '
        Me.cbeFingerprintDevice.Location = New System.Drawing.Point(105, 371)
        Me.cbeFingerprintDevice.Name = "cbeFingerprintDevice"
        Me.cbeFingerprintDevice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeFingerprintDevice.Properties.Appearance.Options.UseFont = True
        Me.cbeFingerprintDevice.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeFingerprintDevice.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeFingerprintDevice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeFingerprintDevice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeFingerprintDevice.Size = New System.Drawing.Size(343, 20)
        Me.cbeFingerprintDevice.StyleController = Me.LayoutControl1
        Me.cbeFingerprintDevice.TabIndex = 22
        Me.cbeFingerprintDevice.TabStop = False
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(484, 473)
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
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(464, 453)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tgIndividual, Me.tgBatch})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tgIndividual
        '
        Me.tgIndividual.CustomizationFormText = "LayoutControlGroup2"
        Me.tgIndividual.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.grpPersonInfo, Me.grpFingerprintMngt})
        Me.tgIndividual.Location = New System.Drawing.Point(0, 0)
        Me.tgIndividual.Name = "tgIndividual"
        Me.tgIndividual.Size = New System.Drawing.Size(502, 406)
        Me.tgIndividual.Text = "Individual"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = " "
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrFingerprint1, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.lbEnrFingerprint2, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.lblEnrNumber, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 178)
        Me.LayoutControlGroup1.Text = " "
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lbEnrFingerprint1
        '
        Me.lbEnrFingerprint1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrFingerprint1.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrFingerprint1.Control = Me.teFingerprint1
        Me.lbEnrFingerprint1.CustomizationFormText = "LayoutControlItem5"
        Me.lbEnrFingerprint1.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrFingerprint1.Name = "lbEnrFingerprint1"
        Me.lbEnrFingerprint1.Size = New System.Drawing.Size(392, 24)
        Me.lbEnrFingerprint1.Text = "Finger #1"
        Me.lbEnrFingerprint1.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btSetEnrollData
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(98, 36)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(209, 36)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btDeleteEnrollData
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(209, 118)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(139, 36)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(207, 36)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'lbEnrFingerprint2
        '
        Me.lbEnrFingerprint2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrFingerprint2.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrFingerprint2.Control = Me.teFingerprint2
        Me.lbEnrFingerprint2.CustomizationFormText = "LayoutControlItem7"
        Me.lbEnrFingerprint2.Location = New System.Drawing.Point(0, 48)
        Me.lbEnrFingerprint2.Name = "lbEnrFingerprint2"
        Me.lbEnrFingerprint2.Size = New System.Drawing.Size(392, 24)
        Me.lbEnrFingerprint2.Text = "Finger #2"
        Me.lbEnrFingerprint2.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btEnrollByUSB
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(132, 36)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(416, 36)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ceEnrFingerprint1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(392, 24)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(24, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ceEnrFingerprint2
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(392, 48)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(24, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'lblEnrNumber
        '
        Me.lblEnrNumber.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrNumber.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrNumber.Control = Me.tbEnrollNumber
        Me.lblEnrNumber.CustomizationFormText = "Enroll Number"
        Me.lblEnrNumber.Location = New System.Drawing.Point(0, 0)
        Me.lblEnrNumber.Name = "lblEnrNumber"
        Me.lblEnrNumber.Size = New System.Drawing.Size(416, 24)
        Me.lblEnrNumber.Text = "Enroll Number"
        Me.lblEnrNumber.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, BS_MAX_TEMPLATE_PER_USER)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(BS_MAX_TEMPLATE_PER_USER, BS_MAX_TEMPLATE_PER_USER)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(416, BS_MAX_TEMPLATE_PER_USER)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpPersonInfo
        '
        Me.grpPersonInfo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPersonInfo.AppearanceGroup.Options.UseFont = True
        Me.grpPersonInfo.CustomizationFormText = "LayoutControlGroup3"
        Me.grpPersonInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrEmployeeID, Me.lbEnrName, Me.lblEnrPassword, Me.lblEnrCardNo})
        Me.grpPersonInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpPersonInfo.Name = "grpPersonInfo"
        Me.grpPersonInfo.Size = New System.Drawing.Size(440, 115)
        Me.grpPersonInfo.Text = "Person Info"
        '
        'lbEnrEmployeeID
        '
        Me.lbEnrEmployeeID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrEmployeeID.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrEmployeeID.Control = Me.tbEmployeeID
        Me.lbEnrEmployeeID.CustomizationFormText = "LayoutControlItem1"
        Me.lbEnrEmployeeID.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrEmployeeID.Name = "lbEnrEmployeeID"
        Me.lbEnrEmployeeID.Size = New System.Drawing.Size(217, 24)
        Me.lbEnrEmployeeID.Text = "Employee ID"
        Me.lbEnrEmployeeID.TextSize = New System.Drawing.Size(66, 13)
        '
        'lbEnrName
        '
        Me.lbEnrName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrName.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrName.Control = Me.tbName
        Me.lbEnrName.CustomizationFormText = "LayoutControlItem2"
        Me.lbEnrName.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrName.Name = "lbEnrName"
        Me.lbEnrName.Size = New System.Drawing.Size(416, 24)
        Me.lbEnrName.Text = "Name"
        Me.lbEnrName.TextSize = New System.Drawing.Size(66, 13)
        '
        'lblEnrPassword
        '
        Me.lblEnrPassword.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrPassword.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrPassword.Control = Me.tbEnrollPassword
        Me.lblEnrPassword.CustomizationFormText = "Password"
        Me.lblEnrPassword.Location = New System.Drawing.Point(0, 48)
        Me.lblEnrPassword.Name = "lblEnrPassword"
        Me.lblEnrPassword.Size = New System.Drawing.Size(416, 24)
        Me.lblEnrPassword.Text = "Password"
        Me.lblEnrPassword.TextSize = New System.Drawing.Size(66, 13)
        Me.lblEnrPassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lblEnrCardNo
        '
        Me.lblEnrCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrCardNo.Control = Me.tbCardNo
        Me.lblEnrCardNo.CustomizationFormText = "LayoutControlItem3"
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
        Me.grpFingerprintMngt.CustomizationFormText = "LayoutControlGroup4"
        Me.grpFingerprintMngt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFingerprintDevice, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem1})
        Me.grpFingerprintMngt.Location = New System.Drawing.Point(0, 293)
        Me.grpFingerprintMngt.Name = "grpFingerprintMngt"
        Me.grpFingerprintMngt.Size = New System.Drawing.Size(440, 113)
        Me.grpFingerprintMngt.Text = "Fingerprint Management"
        '
        'lblFingerprintDevice
        '
        Me.lblFingerprintDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFingerprintDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lblFingerprintDevice.Control = Me.cbeFingerprintDevice
        Me.lblFingerprintDevice.CustomizationFormText = "LayoutControlItem4"
        Me.lblFingerprintDevice.Location = New System.Drawing.Point(0, 0)
        Me.lblFingerprintDevice.Name = "lblFingerprintDevice"
        Me.lblFingerprintDevice.Size = New System.Drawing.Size(416, 24)
        Me.lblFingerprintDevice.Text = "Device"
        Me.lblFingerprintDevice.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btEnrollByBS
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(132, 36)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(209, 36)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btGetEnrollData
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(209, 34)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(99, 36)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(207, 36)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, BS_MAX_TEMPLATE_PER_USER)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(BS_MAX_TEMPLATE_PER_USER, BS_MAX_TEMPLATE_PER_USER)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(416, BS_MAX_TEMPLATE_PER_USER)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'tgBatch
        '
        Me.tgBatch.CustomizationFormText = "Batch"
        Me.tgBatch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatch})
        Me.tgBatch.Location = New System.Drawing.Point(0, 0)
        Me.tgBatch.Name = "tgBatch"
        Me.tgBatch.Size = New System.Drawing.Size(502, 406)
        Me.tgBatch.Text = "Batch"
        '
        'grpBatch
        '
        Me.grpBatch.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatch.AppearanceGroup.Options.UseFont = True
        Me.grpBatch.CustomizationFormText = "Batch"
        Me.grpBatch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFingerprintDeviceBatch, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.grpBatch.Location = New System.Drawing.Point(0, 0)
        Me.grpBatch.Name = "grpBatch"
        Me.grpBatch.Size = New System.Drawing.Size(440, 406)
        Me.grpBatch.Text = "Batch"
        '
        'lblFingerprintDeviceBatch
        '
        Me.lblFingerprintDeviceBatch.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFingerprintDeviceBatch.AppearanceItemCaption.Options.UseFont = True
        Me.lblFingerprintDeviceBatch.Control = Me.cbeFingerprintDeviceBatch
        Me.lblFingerprintDeviceBatch.CustomizationFormText = "Device"
        Me.lblFingerprintDeviceBatch.Location = New System.Drawing.Point(0, 0)
        Me.lblFingerprintDeviceBatch.Name = "lblFingerprintDeviceBatch"
        Me.lblFingerprintDeviceBatch.Size = New System.Drawing.Size(416, 24)
        Me.lblFingerprintDeviceBatch.Text = "Device"
        Me.lblFingerprintDeviceBatch.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(416, 12)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btSetAllEnrollData
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(115, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(209, 36)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btDeleteAllEnrollData
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(209, 36)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(156, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(207, 36)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(416, 19)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 91)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(416, 272)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'FingerprintManagementBioStation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 527)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FingerprintManagementBioStation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fingerprint Management (BioStation, BioStationT2)"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbeFingerprintDeviceBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEnrollPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEnrollNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEnrFingerprint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFingerprint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEnrFingerprint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFingerprint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbCardNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEmployeeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeFingerprintDevice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgIndividual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrFingerprint1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrFingerprint2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrEmployeeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrCardNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFingerprintMngt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFingerprintDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFingerprintDeviceBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
