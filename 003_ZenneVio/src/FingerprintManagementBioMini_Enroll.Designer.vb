<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FingerprintManagementBioMini_Enroll
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FingerprintManagementBioMini_Enroll))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbFgrEnrollBioMini = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.teScannerList = New DevExpress.XtraEditors.TextEdit()
        Me.cbDetectCore = New DevExpress.XtraEditors.CheckEdit()
        Me.cbQuality = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.nudSensitivity = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.nudBrightness = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbTimeout = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.rgEnrollMode = New DevExpress.XtraEditors.RadioGroup()
        Me.btnEnroll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnScannerUninit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnScannerUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnScannerInit = New DevExpress.XtraEditors.SimpleButton()
        Me.pbImageFrame = New DevExpress.XtraEditors.PictureEdit()
        Me.tbxMessage = New System.Windows.Forms.TextBox()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbScannerMessage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgScannerParameter = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbScannerTimeOut = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbScannerBrightness = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbScannerSensitivity = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgScannerTemplate = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbScannerEnrollMode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbScannerQuality = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.teScannerList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDetectCore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbQuality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSensitivity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBrightness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTimeout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgEnrollMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbImageFrame.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbScannerMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgScannerParameter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbScannerTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbScannerBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbScannerSensitivity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgScannerTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbScannerEnrollMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbScannerQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lbFgrEnrollBioMini)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(484, 50)
        Me.PanelControl1.TabIndex = 35
        '
        'lbFgrEnrollBioMini
        '
        Me.lbFgrEnrollBioMini.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFgrEnrollBioMini.Location = New System.Drawing.Point(12, 12)
        Me.lbFgrEnrollBioMini.Name = "lbFgrEnrollBioMini"
        Me.lbFgrEnrollBioMini.Size = New System.Drawing.Size(301, 25)
        Me.lbFgrEnrollBioMini.TabIndex = 6
        Me.lbFgrEnrollBioMini.Text = "Fingerprint Enrollment (BioMini)"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(428, 30)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.teScannerList)
        Me.LayoutControl1.Controls.Add(Me.cbDetectCore)
        Me.LayoutControl1.Controls.Add(Me.cbQuality)
        Me.LayoutControl1.Controls.Add(Me.nudSensitivity)
        Me.LayoutControl1.Controls.Add(Me.nudBrightness)
        Me.LayoutControl1.Controls.Add(Me.cbTimeout)
        Me.LayoutControl1.Controls.Add(Me.rgEnrollMode)
        Me.LayoutControl1.Controls.Add(Me.btnEnroll)
        Me.LayoutControl1.Controls.Add(Me.btnScannerUninit)
        Me.LayoutControl1.Controls.Add(Me.btnScannerUpdate)
        Me.LayoutControl1.Controls.Add(Me.btnScannerInit)
        Me.LayoutControl1.Controls.Add(Me.pbImageFrame)
        Me.LayoutControl1.Controls.Add(Me.tbxMessage)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(484, 487)
        Me.LayoutControl1.TabIndex = 36
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'teScannerList
        '
        Me.teScannerList.Location = New System.Drawing.Point(12, 12)
        Me.teScannerList.Name = "teScannerList"
        Me.teScannerList.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teScannerList.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.teScannerList.Properties.Appearance.Options.UseFont = True
        Me.teScannerList.Properties.Appearance.Options.UseForeColor = True
        Me.teScannerList.Properties.Appearance.Options.UseTextOptions = True
        Me.teScannerList.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.teScannerList.Properties.ReadOnly = True
        Me.teScannerList.Size = New System.Drawing.Size(460, 20)
        Me.teScannerList.StyleController = Me.LayoutControl1
        Me.teScannerList.TabIndex = 37
        Me.teScannerList.TabStop = False
        '
        'cbDetectCore
        '
        Me.cbDetectCore.Location = New System.Drawing.Point(255, 139)
        Me.cbDetectCore.Name = "cbDetectCore"
        Me.cbDetectCore.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDetectCore.Properties.Appearance.Options.UseFont = True
        Me.cbDetectCore.Properties.Caption = "Detect Core"
        Me.cbDetectCore.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cbDetectCore.Size = New System.Drawing.Size(205, 19)
        Me.cbDetectCore.StyleController = Me.LayoutControl1
        Me.cbDetectCore.TabIndex = 67
        Me.cbDetectCore.TabStop = False
        '
        'cbQuality
        '
        Me.cbQuality.EditValue = ""
        Me.cbQuality.Location = New System.Drawing.Point(314, 301)
        Me.cbQuality.Name = "cbQuality"
        Me.cbQuality.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbQuality.Properties.Appearance.Options.UseFont = True
        Me.cbQuality.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbQuality.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbQuality.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbQuality.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbQuality.Size = New System.Drawing.Size(146, 20)
        Me.cbQuality.StyleController = Me.LayoutControl1
        Me.cbQuality.TabIndex = 66
        Me.cbQuality.TabStop = False
        '
        'nudSensitivity
        '
        Me.nudSensitivity.EditValue = ""
        Me.nudSensitivity.Location = New System.Drawing.Point(314, 115)
        Me.nudSensitivity.Name = "nudSensitivity"
        Me.nudSensitivity.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSensitivity.Properties.Appearance.Options.UseFont = True
        Me.nudSensitivity.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSensitivity.Properties.AppearanceDropDown.Options.UseFont = True
        Me.nudSensitivity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.nudSensitivity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.nudSensitivity.Size = New System.Drawing.Size(146, 20)
        Me.nudSensitivity.StyleController = Me.LayoutControl1
        Me.nudSensitivity.TabIndex = 65
        Me.nudSensitivity.TabStop = False
        '
        'nudBrightness
        '
        Me.nudBrightness.Location = New System.Drawing.Point(314, 91)
        Me.nudBrightness.Name = "nudBrightness"
        Me.nudBrightness.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBrightness.Properties.Appearance.Options.UseFont = True
        Me.nudBrightness.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBrightness.Properties.AppearanceDropDown.Options.UseFont = True
        Me.nudBrightness.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.nudBrightness.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.nudBrightness.Size = New System.Drawing.Size(146, 20)
        Me.nudBrightness.StyleController = Me.LayoutControl1
        Me.nudBrightness.TabIndex = 64
        Me.nudBrightness.TabStop = False
        '
        'cbTimeout
        '
        Me.cbTimeout.EditValue = ""
        Me.cbTimeout.Location = New System.Drawing.Point(314, 67)
        Me.cbTimeout.Name = "cbTimeout"
        Me.cbTimeout.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTimeout.Properties.Appearance.Options.UseFont = True
        Me.cbTimeout.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTimeout.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbTimeout.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTimeout.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbTimeout.Size = New System.Drawing.Size(146, 20)
        Me.cbTimeout.StyleController = Me.LayoutControl1
        Me.cbTimeout.TabIndex = 63
        Me.cbTimeout.TabStop = False
        '
        'rgEnrollMode
        '
        Me.rgEnrollMode.Location = New System.Drawing.Point(314, 246)
        Me.rgEnrollMode.Name = "rgEnrollMode"
        Me.rgEnrollMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgEnrollMode.Properties.Appearance.Options.UseFont = True
        Me.rgEnrollMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "1-Template"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "2-Template")})
        Me.rgEnrollMode.Size = New System.Drawing.Size(146, 51)
        Me.rgEnrollMode.StyleController = Me.LayoutControl1
        Me.rgEnrollMode.TabIndex = 61
        Me.rgEnrollMode.TabStop = False
        '
        'btnEnroll
        '
        Me.btnEnroll.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnroll.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btnEnroll.Appearance.Options.UseFont = True
        Me.btnEnroll.Appearance.Options.UseForeColor = True
        Me.btnEnroll.Location = New System.Drawing.Point(12, 303)
        Me.btnEnroll.Name = "btnEnroll"
        Me.btnEnroll.Size = New System.Drawing.Size(217, 30)
        Me.btnEnroll.StyleController = Me.LayoutControl1
        Me.btnEnroll.TabIndex = 59
        Me.btnEnroll.Text = "Enroll"
        '
        'btnScannerUninit
        '
        Me.btnScannerUninit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScannerUninit.Appearance.Options.UseFont = True
        Me.btnScannerUninit.Location = New System.Drawing.Point(321, 447)
        Me.btnScannerUninit.Name = "btnScannerUninit"
        Me.btnScannerUninit.Size = New System.Drawing.Size(151, 28)
        Me.btnScannerUninit.StyleController = Me.LayoutControl1
        Me.btnScannerUninit.TabIndex = 60
        Me.btnScannerUninit.TabStop = False
        Me.btnScannerUninit.Text = "Uninit"
        '
        'btnScannerUpdate
        '
        Me.btnScannerUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScannerUpdate.Appearance.Options.UseFont = True
        Me.btnScannerUpdate.Location = New System.Drawing.Point(167, 447)
        Me.btnScannerUpdate.Name = "btnScannerUpdate"
        Me.btnScannerUpdate.Size = New System.Drawing.Size(150, 28)
        Me.btnScannerUpdate.StyleController = Me.LayoutControl1
        Me.btnScannerUpdate.TabIndex = 59
        Me.btnScannerUpdate.TabStop = False
        Me.btnScannerUpdate.Text = "Update"
        '
        'btnScannerInit
        '
        Me.btnScannerInit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScannerInit.Appearance.Options.UseFont = True
        Me.btnScannerInit.Location = New System.Drawing.Point(12, 447)
        Me.btnScannerInit.Name = "btnScannerInit"
        Me.btnScannerInit.Size = New System.Drawing.Size(151, 28)
        Me.btnScannerInit.StyleController = Me.LayoutControl1
        Me.btnScannerInit.TabIndex = 58
        Me.btnScannerInit.TabStop = False
        Me.btnScannerInit.Text = "Init"
        '
        'pbImageFrame
        '
        Me.pbImageFrame.EditValue = resources.GetObject("pbImageFrame.EditValue")
        Me.pbImageFrame.Location = New System.Drawing.Point(12, 36)
        Me.pbImageFrame.Name = "pbImageFrame"
        Me.pbImageFrame.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbImageFrame.Properties.Appearance.Options.UseFont = True
        Me.pbImageFrame.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.pbImageFrame.Size = New System.Drawing.Size(217, 263)
        Me.pbImageFrame.StyleController = Me.LayoutControl1
        Me.pbImageFrame.TabIndex = 57
        '
        'tbxMessage
        '
        Me.tbxMessage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxMessage.Location = New System.Drawing.Point(12, 353)
        Me.tbxMessage.Multiline = True
        Me.tbxMessage.Name = "tbxMessage"
        Me.tbxMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxMessage.Size = New System.Drawing.Size(460, 90)
        Me.tbxMessage.TabIndex = 48
        Me.tbxMessage.TabStop = False
        Me.tbxMessage.WordWrap = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbScannerMessage, Me.LayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.lcgScannerParameter, Me.lcgScannerTemplate, Me.EmptySpaceItem1, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(484, 487)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lbScannerMessage
        '
        Me.lbScannerMessage.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScannerMessage.AppearanceItemCaption.Options.UseFont = True
        Me.lbScannerMessage.Control = Me.tbxMessage
        Me.lbScannerMessage.CustomizationFormText = "LayoutControlItem8"
        Me.lbScannerMessage.Location = New System.Drawing.Point(0, 325)
        Me.lbScannerMessage.MinSize = New System.Drawing.Size(143, 24)
        Me.lbScannerMessage.Name = "lbScannerMessage"
        Me.lbScannerMessage.Size = New System.Drawing.Size(464, 110)
        Me.lbScannerMessage.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbScannerMessage.Text = "Messages"
        Me.lbScannerMessage.TextLocation = DevExpress.Utils.Locations.Top
        Me.lbScannerMessage.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnScannerUpdate
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(155, 435)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(50, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(154, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnScannerInit
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 435)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(31, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(155, 32)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnScannerUninit
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(309, 435)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(155, 32)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.teScannerList
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.pbImageFrame
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(221, 267)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'lcgScannerParameter
        '
        Me.lcgScannerParameter.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgScannerParameter.AppearanceGroup.Options.UseFont = True
        Me.lcgScannerParameter.CustomizationFormText = "Scanner Parameter"
        Me.lcgScannerParameter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbScannerTimeOut, Me.lbScannerBrightness, Me.lbScannerSensitivity, Me.LayoutControlItem3, Me.EmptySpaceItem2})
        Me.lcgScannerParameter.Location = New System.Drawing.Point(231, 24)
        Me.lcgScannerParameter.Name = "lcgScannerParameter"
        Me.lcgScannerParameter.Size = New System.Drawing.Size(233, 179)
        Me.lcgScannerParameter.Text = "Scanner Parameter"
        '
        'lbScannerTimeOut
        '
        Me.lbScannerTimeOut.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScannerTimeOut.AppearanceItemCaption.Options.UseFont = True
        Me.lbScannerTimeOut.Control = Me.cbTimeout
        Me.lbScannerTimeOut.CustomizationFormText = "Time Out"
        Me.lbScannerTimeOut.Location = New System.Drawing.Point(0, 0)
        Me.lbScannerTimeOut.Name = "lbScannerTimeOut"
        Me.lbScannerTimeOut.Size = New System.Drawing.Size(209, 24)
        Me.lbScannerTimeOut.Text = "Time Out"
        Me.lbScannerTimeOut.TextSize = New System.Drawing.Size(56, 13)
        '
        'lbScannerBrightness
        '
        Me.lbScannerBrightness.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScannerBrightness.AppearanceItemCaption.Options.UseFont = True
        Me.lbScannerBrightness.Control = Me.nudBrightness
        Me.lbScannerBrightness.CustomizationFormText = "Brightness"
        Me.lbScannerBrightness.Location = New System.Drawing.Point(0, 24)
        Me.lbScannerBrightness.Name = "lbScannerBrightness"
        Me.lbScannerBrightness.Size = New System.Drawing.Size(209, 24)
        Me.lbScannerBrightness.Text = "Brightness"
        Me.lbScannerBrightness.TextSize = New System.Drawing.Size(56, 13)
        '
        'lbScannerSensitivity
        '
        Me.lbScannerSensitivity.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScannerSensitivity.AppearanceItemCaption.Options.UseFont = True
        Me.lbScannerSensitivity.Control = Me.nudSensitivity
        Me.lbScannerSensitivity.CustomizationFormText = "Sensitivity"
        Me.lbScannerSensitivity.Location = New System.Drawing.Point(0, 48)
        Me.lbScannerSensitivity.Name = "lbScannerSensitivity"
        Me.lbScannerSensitivity.Size = New System.Drawing.Size(209, 24)
        Me.lbScannerSensitivity.Text = "Sensitivity"
        Me.lbScannerSensitivity.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cbDetectCore
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(209, 23)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(209, 41)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgScannerTemplate
        '
        Me.lcgScannerTemplate.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgScannerTemplate.AppearanceGroup.Options.UseFont = True
        Me.lcgScannerTemplate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgScannerTemplate.AppearanceItemCaption.Options.UseFont = True
        Me.lcgScannerTemplate.CustomizationFormText = "Template"
        Me.lcgScannerTemplate.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbScannerEnrollMode, Me.lbScannerQuality})
        Me.lcgScannerTemplate.Location = New System.Drawing.Point(231, 203)
        Me.lcgScannerTemplate.Name = "lcgScannerTemplate"
        Me.lcgScannerTemplate.Size = New System.Drawing.Size(233, 122)
        Me.lcgScannerTemplate.Text = "Template"
        '
        'lbScannerEnrollMode
        '
        Me.lbScannerEnrollMode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScannerEnrollMode.AppearanceItemCaption.Options.UseFont = True
        Me.lbScannerEnrollMode.Control = Me.rgEnrollMode
        Me.lbScannerEnrollMode.CustomizationFormText = "Enroll Mode"
        Me.lbScannerEnrollMode.Location = New System.Drawing.Point(0, 0)
        Me.lbScannerEnrollMode.MaxSize = New System.Drawing.Size(0, 55)
        Me.lbScannerEnrollMode.MinSize = New System.Drawing.Size(113, 55)
        Me.lbScannerEnrollMode.Name = "lbScannerEnrollMode"
        Me.lbScannerEnrollMode.Size = New System.Drawing.Size(209, 55)
        Me.lbScannerEnrollMode.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbScannerEnrollMode.Text = "Enroll Mode"
        Me.lbScannerEnrollMode.TextSize = New System.Drawing.Size(56, 13)
        '
        'lbScannerQuality
        '
        Me.lbScannerQuality.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbScannerQuality.AppearanceItemCaption.Options.UseFont = True
        Me.lbScannerQuality.Control = Me.cbQuality
        Me.lbScannerQuality.CustomizationFormText = "Quality"
        Me.lbScannerQuality.Location = New System.Drawing.Point(0, 55)
        Me.lbScannerQuality.Name = "lbScannerQuality"
        Me.lbScannerQuality.Size = New System.Drawing.Size(209, 24)
        Me.lbScannerQuality.Text = "Quality"
        Me.lbScannerQuality.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(221, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 301)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnEnroll
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 291)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(221, 34)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'FingerprintManagementBioMini_Enroll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 537)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FingerprintManagementBioMini_Enroll"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fingerprint Enrollment (BioMini)"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.teScannerList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDetectCore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbQuality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSensitivity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBrightness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTimeout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgEnrollMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbImageFrame.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbScannerMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgScannerParameter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbScannerTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbScannerBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbScannerSensitivity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgScannerTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbScannerEnrollMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbScannerQuality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbFgrEnrollBioMini As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Private WithEvents tbxMessage As System.Windows.Forms.TextBox
    Friend WithEvents pbImageFrame As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lbScannerMessage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnScannerInit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnScannerUninit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnScannerUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnroll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rgEnrollMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cbQuality As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents nudSensitivity As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents nudBrightness As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbTimeout As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbDetectCore As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teScannerList As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgScannerParameter As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbScannerTimeOut As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbScannerBrightness As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbScannerSensitivity As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgScannerTemplate As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbScannerEnrollMode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbScannerQuality As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
End Class
