<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalraLia
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalraLia))
        Me.DefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lbViewTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lbxConnMessage = New DevExpress.XtraEditors.ListBoxControl()
        Me.lbxTerminals = New DevExpress.XtraEditors.ListBoxControl()
        Me.meFingerprintTemplate = New DevExpress.XtraEditors.MemoEdit()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnroll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnrollFromTerminal = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSecuLevel = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtRFID = New DevExpress.XtraEditors.TextEdit()
        Me.chkFPCard = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAndOperation = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCardID = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCard = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPassword = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFingerprint = New DevExpress.XtraEditors.CheckEdit()
        Me.cbAuthType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAdmin = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIdentify = New DevExpress.XtraEditors.CheckEdit()
        Me.txtUserID = New DevExpress.XtraEditors.TextEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.txtUniqueID = New DevExpress.XtraEditors.TextEdit()
        Me.txtTerminalID = New DevExpress.XtraEditors.TextEdit()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetUserInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetUserData = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetUserCount = New DevExpress.XtraEditors.SimpleButton()
        Me.lbxMessage = New DevExpress.XtraEditors.ListBoxControl()
        Me.btnDeleteAllUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnServerStop = New DevExpress.XtraEditors.SimpleButton()
        Me.btnServerStart = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tcgCommServer = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lcgCommunicationServer = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgCommMsg = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgConnTerminals = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgUserManagement = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.label1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.label8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.label9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.label10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.label3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.label2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrPacket = New System.Windows.Forms.Timer()
        Me.tmrConnect = New System.Windows.Forms.Timer()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon()
        Me.chkHideTerminalStatus = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lbxConnMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbxTerminals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meFingerprintTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSecuLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFPCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAndOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCardID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFingerprint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAuthType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIdentify.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUniqueID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminalID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbxMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcgCommServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCommunicationServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCommMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgConnTerminals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgUserManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHideTerminalStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel
        '
        Me.DefaultLookAndFeel.LookAndFeel.SkinName = "Sharp Plus"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbViewTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(658, 54)
        Me.PanelControl1.TabIndex = 10
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(612, 26)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lbViewTitle
        '
        Me.lbViewTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbViewTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbViewTitle.Name = "lbViewTitle"
        Me.lbViewTitle.Size = New System.Drawing.Size(361, 25)
        Me.lbViewTitle.TabIndex = 4
        Me.lbViewTitle.Text = "Fingerprint Device Comm. Server (UC)"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkHideTerminalStatus)
        Me.LayoutControl1.Controls.Add(Me.lbxConnMessage)
        Me.LayoutControl1.Controls.Add(Me.lbxTerminals)
        Me.LayoutControl1.Controls.Add(Me.meFingerprintTemplate)
        Me.LayoutControl1.Controls.Add(Me.btnOk)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnEnroll)
        Me.LayoutControl1.Controls.Add(Me.btnEnrollFromTerminal)
        Me.LayoutControl1.Controls.Add(Me.cmbSecuLevel)
        Me.LayoutControl1.Controls.Add(Me.txtPassword)
        Me.LayoutControl1.Controls.Add(Me.txtRFID)
        Me.LayoutControl1.Controls.Add(Me.chkFPCard)
        Me.LayoutControl1.Controls.Add(Me.chkAndOperation)
        Me.LayoutControl1.Controls.Add(Me.chkCardID)
        Me.LayoutControl1.Controls.Add(Me.chkCard)
        Me.LayoutControl1.Controls.Add(Me.chkPassword)
        Me.LayoutControl1.Controls.Add(Me.chkFingerprint)
        Me.LayoutControl1.Controls.Add(Me.cbAuthType)
        Me.LayoutControl1.Controls.Add(Me.chkAdmin)
        Me.LayoutControl1.Controls.Add(Me.chkIdentify)
        Me.LayoutControl1.Controls.Add(Me.txtUserID)
        Me.LayoutControl1.Controls.Add(Me.txtName)
        Me.LayoutControl1.Controls.Add(Me.txtUniqueID)
        Me.LayoutControl1.Controls.Add(Me.txtTerminalID)
        Me.LayoutControl1.Controls.Add(Me.btnClear)
        Me.LayoutControl1.Controls.Add(Me.btnGetUserInfo)
        Me.LayoutControl1.Controls.Add(Me.btnGetUserData)
        Me.LayoutControl1.Controls.Add(Me.btnGetUserCount)
        Me.LayoutControl1.Controls.Add(Me.lbxMessage)
        Me.LayoutControl1.Controls.Add(Me.btnDeleteAllUser)
        Me.LayoutControl1.Controls.Add(Me.btnDeleteUser)
        Me.LayoutControl1.Controls.Add(Me.btnAddUser)
        Me.LayoutControl1.Controls.Add(Me.btnServerStop)
        Me.LayoutControl1.Controls.Add(Me.btnServerStart)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(658, 548)
        Me.LayoutControl1.TabIndex = 11
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lbxConnMessage
        '
        Me.lbxConnMessage.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxConnMessage.Appearance.Options.UseFont = True
        Me.lbxConnMessage.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.lbxConnMessage.Location = New System.Drawing.Point(36, 314)
        Me.lbxConnMessage.Name = "lbxConnMessage"
        Me.lbxConnMessage.Size = New System.Drawing.Size(267, 146)
        Me.lbxConnMessage.StyleController = Me.LayoutControl1
        Me.lbxConnMessage.TabIndex = 50
        '
        'lbxTerminals
        '
        Me.lbxTerminals.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxTerminals.Appearance.Options.UseFont = True
        Me.lbxTerminals.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.lbxTerminals.Location = New System.Drawing.Point(36, 77)
        Me.lbxTerminals.Name = "lbxTerminals"
        Me.lbxTerminals.Size = New System.Drawing.Size(267, 233)
        Me.lbxTerminals.StyleController = Me.LayoutControl1
        Me.lbxTerminals.TabIndex = 12
        '
        'meFingerprintTemplate
        '
        Me.meFingerprintTemplate.Location = New System.Drawing.Point(99, 409)
        Me.meFingerprintTemplate.Name = "meFingerprintTemplate"
        Me.meFingerprintTemplate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meFingerprintTemplate.Properties.Appearance.Options.UseFont = True
        Me.meFingerprintTemplate.Size = New System.Drawing.Size(523, 77)
        Me.meFingerprintTemplate.StyleController = Me.LayoutControl1
        Me.meFingerprintTemplate.TabIndex = 49
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Location = New System.Drawing.Point(36, 490)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(302, 22)
        Me.btnOk.StyleController = Me.LayoutControl1
        Me.btnOk.TabIndex = 48
        Me.btnOk.Text = "Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Location = New System.Drawing.Point(342, 490)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(280, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 47
        Me.btnCancel.Text = "Cancel"
        '
        'btnEnroll
        '
        Me.btnEnroll.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnroll.Appearance.Options.UseFont = True
        Me.btnEnroll.Location = New System.Drawing.Point(36, 383)
        Me.btnEnroll.Name = "btnEnroll"
        Me.btnEnroll.Size = New System.Drawing.Size(302, 22)
        Me.btnEnroll.StyleController = Me.LayoutControl1
        Me.btnEnroll.TabIndex = 46
        Me.btnEnroll.Text = "Enroll"
        '
        'btnEnrollFromTerminal
        '
        Me.btnEnrollFromTerminal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnrollFromTerminal.Appearance.Options.UseFont = True
        Me.btnEnrollFromTerminal.Location = New System.Drawing.Point(342, 383)
        Me.btnEnrollFromTerminal.Name = "btnEnrollFromTerminal"
        Me.btnEnrollFromTerminal.Size = New System.Drawing.Size(280, 22)
        Me.btnEnrollFromTerminal.StyleController = Me.LayoutControl1
        Me.btnEnrollFromTerminal.TabIndex = 45
        Me.btnEnrollFromTerminal.Text = "EnrollFrom Terminal"
        '
        'cmbSecuLevel
        '
        Me.cmbSecuLevel.EditValue = "6:Above Normal"
        Me.cmbSecuLevel.Location = New System.Drawing.Point(99, 359)
        Me.cmbSecuLevel.Name = "cmbSecuLevel"
        Me.cmbSecuLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSecuLevel.Properties.Appearance.Options.UseFont = True
        Me.cmbSecuLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSecuLevel.Properties.Items.AddRange(New Object() {"1:Lowest", "2:Lower", "3:Low", "4:Below Normal", "5:Normal", "6:Above Normal", "7:High", "8:Highter", "9:Highest"})
        Me.cmbSecuLevel.Size = New System.Drawing.Size(523, 20)
        Me.cmbSecuLevel.StyleController = Me.LayoutControl1
        Me.cmbSecuLevel.TabIndex = 44
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(405, 325)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Properties.Appearance.Options.UseFont = True
        Me.txtPassword.Size = New System.Drawing.Size(217, 20)
        Me.txtPassword.StyleController = Me.LayoutControl1
        Me.txtPassword.TabIndex = 43
        '
        'txtRFID
        '
        Me.txtRFID.Location = New System.Drawing.Point(99, 325)
        Me.txtRFID.Name = "txtRFID"
        Me.txtRFID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRFID.Properties.Appearance.Options.UseFont = True
        Me.txtRFID.Size = New System.Drawing.Size(239, 20)
        Me.txtRFID.StyleController = Me.LayoutControl1
        Me.txtRFID.TabIndex = 42
        '
        'chkFPCard
        '
        Me.chkFPCard.Location = New System.Drawing.Point(479, 268)
        Me.chkFPCard.Name = "chkFPCard"
        Me.chkFPCard.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFPCard.Properties.Appearance.Options.UseFont = True
        Me.chkFPCard.Properties.Caption = "FPCard"
        Me.chkFPCard.Size = New System.Drawing.Size(143, 19)
        Me.chkFPCard.StyleController = Me.LayoutControl1
        Me.chkFPCard.TabIndex = 37
        '
        'chkAndOperation
        '
        Me.chkAndOperation.Location = New System.Drawing.Point(331, 245)
        Me.chkAndOperation.Name = "chkAndOperation"
        Me.chkAndOperation.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAndOperation.Properties.Appearance.Options.UseFont = True
        Me.chkAndOperation.Properties.Caption = "AndOperation"
        Me.chkAndOperation.Size = New System.Drawing.Size(144, 19)
        Me.chkAndOperation.StyleController = Me.LayoutControl1
        Me.chkAndOperation.TabIndex = 35
        '
        'chkCardID
        '
        Me.chkCardID.EditValue = True
        Me.chkCardID.Location = New System.Drawing.Point(36, 268)
        Me.chkCardID.Name = "chkCardID"
        Me.chkCardID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCardID.Properties.Appearance.Options.UseFont = True
        Me.chkCardID.Properties.Caption = "CardID"
        Me.chkCardID.Size = New System.Drawing.Size(144, 19)
        Me.chkCardID.StyleController = Me.LayoutControl1
        Me.chkCardID.TabIndex = 34
        '
        'chkCard
        '
        Me.chkCard.EditValue = True
        Me.chkCard.Location = New System.Drawing.Point(184, 268)
        Me.chkCard.Name = "chkCard"
        Me.chkCard.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCard.Properties.Appearance.Options.UseFont = True
        Me.chkCard.Properties.Caption = "Card"
        Me.chkCard.Size = New System.Drawing.Size(143, 19)
        Me.chkCard.StyleController = Me.LayoutControl1
        Me.chkCard.TabIndex = 33
        '
        'chkPassword
        '
        Me.chkPassword.Location = New System.Drawing.Point(479, 245)
        Me.chkPassword.Name = "chkPassword"
        Me.chkPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPassword.Properties.Appearance.Options.UseFont = True
        Me.chkPassword.Properties.Caption = "Password"
        Me.chkPassword.Size = New System.Drawing.Size(143, 19)
        Me.chkPassword.StyleController = Me.LayoutControl1
        Me.chkPassword.TabIndex = 32
        '
        'chkFingerprint
        '
        Me.chkFingerprint.EditValue = True
        Me.chkFingerprint.Location = New System.Drawing.Point(331, 268)
        Me.chkFingerprint.Name = "chkFingerprint"
        Me.chkFingerprint.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFingerprint.Properties.Appearance.Options.UseFont = True
        Me.chkFingerprint.Properties.Caption = "Fingerprint"
        Me.chkFingerprint.Size = New System.Drawing.Size(144, 19)
        Me.chkFingerprint.StyleController = Me.LayoutControl1
        Me.chkFingerprint.TabIndex = 31
        '
        'cbAuthType
        '
        Me.cbAuthType.EditValue = "Card or FP"
        Me.cbAuthType.Location = New System.Drawing.Point(99, 301)
        Me.cbAuthType.Name = "cbAuthType"
        Me.cbAuthType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAuthType.Properties.Appearance.Options.UseFont = True
        Me.cbAuthType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAuthType.Properties.Items.AddRange(New Object() {"Default", "FP", "FP-Card", "PW", "Card", "Card or FP", "Card & FP", "Card or PW", "Card & PW", "(ID or Card) & FP", "(ID or Card) & PW", "FP & PW", "FP or PW", "Card & PW & FP", "FA", "FA or PW", "Card or FA", "FP or FA", "Card or FP or FA", "Card & FA", "(ID or Card) and FA", "FP & FA", "FA & PW", "Card & FP & FA", "Card & FA & PW", "FP & FA & PW", "Card & FP & FA & PW"})
        Me.cbAuthType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAuthType.Size = New System.Drawing.Size(523, 20)
        Me.cbAuthType.StyleController = Me.LayoutControl1
        Me.cbAuthType.TabIndex = 29
        '
        'chkAdmin
        '
        Me.chkAdmin.Location = New System.Drawing.Point(184, 245)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdmin.Properties.Appearance.Options.UseFont = True
        Me.chkAdmin.Properties.Caption = "Admin"
        Me.chkAdmin.Size = New System.Drawing.Size(143, 19)
        Me.chkAdmin.StyleController = Me.LayoutControl1
        Me.chkAdmin.TabIndex = 28
        '
        'chkIdentify
        '
        Me.chkIdentify.EditValue = True
        Me.chkIdentify.Location = New System.Drawing.Point(36, 245)
        Me.chkIdentify.Name = "chkIdentify"
        Me.chkIdentify.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIdentify.Properties.Appearance.Options.UseFont = True
        Me.chkIdentify.Properties.Caption = "Identify"
        Me.chkIdentify.Size = New System.Drawing.Size(144, 19)
        Me.chkIdentify.StyleController = Me.LayoutControl1
        Me.chkIdentify.TabIndex = 27
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(99, 125)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserID.Properties.Appearance.Options.UseFont = True
        Me.txtUserID.Size = New System.Drawing.Size(229, 20)
        Me.txtUserID.StyleController = Me.LayoutControl1
        Me.txtUserID.TabIndex = 26
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(99, 149)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Properties.Appearance.Options.UseFont = True
        Me.txtName.Size = New System.Drawing.Size(523, 20)
        Me.txtName.StyleController = Me.LayoutControl1
        Me.txtName.TabIndex = 25
        '
        'txtUniqueID
        '
        Me.txtUniqueID.Location = New System.Drawing.Point(395, 125)
        Me.txtUniqueID.Name = "txtUniqueID"
        Me.txtUniqueID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUniqueID.Properties.Appearance.Options.UseFont = True
        Me.txtUniqueID.Size = New System.Drawing.Size(227, 20)
        Me.txtUniqueID.StyleController = Me.LayoutControl1
        Me.txtUniqueID.TabIndex = 24
        '
        'txtTerminalID
        '
        Me.txtTerminalID.EditValue = "1"
        Me.txtTerminalID.Location = New System.Drawing.Point(99, 58)
        Me.txtTerminalID.Name = "txtTerminalID"
        Me.txtTerminalID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerminalID.Properties.Appearance.Options.UseFont = True
        Me.txtTerminalID.Size = New System.Drawing.Size(523, 20)
        Me.txtTerminalID.StyleController = Me.LayoutControl1
        Me.txtTerminalID.TabIndex = 20
        '
        'btnClear
        '
        Me.btnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Appearance.Options.UseFont = True
        Me.btnClear.Location = New System.Drawing.Point(331, 490)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(291, 22)
        Me.btnClear.StyleController = Me.LayoutControl1
        Me.btnClear.TabIndex = 19
        Me.btnClear.Text = "Clear"
        '
        'btnGetUserInfo
        '
        Me.btnGetUserInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetUserInfo.Appearance.Options.UseFont = True
        Me.btnGetUserInfo.Location = New System.Drawing.Point(232, 209)
        Me.btnGetUserInfo.Name = "btnGetUserInfo"
        Me.btnGetUserInfo.Size = New System.Drawing.Size(192, 22)
        Me.btnGetUserInfo.StyleController = Me.LayoutControl1
        Me.btnGetUserInfo.TabIndex = 17
        Me.btnGetUserInfo.Text = "Get User Info"
        '
        'btnGetUserData
        '
        Me.btnGetUserData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetUserData.Appearance.Options.UseFont = True
        Me.btnGetUserData.Location = New System.Drawing.Point(428, 209)
        Me.btnGetUserData.Name = "btnGetUserData"
        Me.btnGetUserData.Size = New System.Drawing.Size(194, 22)
        Me.btnGetUserData.StyleController = Me.LayoutControl1
        Me.btnGetUserData.TabIndex = 18
        Me.btnGetUserData.Text = "Get User Data"
        '
        'btnGetUserCount
        '
        Me.btnGetUserCount.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetUserCount.Appearance.Options.UseFont = True
        Me.btnGetUserCount.Location = New System.Drawing.Point(36, 209)
        Me.btnGetUserCount.Name = "btnGetUserCount"
        Me.btnGetUserCount.Size = New System.Drawing.Size(192, 22)
        Me.btnGetUserCount.StyleController = Me.LayoutControl1
        Me.btnGetUserCount.TabIndex = 16
        Me.btnGetUserCount.Text = "Get User Count"
        '
        'lbxMessage
        '
        Me.lbxMessage.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxMessage.Appearance.Options.UseFont = True
        Me.lbxMessage.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.lbxMessage.Location = New System.Drawing.Point(331, 77)
        Me.lbxMessage.Name = "lbxMessage"
        Me.lbxMessage.Size = New System.Drawing.Size(291, 386)
        Me.lbxMessage.StyleController = Me.LayoutControl1
        Me.lbxMessage.TabIndex = 7
        '
        'btnDeleteAllUser
        '
        Me.btnDeleteAllUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllUser.Appearance.Options.UseFont = True
        Me.btnDeleteAllUser.Location = New System.Drawing.Point(428, 183)
        Me.btnDeleteAllUser.Name = "btnDeleteAllUser"
        Me.btnDeleteAllUser.Size = New System.Drawing.Size(194, 22)
        Me.btnDeleteAllUser.StyleController = Me.LayoutControl1
        Me.btnDeleteAllUser.TabIndex = 15
        Me.btnDeleteAllUser.Text = "Delete All User"
        '
        'btnDeleteUser
        '
        Me.btnDeleteUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteUser.Appearance.Options.UseFont = True
        Me.btnDeleteUser.Location = New System.Drawing.Point(232, 183)
        Me.btnDeleteUser.Name = "btnDeleteUser"
        Me.btnDeleteUser.Size = New System.Drawing.Size(192, 22)
        Me.btnDeleteUser.StyleController = Me.LayoutControl1
        Me.btnDeleteUser.TabIndex = 14
        Me.btnDeleteUser.Text = "Delete User"
        '
        'btnAddUser
        '
        Me.btnAddUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddUser.Appearance.Options.UseFont = True
        Me.btnAddUser.Location = New System.Drawing.Point(36, 183)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(192, 22)
        Me.btnAddUser.StyleController = Me.LayoutControl1
        Me.btnAddUser.TabIndex = 13
        Me.btnAddUser.Text = "Add User"
        '
        'btnServerStop
        '
        Me.btnServerStop.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServerStop.Appearance.Options.UseFont = True
        Me.btnServerStop.Location = New System.Drawing.Point(36, 490)
        Me.btnServerStop.Name = "btnServerStop"
        Me.btnServerStop.Size = New System.Drawing.Size(267, 22)
        Me.btnServerStop.StyleController = Me.LayoutControl1
        Me.btnServerStop.TabIndex = 12
        Me.btnServerStop.Text = cmdServerStop
        '
        'btnServerStart
        '
        Me.btnServerStart.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServerStart.Appearance.Options.UseFont = True
        Me.btnServerStart.Location = New System.Drawing.Point(36, 464)
        Me.btnServerStart.Name = "btnServerStart"
        Me.btnServerStart.Size = New System.Drawing.Size(267, 22)
        Me.btnServerStart.StyleController = Me.LayoutControl1
        Me.btnServerStart.TabIndex = 11
        Me.btnServerStart.Text = cmdServerStart
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tcgCommServer})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(658, 548)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tcgCommServer
        '
        Me.tcgCommServer.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCommServer.AppearanceGroup.Options.UseFont = True
        Me.tcgCommServer.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCommServer.AppearanceTabPage.Header.Options.UseFont = True
        Me.tcgCommServer.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCommServer.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tcgCommServer.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tcgCommServer.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tcgCommServer.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCommServer.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.tcgCommServer.CustomizationFormText = "TabbedControlGroup1"
        Me.tcgCommServer.Location = New System.Drawing.Point(0, 0)
        Me.tcgCommServer.Name = "tcgCommServer"
        Me.tcgCommServer.SelectedTabPage = Me.lcgCommunicationServer
        Me.tcgCommServer.SelectedTabPageIndex = 0
        Me.tcgCommServer.Size = New System.Drawing.Size(638, 528)
        Me.tcgCommServer.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgCommunicationServer, Me.lcgUserManagement})
        Me.tcgCommServer.Text = "tcgCommServer"
        '
        'lcgCommunicationServer
        '
        Me.lcgCommunicationServer.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgCommunicationServer.AppearanceGroup.Options.UseFont = True
        Me.lcgCommunicationServer.CustomizationFormText = "Server Command List"
        Me.lcgCommunicationServer.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgCommMsg, Me.lcgConnTerminals})
        Me.lcgCommunicationServer.Location = New System.Drawing.Point(0, 0)
        Me.lcgCommunicationServer.Name = "lcgCommunicationServer"
        Me.lcgCommunicationServer.Size = New System.Drawing.Size(614, 482)
        Me.lcgCommunicationServer.Text = "Communication Server"
        '
        'lcgCommMsg
        '
        Me.lcgCommMsg.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgCommMsg.AppearanceGroup.Options.UseFont = True
        Me.lcgCommMsg.CustomizationFormText = "LayoutControlGroup2"
        Me.lcgCommMsg.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem7})
        Me.lcgCommMsg.Location = New System.Drawing.Point(295, 0)
        Me.lcgCommMsg.Name = "lcgCommMsg"
        Me.lcgCommMsg.Size = New System.Drawing.Size(319, 482)
        Me.lcgCommMsg.Text = "Communication Message"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lbxMessage
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(295, 390)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnClear
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 413)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(295, 26)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'lcgConnTerminals
        '
        Me.lcgConnTerminals.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgConnTerminals.AppearanceGroup.Options.UseFont = True
        Me.lcgConnTerminals.CustomizationFormText = "Terminals"
        Me.lcgConnTerminals.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem6})
        Me.lcgConnTerminals.Location = New System.Drawing.Point(0, 0)
        Me.lcgConnTerminals.Name = "lcgConnTerminals"
        Me.lcgConnTerminals.Size = New System.Drawing.Size(295, 482)
        Me.lcgConnTerminals.Text = "Terminals"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lbxTerminals
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(271, 237)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnServerStart
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 387)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(271, 26)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnServerStop
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 413)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(271, 26)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lbxConnMessage
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(271, 150)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'lcgUserManagement
        '
        Me.lcgUserManagement.CustomizationFormText = "User Management"
        Me.lcgUserManagement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.lcgUserManagement.Location = New System.Drawing.Point(0, 0)
        Me.lcgUserManagement.Name = "lcgUserManagement"
        Me.lcgUserManagement.Size = New System.Drawing.Size(614, 482)
        Me.lcgUserManagement.Text = "User Management"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = " "
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(614, 48)
        Me.LayoutControlGroup4.Text = " "
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtTerminalID
        Me.LayoutControlItem3.CustomizationFormText = "*Terminal ID"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(590, 24)
        Me.LayoutControlItem3.Text = "*Terminal ID"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem37, Me.LayoutControlItem38, Me.label1, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.LayoutControlItem25, Me.EmptySpaceItem2, Me.label8, Me.label9, Me.label10, Me.LayoutControlItem36, Me.LayoutControlItem35, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.label3, Me.label2, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.EmptySpaceItem4, Me.LayoutControlItem10, Me.LayoutControlItem27, Me.LayoutControlItem26, Me.LayoutControlItem24, Me.LayoutControlItem29, Me.LayoutControlItem22, Me.LayoutControlItem17, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem12})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(614, 434)
        Me.LayoutControlGroup5.Text = "User Information Settings"
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.btnCancel
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(306, 365)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(284, 26)
        Me.LayoutControlItem37.Text = "LayoutControlItem37"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextToControlDistance = 0
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.btnOk
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 365)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(306, 26)
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextToControlDistance = 0
        Me.LayoutControlItem38.TextVisible = False
        '
        'label1
        '
        Me.label1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.AppearanceItemCaption.Options.UseFont = True
        Me.label1.Control = Me.txtUserID
        Me.label1.CustomizationFormText = "LayoutControlItem9"
        Me.label1.Location = New System.Drawing.Point(0, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(296, 24)
        Me.label1.Text = "*User ID"
        Me.label1.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 110)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(590, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkAdmin
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(148, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(147, 23)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.chkCard
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(148, 143)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(147, 23)
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 166)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(590, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'label8
        '
        Me.label8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.AppearanceItemCaption.Options.UseFont = True
        Me.label8.Control = Me.txtRFID
        Me.label8.CustomizationFormText = "RFID"
        Me.label8.Location = New System.Drawing.Point(0, 200)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(306, 24)
        Me.label8.Text = "RFID"
        Me.label8.TextSize = New System.Drawing.Size(60, 13)
        '
        'label9
        '
        Me.label9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.AppearanceItemCaption.Options.UseFont = True
        Me.label9.Control = Me.txtPassword
        Me.label9.CustomizationFormText = "Password"
        Me.label9.Location = New System.Drawing.Point(306, 200)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(284, 24)
        Me.label9.Text = "Password"
        Me.label9.TextSize = New System.Drawing.Size(60, 13)
        '
        'label10
        '
        Me.label10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.AppearanceItemCaption.Options.UseFont = True
        Me.label10.Control = Me.cmbSecuLevel
        Me.label10.CustomizationFormText = "SecuLevel"
        Me.label10.Location = New System.Drawing.Point(0, 234)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(590, 24)
        Me.label10.Text = "SecuLevel"
        Me.label10.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.btnEnroll
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(306, 26)
        Me.LayoutControlItem36.Text = "LayoutControlItem36"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextToControlDistance = 0
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btnEnrollFromTerminal
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(306, 258)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(284, 26)
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.meFingerprintTemplate
        Me.LayoutControlItem4.CustomizationFormText = "Template"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 284)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(590, 81)
        Me.LayoutControlItem4.Text = "Template"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(590, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'label3
        '
        Me.label3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.AppearanceItemCaption.Options.UseFont = True
        Me.label3.Control = Me.txtName
        Me.label3.CustomizationFormText = "LayoutControlItem7"
        Me.label3.Location = New System.Drawing.Point(0, 24)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(590, 24)
        Me.label3.Text = "Name"
        Me.label3.TextSize = New System.Drawing.Size(60, 13)
        '
        'label2
        '
        Me.label2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.AppearanceItemCaption.Options.UseFont = True
        Me.label2.Control = Me.txtUniqueID
        Me.label2.CustomizationFormText = "LayoutControlItem5"
        Me.label2.Location = New System.Drawing.Point(296, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(294, 24)
        Me.label2.Text = "Unique ID"
        Me.label2.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnAddUser
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(196, 26)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnDeleteUser
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(196, 58)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(196, 26)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnGetUserCount
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(196, 26)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(590, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkIdentify
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(148, 23)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.chkAndOperation
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(295, 120)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(148, 23)
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.chkCardID
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(148, 23)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkPassword
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(443, 120)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(147, 23)
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.chkFPCard
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(443, 143)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(147, 23)
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.chkFingerprint
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(295, 143)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(148, 23)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnDeleteAllUser
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(392, 58)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(198, 26)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnGetUserInfo
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(196, 84)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(196, 26)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnGetUserData
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(392, 84)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(198, 26)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.cbAuthType
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(590, 24)
        Me.LayoutControlItem12.Text = "Mode"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(60, 13)
        '
        'tmrPacket
        '
        Me.tmrPacket.Interval = 500
        '
        'tmrConnect
        '
        Me.tmrConnect.Enabled = True
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Access Control System - Fingerprint Communication Server (UC)"
        Me.NotifyIcon.BalloonTipTitle = "Smart X-Manager"
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Access Control System - Fingerprint Communication Server (UC)"
        Me.NotifyIcon.Visible = True
        '
        'chkHideTerminalStatus
        '
        Me.chkHideTerminalStatus.Location = New System.Drawing.Point(331, 467)
        Me.chkHideTerminalStatus.Name = "chkHideTerminalStatus"
        Me.chkHideTerminalStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHideTerminalStatus.Properties.Appearance.Options.UseFont = True
        Me.chkHideTerminalStatus.Properties.Caption = "Hide Terminal Status"
        Me.chkHideTerminalStatus.Size = New System.Drawing.Size(291, 19)
        Me.chkHideTerminalStatus.StyleController = Me.LayoutControl1
        Me.chkHideTerminalStatus.TabIndex = 51
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkHideTerminalStatus
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 390)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(295, 23)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'GalraLia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 602)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Sharp Plus"
        Me.LookAndFeel.UseWindowsXPTheme = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GalraLia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UC Fingerprint Device Comm Server :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lbxConnMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbxTerminals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meFingerprintTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSecuLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFPCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAndOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCardID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFingerprint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAuthType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIdentify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUniqueID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTerminalID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbxMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tcgCommServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCommunicationServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCommMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgConnTerminals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgUserManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHideTerminalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
