Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms
Partial Class IrisManagement
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IrisManagement))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lbIrisEntrollmentTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btDeleteAllEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.btSetAllEnrollData = New DevExpress.XtraEditors.SimpleButton()
        Me.cbeIrisDeviceBatch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.teCardID = New DevExpress.XtraEditors.TextEdit()
        Me.pBarRightEye = New DevExpress.XtraEditors.ProgressBarControl()
        Me.teLeftIrisCode = New DevExpress.XtraEditors.TextEdit()
        Me.pBarLeftEye = New DevExpress.XtraEditors.ProgressBarControl()
        Me.teRightIrisCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbEnrollmentType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbLeftEye = New DevExpress.XtraEditors.LabelControl()
        Me.lbRightEye = New DevExpress.XtraEditors.LabelControl()
        Me.lblConnectionStatus = New DevExpress.XtraEditors.TextEdit()
        Me.LeftIrisImage = New DevExpress.XtraEditors.PictureEdit()
        Me.RightIrisImage = New DevExpress.XtraEditors.PictureEdit()
        Me.btCancelEnrollIris = New DevExpress.XtraEditors.SimpleButton()
        Me.btEnrollIris = New DevExpress.XtraEditors.SimpleButton()
        Me.chkUpdateIrisExist = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSelectEye = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnAddUser = New DevExpress.XtraEditors.SimpleButton()
        Me.teUserName = New DevExpress.XtraEditors.TextEdit()
        Me.chkVerifyReq = New DevExpress.XtraEditors.CheckEdit()
        Me.cbeIrisDevice = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnDeleteUser = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tgIndividual = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpEnrollmentOption = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbWhichEye = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrollmentType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpUserInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbUserName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpIrisInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpIrisManagement = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblIrisDevice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tgBatch = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpBatch = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblIrisDeviceBatch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbeIrisDeviceBatch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCardID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBarRightEye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teLeftIrisCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBarLeftEye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRightIrisCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEnrollmentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblConnectionStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftIrisImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightIrisImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpdateIrisExist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelectEye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVerifyReq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeIrisDevice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEnrollmentOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbWhichEye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrollmentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUserInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIrisInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIrisManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIrisDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tgBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIrisDeviceBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbIrisEntrollmentTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(681, 54)
        Me.PanelControl1.TabIndex = 9
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(616, 32)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 0
        Me.lkExit.Text = "Close"
        '
        'lbIrisEntrollmentTitle
        '
        Me.lbIrisEntrollmentTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbIrisEntrollmentTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbIrisEntrollmentTitle.Name = "lbIrisEntrollmentTitle"
        Me.lbIrisEntrollmentTitle.Size = New System.Drawing.Size(138, 25)
        Me.lbIrisEntrollmentTitle.TabIndex = 161
        Me.lbIrisEntrollmentTitle.Text = "Iris Enrollment"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btDeleteAllEnrollData)
        Me.LayoutControl1.Controls.Add(Me.btSetAllEnrollData)
        Me.LayoutControl1.Controls.Add(Me.cbeIrisDeviceBatch)
        Me.LayoutControl1.Controls.Add(Me.teCardID)
        Me.LayoutControl1.Controls.Add(Me.pBarRightEye)
        Me.LayoutControl1.Controls.Add(Me.teLeftIrisCode)
        Me.LayoutControl1.Controls.Add(Me.pBarLeftEye)
        Me.LayoutControl1.Controls.Add(Me.teRightIrisCode)
        Me.LayoutControl1.Controls.Add(Me.cmbEnrollmentType)
        Me.LayoutControl1.Controls.Add(Me.lbLeftEye)
        Me.LayoutControl1.Controls.Add(Me.lbRightEye)
        Me.LayoutControl1.Controls.Add(Me.lblConnectionStatus)
        Me.LayoutControl1.Controls.Add(Me.LeftIrisImage)
        Me.LayoutControl1.Controls.Add(Me.RightIrisImage)
        Me.LayoutControl1.Controls.Add(Me.btCancelEnrollIris)
        Me.LayoutControl1.Controls.Add(Me.btEnrollIris)
        Me.LayoutControl1.Controls.Add(Me.chkUpdateIrisExist)
        Me.LayoutControl1.Controls.Add(Me.cmbSelectEye)
        Me.LayoutControl1.Controls.Add(Me.btnAddUser)
        Me.LayoutControl1.Controls.Add(Me.teUserName)
        Me.LayoutControl1.Controls.Add(Me.chkVerifyReq)
        Me.LayoutControl1.Controls.Add(Me.cbeIrisDevice)
        Me.LayoutControl1.Controls.Add(Me.btnDeleteUser)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(681, 705)
        Me.LayoutControl1.TabIndex = 10
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btDeleteAllEnrollData
        '
        Me.btDeleteAllEnrollData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeleteAllEnrollData.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDeleteAllEnrollData.Appearance.Options.UseFont = True
        Me.btDeleteAllEnrollData.Appearance.Options.UseForeColor = True
        Me.btDeleteAllEnrollData.Location = New System.Drawing.Point(344, 111)
        Me.btDeleteAllEnrollData.Name = "btDeleteAllEnrollData"
        Me.btDeleteAllEnrollData.Size = New System.Drawing.Size(301, 32)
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
        Me.btSetAllEnrollData.Location = New System.Drawing.Point(36, 111)
        Me.btSetAllEnrollData.Name = "btSetAllEnrollData"
        Me.btSetAllEnrollData.Size = New System.Drawing.Size(304, 32)
        Me.btSetAllEnrollData.StyleController = Me.LayoutControl1
        Me.btSetAllEnrollData.TabIndex = 13
        Me.btSetAllEnrollData.Text = "Set All Enroll Data"
        '
        'cbeIrisDeviceBatch
        '
        Me.cbeIrisDeviceBatch.Location = New System.Drawing.Point(116, 77)
        Me.cbeIrisDeviceBatch.Name = "cbeIrisDeviceBatch"
        Me.cbeIrisDeviceBatch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeIrisDeviceBatch.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeIrisDeviceBatch.Properties.Appearance.Options.UseFont = True
        Me.cbeIrisDeviceBatch.Properties.Appearance.Options.UseForeColor = True
        Me.cbeIrisDeviceBatch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeIrisDeviceBatch.Size = New System.Drawing.Size(529, 20)
        Me.cbeIrisDeviceBatch.StyleController = Me.LayoutControl1
        Me.cbeIrisDeviceBatch.TabIndex = 23
        Me.cbeIrisDeviceBatch.TabStop = False
        '
        'teCardID
        '
        Me.teCardID.Enabled = False
        Me.teCardID.Location = New System.Drawing.Point(422, 58)
        Me.teCardID.Name = "teCardID"
        Me.teCardID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCardID.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teCardID.Properties.Appearance.Options.UseFont = True
        Me.teCardID.Properties.Appearance.Options.UseForeColor = True
        Me.teCardID.Properties.ReadOnly = True
        Me.teCardID.Size = New System.Drawing.Size(223, 20)
        Me.teCardID.StyleController = Me.LayoutControl1
        Me.teCardID.TabIndex = 194
        '
        'pBarRightEye
        '
        Me.pBarRightEye.Location = New System.Drawing.Point(36, 332)
        Me.pBarRightEye.Name = "pBarRightEye"
        Me.pBarRightEye.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pBarRightEye.Properties.ShowTitle = True
        Me.pBarRightEye.Size = New System.Drawing.Size(293, 18)
        Me.pBarRightEye.StyleController = Me.LayoutControl1
        Me.pBarRightEye.TabIndex = 192
        '
        'teLeftIrisCode
        '
        Me.teLeftIrisCode.Location = New System.Drawing.Point(352, 354)
        Me.teLeftIrisCode.Name = "teLeftIrisCode"
        Me.teLeftIrisCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teLeftIrisCode.Properties.Appearance.Options.UseFont = True
        Me.teLeftIrisCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.teLeftIrisCode.Properties.ReadOnly = True
        Me.teLeftIrisCode.Size = New System.Drawing.Size(293, 18)
        Me.teLeftIrisCode.StyleController = Me.LayoutControl1
        Me.teLeftIrisCode.TabIndex = 189
        '
        'pBarLeftEye
        '
        Me.pBarLeftEye.Location = New System.Drawing.Point(352, 332)
        Me.pBarLeftEye.Name = "pBarLeftEye"
        Me.pBarLeftEye.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pBarLeftEye.Properties.ShowTitle = True
        Me.pBarLeftEye.Size = New System.Drawing.Size(293, 18)
        Me.pBarLeftEye.StyleController = Me.LayoutControl1
        Me.pBarLeftEye.TabIndex = 193
        '
        'teRightIrisCode
        '
        Me.teRightIrisCode.Location = New System.Drawing.Point(36, 354)
        Me.teRightIrisCode.Name = "teRightIrisCode"
        Me.teRightIrisCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRightIrisCode.Properties.Appearance.Options.UseFont = True
        Me.teRightIrisCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.teRightIrisCode.Properties.ReadOnly = True
        Me.teRightIrisCode.Size = New System.Drawing.Size(293, 18)
        Me.teRightIrisCode.StyleController = Me.LayoutControl1
        Me.teRightIrisCode.TabIndex = 188
        '
        'cmbEnrollmentType
        '
        Me.cmbEnrollmentType.EditValue = ""
        Me.cmbEnrollmentType.Location = New System.Drawing.Point(116, 602)
        Me.cmbEnrollmentType.Name = "cmbEnrollmentType"
        Me.cmbEnrollmentType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEnrollmentType.Properties.Appearance.Options.UseFont = True
        Me.cmbEnrollmentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEnrollmentType.Properties.Items.AddRange(New Object() {"Code", "Image", "Code & Image"})
        Me.cmbEnrollmentType.Properties.ReadOnly = True
        Me.cmbEnrollmentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEnrollmentType.Size = New System.Drawing.Size(529, 20)
        Me.cmbEnrollmentType.StyleController = Me.LayoutControl1
        Me.cmbEnrollmentType.TabIndex = 186
        '
        'lbLeftEye
        '
        Me.lbLeftEye.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLeftEye.Location = New System.Drawing.Point(352, 125)
        Me.lbLeftEye.Name = "lbLeftEye"
        Me.lbLeftEye.Size = New System.Drawing.Size(293, 14)
        Me.lbLeftEye.StyleController = Me.LayoutControl1
        Me.lbLeftEye.TabIndex = 185
        Me.lbLeftEye.Text = "Left Eye"
        '
        'lbRightEye
        '
        Me.lbRightEye.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRightEye.Location = New System.Drawing.Point(36, 125)
        Me.lbRightEye.Name = "lbRightEye"
        Me.lbRightEye.Size = New System.Drawing.Size(293, 13)
        Me.lbRightEye.StyleController = Me.LayoutControl1
        Me.lbRightEye.TabIndex = 184
        Me.lbRightEye.Text = "Right Eye"
        '
        'lblConnectionStatus
        '
        Me.lblConnectionStatus.Location = New System.Drawing.Point(12, 673)
        Me.lblConnectionStatus.Name = "lblConnectionStatus"
        Me.lblConnectionStatus.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblConnectionStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectionStatus.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblConnectionStatus.Properties.Appearance.Options.UseBackColor = True
        Me.lblConnectionStatus.Properties.Appearance.Options.UseFont = True
        Me.lblConnectionStatus.Properties.Appearance.Options.UseForeColor = True
        Me.lblConnectionStatus.Size = New System.Drawing.Size(657, 20)
        Me.lblConnectionStatus.StyleController = Me.LayoutControl1
        Me.lblConnectionStatus.TabIndex = 183
        '
        'LeftIrisImage
        '
        Me.LeftIrisImage.Location = New System.Drawing.Point(352, 143)
        Me.LeftIrisImage.Name = "LeftIrisImage"
        Me.LeftIrisImage.Properties.ShowMenu = False
        Me.LeftIrisImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.LeftIrisImage.Size = New System.Drawing.Size(293, 185)
        Me.LeftIrisImage.StyleController = Me.LayoutControl1
        Me.LeftIrisImage.TabIndex = 175
        '
        'RightIrisImage
        '
        Me.RightIrisImage.Location = New System.Drawing.Point(36, 142)
        Me.RightIrisImage.Name = "RightIrisImage"
        Me.RightIrisImage.Properties.ShowMenu = False
        Me.RightIrisImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.RightIrisImage.Size = New System.Drawing.Size(293, 186)
        Me.RightIrisImage.StyleController = Me.LayoutControl1
        Me.RightIrisImage.TabIndex = 28
        '
        'btCancelEnrollIris
        '
        Me.btCancelEnrollIris.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancelEnrollIris.Appearance.Options.UseFont = True
        Me.btCancelEnrollIris.Location = New System.Drawing.Point(342, 499)
        Me.btCancelEnrollIris.Name = "btCancelEnrollIris"
        Me.btCancelEnrollIris.Size = New System.Drawing.Size(303, 32)
        Me.btCancelEnrollIris.StyleController = Me.LayoutControl1
        Me.btCancelEnrollIris.TabIndex = 163
        Me.btCancelEnrollIris.Text = "Cancel Enroll"
        '
        'btEnrollIris
        '
        Me.btEnrollIris.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnrollIris.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btEnrollIris.Appearance.Options.UseFont = True
        Me.btEnrollIris.Appearance.Options.UseForeColor = True
        Me.btEnrollIris.Location = New System.Drawing.Point(36, 499)
        Me.btEnrollIris.Name = "btEnrollIris"
        Me.btEnrollIris.Size = New System.Drawing.Size(302, 32)
        Me.btEnrollIris.StyleController = Me.LayoutControl1
        Me.btEnrollIris.TabIndex = 25
        Me.btEnrollIris.Text = "Enroll Iris"
        '
        'chkUpdateIrisExist
        '
        Me.chkUpdateIrisExist.EditValue = True
        Me.chkUpdateIrisExist.Location = New System.Drawing.Point(342, 626)
        Me.chkUpdateIrisExist.Name = "chkUpdateIrisExist"
        Me.chkUpdateIrisExist.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdateIrisExist.Properties.Appearance.Options.UseFont = True
        Me.chkUpdateIrisExist.Properties.Caption = "Update Iris If Exist"
        Me.chkUpdateIrisExist.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.chkUpdateIrisExist.Size = New System.Drawing.Size(303, 19)
        Me.chkUpdateIrisExist.StyleController = Me.LayoutControl1
        Me.chkUpdateIrisExist.TabIndex = 160
        '
        'cmbSelectEye
        '
        Me.cmbSelectEye.EditValue = ""
        Me.cmbSelectEye.Location = New System.Drawing.Point(116, 578)
        Me.cmbSelectEye.Name = "cmbSelectEye"
        Me.cmbSelectEye.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSelectEye.Properties.Appearance.Options.UseFont = True
        Me.cmbSelectEye.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSelectEye.Properties.ReadOnly = True
        Me.cmbSelectEye.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSelectEye.Size = New System.Drawing.Size(529, 20)
        Me.cmbSelectEye.StyleController = Me.LayoutControl1
        Me.cmbSelectEye.TabIndex = 27
        '
        'btnAddUser
        '
        Me.btnAddUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddUser.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnAddUser.Appearance.Options.UseFont = True
        Me.btnAddUser.Appearance.Options.UseForeColor = True
        Me.btnAddUser.Location = New System.Drawing.Point(24, 388)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(314, 32)
        Me.btnAddUser.StyleController = Me.LayoutControl1
        Me.btnAddUser.TabIndex = 14
        Me.btnAddUser.Text = "Register User's Iris"
        '
        'teUserName
        '
        Me.teUserName.Enabled = False
        Me.teUserName.Location = New System.Drawing.Point(116, 58)
        Me.teUserName.Name = "teUserName"
        Me.teUserName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teUserName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teUserName.Properties.Appearance.Options.UseFont = True
        Me.teUserName.Properties.Appearance.Options.UseForeColor = True
        Me.teUserName.Properties.ReadOnly = True
        Me.teUserName.Size = New System.Drawing.Size(222, 20)
        Me.teUserName.StyleController = Me.LayoutControl1
        Me.teUserName.TabIndex = 16
        '
        'chkVerifyReq
        '
        Me.chkVerifyReq.EditValue = True
        Me.chkVerifyReq.Location = New System.Drawing.Point(36, 626)
        Me.chkVerifyReq.Name = "chkVerifyReq"
        Me.chkVerifyReq.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVerifyReq.Properties.Appearance.Options.UseFont = True
        Me.chkVerifyReq.Properties.Caption = "Iris Verification Required"
        Me.chkVerifyReq.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.chkVerifyReq.Size = New System.Drawing.Size(302, 19)
        Me.chkVerifyReq.StyleController = Me.LayoutControl1
        Me.chkVerifyReq.TabIndex = 159
        '
        'cbeIrisDevice
        '
        Me.cbeIrisDevice.Location = New System.Drawing.Point(116, 465)
        Me.cbeIrisDevice.Name = "cbeIrisDevice"
        Me.cbeIrisDevice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeIrisDevice.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeIrisDevice.Properties.Appearance.Options.UseFont = True
        Me.cbeIrisDevice.Properties.Appearance.Options.UseForeColor = True
        Me.cbeIrisDevice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeIrisDevice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeIrisDevice.Size = New System.Drawing.Size(529, 20)
        Me.cbeIrisDevice.StyleController = Me.LayoutControl1
        Me.cbeIrisDevice.TabIndex = 174
        '
        'btnDeleteUser
        '
        Me.btnDeleteUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteUser.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btnDeleteUser.Appearance.Options.UseFont = True
        Me.btnDeleteUser.Appearance.Options.UseForeColor = True
        Me.btnDeleteUser.Location = New System.Drawing.Point(342, 388)
        Me.btnDeleteUser.Name = "btnDeleteUser"
        Me.btnDeleteUser.Size = New System.Drawing.Size(315, 32)
        Me.btnDeleteUser.StyleController = Me.LayoutControl1
        Me.btnDeleteUser.TabIndex = 15
        Me.btnDeleteUser.Text = "Unregister User's Iris"
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.TabbedControlGroup1})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(681, 705)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.lblConnectionStatus
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 661)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(661, 24)
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tgIndividual
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(661, 661)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tgIndividual, Me.tgBatch})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tgIndividual
        '
        Me.tgIndividual.CustomizationFormText = "Individual"
        Me.tgIndividual.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpEnrollmentOption, Me.grpUserInfo, Me.grpIrisInfo, Me.grpIrisManagement, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem2})
        Me.tgIndividual.Location = New System.Drawing.Point(0, 0)
        Me.tgIndividual.Name = "tgIndividual"
        Me.tgIndividual.Size = New System.Drawing.Size(637, 615)
        Me.tgIndividual.Text = "Individual"
        '
        'grpEnrollmentOption
        '
        Me.grpEnrollmentOption.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEnrollmentOption.AppearanceGroup.Options.UseFont = True
        Me.grpEnrollmentOption.CustomizationFormText = "Enroll Iris Option"
        Me.grpEnrollmentOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbWhichEye, Me.LayoutControlItem19, Me.lbEnrollmentType, Me.LayoutControlItem20})
        Me.grpEnrollmentOption.Location = New System.Drawing.Point(0, 501)
        Me.grpEnrollmentOption.Name = "grpEnrollmentOption"
        Me.grpEnrollmentOption.Size = New System.Drawing.Size(637, 114)
        Me.grpEnrollmentOption.Text = "Enrollment Option"
        '
        'lbWhichEye
        '
        Me.lbWhichEye.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWhichEye.AppearanceItemCaption.Options.UseFont = True
        Me.lbWhichEye.Control = Me.cmbSelectEye
        Me.lbWhichEye.CustomizationFormText = "LayoutControlItem18"
        Me.lbWhichEye.Location = New System.Drawing.Point(0, 0)
        Me.lbWhichEye.Name = "lbWhichEye"
        Me.lbWhichEye.Size = New System.Drawing.Size(613, 24)
        Me.lbWhichEye.Text = "Which Eye"
        Me.lbWhichEye.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkVerifyReq
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(144, 23)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(306, 23)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'lbEnrollmentType
        '
        Me.lbEnrollmentType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentType.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentType.Control = Me.cmbEnrollmentType
        Me.lbEnrollmentType.CustomizationFormText = "Enrollment Type"
        Me.lbEnrollmentType.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrollmentType.Name = "lbEnrollmentType"
        Me.lbEnrollmentType.Size = New System.Drawing.Size(613, 24)
        Me.lbEnrollmentType.Text = "Enrollment Type"
        Me.lbEnrollmentType.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.chkUpdateIrisExist
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(306, 48)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(117, 23)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(307, 23)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'grpUserInfo
        '
        Me.grpUserInfo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUserInfo.AppearanceGroup.Options.UseFont = True
        Me.grpUserInfo.CustomizationFormText = "User"
        Me.grpUserInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbUserName, Me.LayoutControlItem4})
        Me.grpUserInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpUserInfo.Name = "grpUserInfo"
        Me.grpUserInfo.Size = New System.Drawing.Size(637, 48)
        Me.grpUserInfo.Text = "User"
        Me.grpUserInfo.TextVisible = False
        '
        'lbUserName
        '
        Me.lbUserName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUserName.AppearanceItemCaption.Options.UseFont = True
        Me.lbUserName.Control = Me.teUserName
        Me.lbUserName.CustomizationFormText = "First Name"
        Me.lbUserName.Location = New System.Drawing.Point(0, 0)
        Me.lbUserName.Name = "lbUserName"
        Me.lbUserName.Size = New System.Drawing.Size(306, 24)
        Me.lbUserName.Text = "Name"
        Me.lbUserName.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.teCardID
        Me.LayoutControlItem4.CustomizationFormText = "Card ID"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem4.Text = "Card ID"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'grpIrisInfo
        '
        Me.grpIrisInfo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpIrisInfo.AppearanceGroup.Options.UseFont = True
        Me.grpIrisInfo.CustomizationFormText = "LayoutControlGroup2"
        Me.grpIrisInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.grpIrisInfo.Location = New System.Drawing.Point(0, 48)
        Me.grpIrisInfo.Name = "grpIrisInfo"
        Me.grpIrisInfo.Size = New System.Drawing.Size(637, 294)
        Me.grpIrisInfo.Text = "Iris Information"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lbRightEye
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(50, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(297, 17)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lbLeftEye
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(316, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 18)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(44, 18)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(297, 18)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.RightIrisImage
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(297, 190)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Right Eye"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.LeftIrisImage
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(316, 18)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(297, 189)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Left Eye"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.teRightIrisCode
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 229)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(297, 22)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.teLeftIrisCode
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(316, 229)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(297, 22)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.pBarRightEye
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 207)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 22)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(54, 22)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(297, 22)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.pBarLeftEye
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(316, 207)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 22)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(54, 22)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(297, 22)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(297, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(19, 251)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpIrisManagement
        '
        Me.grpIrisManagement.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpIrisManagement.AppearanceGroup.Options.UseFont = True
        Me.grpIrisManagement.CustomizationFormText = "Iris Mgnt."
        Me.grpIrisManagement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblIrisDevice, Me.LayoutControlItem23, Me.LayoutControlItem22, Me.EmptySpaceItem9})
        Me.grpIrisManagement.Location = New System.Drawing.Point(0, 388)
        Me.grpIrisManagement.Name = "grpIrisManagement"
        Me.grpIrisManagement.Size = New System.Drawing.Size(637, 113)
        Me.grpIrisManagement.Text = "Iris Mgnt."
        '
        'lblIrisDevice
        '
        Me.lblIrisDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIrisDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lblIrisDevice.Control = Me.cbeIrisDevice
        Me.lblIrisDevice.CustomizationFormText = "Iris Device"
        Me.lblIrisDevice.Location = New System.Drawing.Point(0, 0)
        Me.lblIrisDevice.Name = "lblIrisDevice"
        Me.lblIrisDevice.Size = New System.Drawing.Size(613, 24)
        Me.lblIrisDevice.Text = "Iris Device"
        Me.lblIrisDevice.TextSize = New System.Drawing.Size(77, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btCancelEnrollIris
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(306, 34)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(86, 26)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(307, 36)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btEnrollIris
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(68, 36)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(306, 36)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(613, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnAddUser
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(123, 36)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(318, 36)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnDeleteUser
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(318, 342)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(81, 36)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(319, 36)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 378)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(637, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'tgBatch
        '
        Me.tgBatch.CustomizationFormText = "Batch"
        Me.tgBatch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatch})
        Me.tgBatch.Location = New System.Drawing.Point(0, 0)
        Me.tgBatch.Name = "tgBatch"
        Me.tgBatch.Size = New System.Drawing.Size(637, 615)
        Me.tgBatch.Text = "Batch"
        '
        'grpBatch
        '
        Me.grpBatch.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatch.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpBatch.AppearanceGroup.Options.UseFont = True
        Me.grpBatch.AppearanceGroup.Options.UseForeColor = True
        Me.grpBatch.CustomizationFormText = "Batch"
        Me.grpBatch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.lblIrisDeviceBatch, Me.EmptySpaceItem8, Me.LayoutControlItem8, Me.LayoutControlItem10})
        Me.grpBatch.Location = New System.Drawing.Point(0, 0)
        Me.grpBatch.Name = "grpBatch"
        Me.grpBatch.Size = New System.Drawing.Size(637, 615)
        Me.grpBatch.Text = "Batch"
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(613, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblIrisDeviceBatch
        '
        Me.lblIrisDeviceBatch.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIrisDeviceBatch.AppearanceItemCaption.Options.UseFont = True
        Me.lblIrisDeviceBatch.Control = Me.cbeIrisDeviceBatch
        Me.lblIrisDeviceBatch.CustomizationFormText = "Device"
        Me.lblIrisDeviceBatch.Location = New System.Drawing.Point(0, 0)
        Me.lblIrisDeviceBatch.Name = "lblIrisDeviceBatch"
        Me.lblIrisDeviceBatch.Size = New System.Drawing.Size(613, 24)
        Me.lblIrisDeviceBatch.Text = "Device"
        Me.lblIrisDeviceBatch.TextSize = New System.Drawing.Size(77, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 70)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(613, 502)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btSetAllEnrollData
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(115, 36)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(308, 36)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btDeleteAllEnrollData
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(308, 34)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(156, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(305, 36)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'IrisManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 759)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IrisManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Iris Management"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbeIrisDeviceBatch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teCardID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBarRightEye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teLeftIrisCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBarLeftEye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teRightIrisCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEnrollmentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblConnectionStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftIrisImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightIrisImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUpdateIrisExist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelectEye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVerifyReq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeIrisDevice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgIndividual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEnrollmentOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWhichEye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrollmentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUserInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIrisInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIrisManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIrisDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tgBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIrisDeviceBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
