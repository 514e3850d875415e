<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZENMELINDatabaseBackup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZENMELINDatabaseBackup))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbDatabaseBackupTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlDatabaseBackup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.teBackupTime = New DevExpress.XtraEditors.TimeEdit()
        Me.cbeBackupEnable = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btBackupApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cbeExpireLogsDays = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeBackupCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.teNextBackupDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.btDatabaseBackupNow = New DevExpress.XtraEditors.SimpleButton()
        Me.btOpenFolder = New DevExpress.XtraEditors.SimpleButton()
        Me.teBackupLocation = New DevExpress.XtraEditors.TextEdit()
        Me.teLatestBackupDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabDatabaseBackup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgDatabaseBackupPlan = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbBackupCycle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBackupLocation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbExpireLogsDays = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbBackupEnable = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lbBackupTime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgDatabaseBackup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbLatestBackupDateTime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbNextBackupDateTime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabBackedupDataReport = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgDatabaseRestore = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.tmrAutoBackup = New System.Windows.Forms.Timer()
        Me.tmrExpireLogs = New System.Windows.Forms.Timer()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControlDatabaseBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.teBackupTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBackupEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeExpireLogsDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeBackupCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teNextBackupDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBackupLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teLatestBackupDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDatabaseBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDatabaseBackupPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBackupCycle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBackupLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbExpireLogsDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBackupEnable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBackupTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDatabaseBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbLatestBackupDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbNextBackupDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBackedupDataReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDatabaseRestore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lbDatabaseBackupTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(560, 56)
        Me.PanelControl1.TabIndex = 13
        '
        'lbDatabaseBackupTitle
        '
        Me.lbDatabaseBackupTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbDatabaseBackupTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbDatabaseBackupTitle.Name = "lbDatabaseBackupTitle"
        Me.lbDatabaseBackupTitle.Size = New System.Drawing.Size(214, 25)
        Me.lbDatabaseBackupTitle.TabIndex = 4
        Me.lbDatabaseBackupTitle.Text = "Database Management"
        '
        'LayoutControlDatabaseBackup
        '
        Me.LayoutControlDatabaseBackup.CustomizationFormText = "LayoutControlDatabaseBackup"
        Me.LayoutControlDatabaseBackup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlDatabaseBackup.GroupBordersVisible = False
        Me.LayoutControlDatabaseBackup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlDatabaseBackup.Name = "LayoutControlDatabaseBackup"
        Me.LayoutControlDatabaseBackup.Size = New System.Drawing.Size(579, 184)
        Me.LayoutControlDatabaseBackup.Text = "LayoutControlDatabaseBackup"
        Me.LayoutControlDatabaseBackup.TextVisible = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.teBackupTime)
        Me.LayoutControl1.Controls.Add(Me.cbeBackupEnable)
        Me.LayoutControl1.Controls.Add(Me.btBackupApply)
        Me.LayoutControl1.Controls.Add(Me.cbeExpireLogsDays)
        Me.LayoutControl1.Controls.Add(Me.cbeBackupCycle)
        Me.LayoutControl1.Controls.Add(Me.teNextBackupDateTime)
        Me.LayoutControl1.Controls.Add(Me.btDatabaseBackupNow)
        Me.LayoutControl1.Controls.Add(Me.btOpenFolder)
        Me.LayoutControl1.Controls.Add(Me.teBackupLocation)
        Me.LayoutControl1.Controls.Add(Me.teLatestBackupDateTime)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(560, 479)
        Me.LayoutControl1.TabIndex = 14
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'teBackupTime
        '
        Me.teBackupTime.EditValue = New Date(2014, 4, 26, 0, 0, 0, 0)
        Me.teBackupTime.Location = New System.Drawing.Point(137, 135)
        Me.teBackupTime.Name = "teBackupTime"
        Me.teBackupTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBackupTime.Properties.Appearance.Options.UseFont = True
        Me.teBackupTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teBackupTime.Properties.Mask.EditMask = "HH:mm"
        Me.teBackupTime.Size = New System.Drawing.Size(387, 20)
        Me.teBackupTime.StyleController = Me.LayoutControl1
        Me.teBackupTime.TabIndex = 15
        '
        'cbeBackupEnable
        '
        Me.cbeBackupEnable.Location = New System.Drawing.Point(137, 77)
        Me.cbeBackupEnable.Name = "cbeBackupEnable"
        Me.cbeBackupEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBackupEnable.Properties.Appearance.Options.UseFont = True
        Me.cbeBackupEnable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBackupEnable.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBackupEnable.Size = New System.Drawing.Size(387, 20)
        Me.cbeBackupEnable.StyleController = Me.LayoutControl1
        Me.cbeBackupEnable.TabIndex = 14
        '
        'btBackupApply
        '
        Me.btBackupApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBackupApply.Appearance.Options.UseFont = True
        Me.btBackupApply.Location = New System.Drawing.Point(36, 229)
        Me.btBackupApply.Name = "btBackupApply"
        Me.btBackupApply.Size = New System.Drawing.Size(488, 30)
        Me.btBackupApply.StyleController = Me.LayoutControl1
        Me.btBackupApply.TabIndex = 13
        Me.btBackupApply.Text = "Apply"
        '
        'cbeExpireLogsDays
        '
        Me.cbeExpireLogsDays.Location = New System.Drawing.Point(137, 159)
        Me.cbeExpireLogsDays.Name = "cbeExpireLogsDays"
        Me.cbeExpireLogsDays.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeExpireLogsDays.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.cbeExpireLogsDays.Properties.Appearance.Options.UseFont = True
        Me.cbeExpireLogsDays.Properties.Appearance.Options.UseForeColor = True
        Me.cbeExpireLogsDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeExpireLogsDays.Properties.Items.AddRange(New Object() {"30", "60", "90", "120", "150", "180"})
        Me.cbeExpireLogsDays.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeExpireLogsDays.Size = New System.Drawing.Size(387, 20)
        Me.cbeExpireLogsDays.StyleController = Me.LayoutControl1
        Me.cbeExpireLogsDays.TabIndex = 12
        '
        'cbeBackupCycle
        '
        Me.cbeBackupCycle.Location = New System.Drawing.Point(137, 111)
        Me.cbeBackupCycle.Name = "cbeBackupCycle"
        Me.cbeBackupCycle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBackupCycle.Properties.Appearance.Options.UseFont = True
        Me.cbeBackupCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBackupCycle.Properties.Items.AddRange(New Object() {"30", "60", "90", "120", "150", "180", "365"})
        Me.cbeBackupCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBackupCycle.Size = New System.Drawing.Size(387, 20)
        Me.cbeBackupCycle.StyleController = Me.LayoutControl1
        Me.cbeBackupCycle.TabIndex = 11
        '
        'teNextBackupDateTime
        '
        Me.teNextBackupDateTime.Location = New System.Drawing.Point(137, 340)
        Me.teNextBackupDateTime.Name = "teNextBackupDateTime"
        Me.teNextBackupDateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teNextBackupDateTime.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.teNextBackupDateTime.Properties.Appearance.Options.UseFont = True
        Me.teNextBackupDateTime.Properties.Appearance.Options.UseForeColor = True
        Me.teNextBackupDateTime.Properties.ReadOnly = True
        Me.teNextBackupDateTime.Size = New System.Drawing.Size(387, 20)
        Me.teNextBackupDateTime.StyleController = Me.LayoutControl1
        Me.teNextBackupDateTime.TabIndex = 10
        '
        'btDatabaseBackupNow
        '
        Me.btDatabaseBackupNow.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDatabaseBackupNow.Appearance.Options.UseFont = True
        Me.btDatabaseBackupNow.Location = New System.Drawing.Point(36, 374)
        Me.btDatabaseBackupNow.Name = "btDatabaseBackupNow"
        Me.btDatabaseBackupNow.Size = New System.Drawing.Size(488, 30)
        Me.btDatabaseBackupNow.StyleController = Me.LayoutControl1
        Me.btDatabaseBackupNow.TabIndex = 9
        Me.btDatabaseBackupNow.Text = "Execute Backup Now"
        '
        'btOpenFolder
        '
        Me.btOpenFolder.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btOpenFolder.Appearance.Options.UseFont = True
        Me.btOpenFolder.Location = New System.Drawing.Point(487, 193)
        Me.btOpenFolder.Name = "btOpenFolder"
        Me.btOpenFolder.Size = New System.Drawing.Size(37, 22)
        Me.btOpenFolder.StyleController = Me.LayoutControl1
        Me.btOpenFolder.TabIndex = 8
        Me.btOpenFolder.Text = "..."
        '
        'teBackupLocation
        '
        Me.teBackupLocation.Location = New System.Drawing.Point(137, 193)
        Me.teBackupLocation.Name = "teBackupLocation"
        Me.teBackupLocation.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBackupLocation.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.teBackupLocation.Properties.Appearance.Options.UseFont = True
        Me.teBackupLocation.Properties.Appearance.Options.UseForeColor = True
        Me.teBackupLocation.Properties.ReadOnly = True
        Me.teBackupLocation.Size = New System.Drawing.Size(346, 20)
        Me.teBackupLocation.StyleController = Me.LayoutControl1
        Me.teBackupLocation.TabIndex = 7
        '
        'teLatestBackupDateTime
        '
        Me.teLatestBackupDateTime.Location = New System.Drawing.Point(137, 316)
        Me.teLatestBackupDateTime.Name = "teLatestBackupDateTime"
        Me.teLatestBackupDateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teLatestBackupDateTime.Properties.Appearance.Options.UseFont = True
        Me.teLatestBackupDateTime.Properties.ReadOnly = True
        Me.teLatestBackupDateTime.Size = New System.Drawing.Size(387, 20)
        Me.teLatestBackupDateTime.StyleController = Me.LayoutControl1
        Me.teLatestBackupDateTime.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(560, 479)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabDatabaseBackup
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(540, 459)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabDatabaseBackup, Me.tabBackedupDataReport})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabDatabaseBackup
        '
        Me.tabDatabaseBackup.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDatabaseBackup.AppearanceGroup.Options.UseFont = True
        Me.tabDatabaseBackup.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDatabaseBackup.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabDatabaseBackup.CustomizationFormText = "LayoutControlGroup2"
        Me.tabDatabaseBackup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgDatabaseBackupPlan, Me.lcgDatabaseBackup, Me.EmptySpaceItem7})
        Me.tabDatabaseBackup.Location = New System.Drawing.Point(0, 0)
        Me.tabDatabaseBackup.Name = "tabDatabaseBackup"
        Me.tabDatabaseBackup.Size = New System.Drawing.Size(516, 413)
        Me.tabDatabaseBackup.Text = "Database Backup"
        '
        'lcgDatabaseBackupPlan
        '
        Me.lcgDatabaseBackupPlan.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDatabaseBackupPlan.AppearanceGroup.Options.UseFont = True
        Me.lcgDatabaseBackupPlan.CustomizationFormText = "LayoutControlGroup2"
        Me.lcgDatabaseBackupPlan.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbBackupCycle, Me.lbBackupLocation, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.lbExpireLogsDays, Me.lbBackupEnable, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.lbBackupTime})
        Me.lcgDatabaseBackupPlan.Location = New System.Drawing.Point(0, 0)
        Me.lcgDatabaseBackupPlan.Name = "lcgDatabaseBackupPlan"
        Me.lcgDatabaseBackupPlan.Size = New System.Drawing.Size(516, 229)
        Me.lcgDatabaseBackupPlan.Text = "Database Backup Plan"
        '
        'lbBackupCycle
        '
        Me.lbBackupCycle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBackupCycle.AppearanceItemCaption.Options.UseFont = True
        Me.lbBackupCycle.Control = Me.cbeBackupCycle
        Me.lbBackupCycle.CustomizationFormText = "LayoutControlItem1"
        Me.lbBackupCycle.Location = New System.Drawing.Point(0, 34)
        Me.lbBackupCycle.Name = "lbBackupCycle"
        Me.lbBackupCycle.Size = New System.Drawing.Size(492, 24)
        Me.lbBackupCycle.Text = "Backup Cycle (Days)"
        Me.lbBackupCycle.TextSize = New System.Drawing.Size(98, 13)
        '
        'lbBackupLocation
        '
        Me.lbBackupLocation.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBackupLocation.AppearanceItemCaption.Options.UseFont = True
        Me.lbBackupLocation.Control = Me.teBackupLocation
        Me.lbBackupLocation.CustomizationFormText = "LayoutControlItem4"
        Me.lbBackupLocation.Location = New System.Drawing.Point(0, 116)
        Me.lbBackupLocation.MaxSize = New System.Drawing.Size(0, 26)
        Me.lbBackupLocation.MinSize = New System.Drawing.Size(155, 26)
        Me.lbBackupLocation.Name = "lbBackupLocation"
        Me.lbBackupLocation.Size = New System.Drawing.Size(451, 26)
        Me.lbBackupLocation.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbBackupLocation.Text = "Destination"
        Me.lbBackupLocation.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btOpenFolder
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(451, 116)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(27, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(41, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 142)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(492, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btBackupApply
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(83, 34)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(492, 34)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'lbExpireLogsDays
        '
        Me.lbExpireLogsDays.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpireLogsDays.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpireLogsDays.Control = Me.cbeExpireLogsDays
        Me.lbExpireLogsDays.CustomizationFormText = "LayoutControlItem2"
        Me.lbExpireLogsDays.Location = New System.Drawing.Point(0, 82)
        Me.lbExpireLogsDays.Name = "lbExpireLogsDays"
        Me.lbExpireLogsDays.Size = New System.Drawing.Size(492, 24)
        Me.lbExpireLogsDays.Text = "Expire Logs (Days)"
        Me.lbExpireLogsDays.TextSize = New System.Drawing.Size(98, 13)
        '
        'lbBackupEnable
        '
        Me.lbBackupEnable.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBackupEnable.AppearanceItemCaption.Options.UseFont = True
        Me.lbBackupEnable.Control = Me.cbeBackupEnable
        Me.lbBackupEnable.CustomizationFormText = "Enable"
        Me.lbBackupEnable.Location = New System.Drawing.Point(0, 0)
        Me.lbBackupEnable.Name = "lbBackupEnable"
        Me.lbBackupEnable.Size = New System.Drawing.Size(492, 24)
        Me.lbBackupEnable.Text = "Enable"
        Me.lbBackupEnable.TextSize = New System.Drawing.Size(98, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(492, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(492, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbBackupTime
        '
        Me.lbBackupTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBackupTime.AppearanceItemCaption.Options.UseFont = True
        Me.lbBackupTime.Control = Me.teBackupTime
        Me.lbBackupTime.CustomizationFormText = "Backup Time"
        Me.lbBackupTime.Location = New System.Drawing.Point(0, 58)
        Me.lbBackupTime.Name = "lbBackupTime"
        Me.lbBackupTime.Size = New System.Drawing.Size(492, 24)
        Me.lbBackupTime.Text = "Backup Time"
        Me.lbBackupTime.TextSize = New System.Drawing.Size(98, 13)
        '
        'lcgDatabaseBackup
        '
        Me.lcgDatabaseBackup.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDatabaseBackup.AppearanceGroup.Options.UseFont = True
        Me.lcgDatabaseBackup.CustomizationFormText = "LayoutControlGroup3"
        Me.lcgDatabaseBackup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbLatestBackupDateTime, Me.lbNextBackupDateTime, Me.LayoutControlItem6, Me.EmptySpaceItem2})
        Me.lcgDatabaseBackup.Location = New System.Drawing.Point(0, 239)
        Me.lcgDatabaseBackup.Name = "lcgDatabaseBackup"
        Me.lcgDatabaseBackup.Size = New System.Drawing.Size(516, 174)
        Me.lcgDatabaseBackup.Text = "Database Backup"
        '
        'lbLatestBackupDateTime
        '
        Me.lbLatestBackupDateTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLatestBackupDateTime.AppearanceItemCaption.Options.UseFont = True
        Me.lbLatestBackupDateTime.Control = Me.teLatestBackupDateTime
        Me.lbLatestBackupDateTime.CustomizationFormText = "LayoutControlItem3"
        Me.lbLatestBackupDateTime.Location = New System.Drawing.Point(0, 0)
        Me.lbLatestBackupDateTime.Name = "lbLatestBackupDateTime"
        Me.lbLatestBackupDateTime.Size = New System.Drawing.Size(492, 24)
        Me.lbLatestBackupDateTime.Text = "Latest Backup"
        Me.lbLatestBackupDateTime.TextSize = New System.Drawing.Size(98, 13)
        '
        'lbNextBackupDateTime
        '
        Me.lbNextBackupDateTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNextBackupDateTime.AppearanceItemCaption.Options.UseFont = True
        Me.lbNextBackupDateTime.Control = Me.teNextBackupDateTime
        Me.lbNextBackupDateTime.CustomizationFormText = "LayoutControlItem7"
        Me.lbNextBackupDateTime.Location = New System.Drawing.Point(0, 24)
        Me.lbNextBackupDateTime.Name = "lbNextBackupDateTime"
        Me.lbNextBackupDateTime.Size = New System.Drawing.Size(492, 24)
        Me.lbNextBackupDateTime.Text = "Next Backup"
        Me.lbNextBackupDateTime.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btDatabaseBackupNow
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(83, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(492, 73)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(492, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 229)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(516, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabBackedupDataReport
        '
        Me.tabBackedupDataReport.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBackedupDataReport.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabBackedupDataReport.CustomizationFormText = "LayoutControlGroup3"
        Me.tabBackedupDataReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgDatabaseRestore})
        Me.tabBackedupDataReport.Location = New System.Drawing.Point(0, 0)
        Me.tabBackedupDataReport.Name = "tabBackedupDataReport"
        Me.tabBackedupDataReport.Size = New System.Drawing.Size(516, 413)
        Me.tabBackedupDataReport.Text = "Backed Up Data Report"
        Me.tabBackedupDataReport.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcgDatabaseRestore
        '
        Me.lcgDatabaseRestore.CustomizationFormText = "Database Restore"
        Me.lcgDatabaseRestore.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3})
        Me.lcgDatabaseRestore.Location = New System.Drawing.Point(0, 0)
        Me.lcgDatabaseRestore.Name = "lcgDatabaseRestore"
        Me.lcgDatabaseRestore.Size = New System.Drawing.Size(516, 413)
        Me.lcgDatabaseRestore.Text = "Database Restore"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(492, 370)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Access Control System - Database Backup"
        Me.NotifyIcon.BalloonTipTitle = "Smart X-Manager"
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Access Control System - Database Backup"
        Me.NotifyIcon.Visible = True
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'tmrAutoBackup
        '
        Me.tmrAutoBackup.Interval = 30000
        '
        'tmrExpireLogs
        '
        Me.tmrExpireLogs.Interval = 30000
        '
        'ZENMELINDatabaseBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 535)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZENMELINDatabaseBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database Management :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControlDatabaseBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.teBackupTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeBackupEnable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeExpireLogsDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeBackupCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teNextBackupDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBackupLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teLatestBackupDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabDatabaseBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDatabaseBackupPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbBackupCycle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbBackupLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbExpireLogsDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbBackupEnable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbBackupTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDatabaseBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbLatestBackupDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbNextBackupDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBackedupDataReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDatabaseRestore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbDatabaseBackupTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlDatabaseBackup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btBackupApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbeExpireLogsDays As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeBackupCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents teNextBackupDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btDatabaseBackupNow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btOpenFolder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teBackupLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teLatestBackupDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcgDatabaseBackupPlan As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbBackupCycle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbExpireLogsDays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbBackupLocation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgDatabaseBackup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbLatestBackupDateTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbNextBackupDateTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeBackupEnable As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbBackupEnable As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrAutoBackup As System.Windows.Forms.Timer
    Friend WithEvents teBackupTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents lbBackupTime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabDatabaseBackup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tabBackedupDataReport As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgDatabaseRestore As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tmrExpireLogs As System.Windows.Forms.Timer

End Class
