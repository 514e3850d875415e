<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HolidayManagement
    Inherits DevExpress.XtraEditors.XtraForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HolidayManagement))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbSetupTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlBasicInfo = New DevExpress.XtraLayout.LayoutControl()
        Me.lbcHolidays = New DevExpress.XtraEditors.ListBoxControl()
        Me.cbeHolidayDay = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeHolidayMonth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.teHolidayName = New DevExpress.XtraEditors.TextEdit()
        Me.cbHoliday = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btInfoDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btInfoNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btInfoSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpHoliday = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblHoliday = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblHolidayName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DxValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.ErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControlBasicInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlBasicInfo.SuspendLayout()
        CType(Me.lbcHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeHolidayDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeHolidayMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teHolidayName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHolidayName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lbSetupTitle)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(342, 54)
        Me.PanelControl1.TabIndex = 9
        '
        'lbSetupTitle
        '
        Me.lbSetupTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbSetupTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbSetupTitle.Name = "lbSetupTitle"
        Me.lbSetupTitle.Size = New System.Drawing.Size(185, 25)
        Me.lbSetupTitle.TabIndex = 49
        Me.lbSetupTitle.Text = "Holiday Information"
        '
        'lkExit
        '
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(300, 33)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 49
        Me.lkExit.Text = "Close"
        '
        'LayoutControlBasicInfo
        '
        Me.LayoutControlBasicInfo.Controls.Add(Me.lbcHolidays)
        Me.LayoutControlBasicInfo.Controls.Add(Me.cbeHolidayDay)
        Me.LayoutControlBasicInfo.Controls.Add(Me.cbeHolidayMonth)
        Me.LayoutControlBasicInfo.Controls.Add(Me.btRemove)
        Me.LayoutControlBasicInfo.Controls.Add(Me.btAdd)
        Me.LayoutControlBasicInfo.Controls.Add(Me.teHolidayName)
        Me.LayoutControlBasicInfo.Controls.Add(Me.cbHoliday)
        Me.LayoutControlBasicInfo.Controls.Add(Me.btInfoDelete)
        Me.LayoutControlBasicInfo.Controls.Add(Me.btInfoNew)
        Me.LayoutControlBasicInfo.Controls.Add(Me.btInfoSave)
        Me.LayoutControlBasicInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlBasicInfo.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlBasicInfo.Name = "LayoutControlBasicInfo"
        Me.LayoutControlBasicInfo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(631, 602, 250, 350)
        Me.LayoutControlBasicInfo.Root = Me.LayoutControlGroup1
        Me.LayoutControlBasicInfo.Size = New System.Drawing.Size(342, 348)
        Me.LayoutControlBasicInfo.TabIndex = 10
        Me.LayoutControlBasicInfo.Text = "LayoutControl1"
        '
        'lbcHolidays
        '
        Me.lbcHolidays.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcHolidays.Appearance.Options.UseFont = True
        Me.lbcHolidays.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnClick
        Me.lbcHolidays.Location = New System.Drawing.Point(36, 218)
        Me.lbcHolidays.MultiColumn = True
        Me.lbcHolidays.Name = "lbcHolidays"
        Me.lbcHolidays.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbcHolidays.Size = New System.Drawing.Size(270, 94)
        Me.lbcHolidays.StyleController = Me.LayoutControlBasicInfo
        Me.lbcHolidays.TabIndex = 54
        '
        'cbeHolidayDay
        '
        Me.cbeHolidayDay.Location = New System.Drawing.Point(226, 149)
        Me.cbeHolidayDay.Name = "cbeHolidayDay"
        Me.cbeHolidayDay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeHolidayDay.Properties.Appearance.Options.UseFont = True
        Me.cbeHolidayDay.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeHolidayDay.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeHolidayDay.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeHolidayDay.Properties.AppearanceFocused.Options.UseFont = True
        Me.cbeHolidayDay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeHolidayDay.Properties.DropDownRows = 10
        Me.cbeHolidayDay.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cbeHolidayDay.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeHolidayDay.Size = New System.Drawing.Size(80, 20)
        Me.cbeHolidayDay.StyleController = Me.LayoutControlBasicInfo
        Me.cbeHolidayDay.TabIndex = 53
        '
        'cbeHolidayMonth
        '
        Me.cbeHolidayMonth.Location = New System.Drawing.Point(135, 149)
        Me.cbeHolidayMonth.Name = "cbeHolidayMonth"
        Me.cbeHolidayMonth.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeHolidayMonth.Properties.Appearance.Options.UseFont = True
        Me.cbeHolidayMonth.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeHolidayMonth.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeHolidayMonth.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeHolidayMonth.Properties.AppearanceFocused.Options.UseFont = True
        Me.cbeHolidayMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeHolidayMonth.Properties.DropDownRows = 12
        Me.cbeHolidayMonth.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cbeHolidayMonth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeHolidayMonth.Size = New System.Drawing.Size(87, 20)
        Me.cbeHolidayMonth.StyleController = Me.LayoutControlBasicInfo
        Me.cbeHolidayMonth.TabIndex = 52
        '
        'btRemove
        '
        Me.btRemove.Location = New System.Drawing.Point(173, 176)
        Me.btRemove.Name = "btRemove"
        Me.btRemove.Size = New System.Drawing.Size(133, 22)
        Me.btRemove.StyleController = Me.LayoutControlBasicInfo
        Me.btRemove.TabIndex = 51
        Me.btRemove.Text = "▲"
        '
        'btAdd
        '
        Me.btAdd.Location = New System.Drawing.Point(36, 176)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(133, 22)
        Me.btAdd.StyleController = Me.LayoutControlBasicInfo
        Me.btAdd.TabIndex = 50
        Me.btAdd.Text = "▼"
        '
        'teHolidayName
        '
        Me.teHolidayName.Location = New System.Drawing.Point(135, 125)
        Me.teHolidayName.Name = "teHolidayName"
        Me.teHolidayName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teHolidayName.Properties.Appearance.Options.UseFont = True
        Me.teHolidayName.Size = New System.Drawing.Size(171, 20)
        Me.teHolidayName.StyleController = Me.LayoutControlBasicInfo
        Me.teHolidayName.TabIndex = 48
        '
        'cbHoliday
        '
        Me.cbHoliday.Location = New System.Drawing.Point(12, 12)
        Me.cbHoliday.Name = "cbHoliday"
        Me.cbHoliday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHoliday.Properties.Appearance.Options.UseFont = True
        Me.cbHoliday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHoliday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbHoliday.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHoliday.Properties.AppearanceFocused.Options.UseFont = True
        Me.cbHoliday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbHoliday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbHoliday.Size = New System.Drawing.Size(318, 20)
        Me.cbHoliday.StyleController = Me.LayoutControlBasicInfo
        Me.cbHoliday.TabIndex = 46
        '
        'btInfoDelete
        '
        Me.btInfoDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInfoDelete.Appearance.Options.UseFont = True
        Me.btInfoDelete.Location = New System.Drawing.Point(222, 77)
        Me.btInfoDelete.Name = "btInfoDelete"
        Me.btInfoDelete.Size = New System.Drawing.Size(96, 22)
        Me.btInfoDelete.StyleController = Me.LayoutControlBasicInfo
        Me.btInfoDelete.TabIndex = 45
        Me.btInfoDelete.Text = "Delete"
        '
        'btInfoNew
        '
        Me.btInfoNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInfoNew.Appearance.Options.UseFont = True
        Me.btInfoNew.Location = New System.Drawing.Point(24, 77)
        Me.btInfoNew.Name = "btInfoNew"
        Me.btInfoNew.Size = New System.Drawing.Size(95, 22)
        Me.btInfoNew.StyleController = Me.LayoutControlBasicInfo
        Me.btInfoNew.TabIndex = 43
        Me.btInfoNew.Text = "New"
        '
        'btInfoSave
        '
        Me.btInfoSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInfoSave.Appearance.Options.UseFont = True
        Me.btInfoSave.Location = New System.Drawing.Point(123, 77)
        Me.btInfoSave.Name = "btInfoSave"
        Me.btInfoSave.Size = New System.Drawing.Size(95, 22)
        Me.btInfoSave.StyleController = Me.LayoutControlBasicInfo
        Me.btInfoSave.TabIndex = 44
        Me.btInfoSave.Text = "Save"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpHoliday, Me.LayoutControlItem5, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(342, 348)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'grpHoliday
        '
        Me.grpHoliday.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHoliday.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpHoliday.AppearanceGroup.Options.UseFont = True
        Me.grpHoliday.AppearanceGroup.Options.UseForeColor = True
        Me.grpHoliday.CustomizationFormText = "Holiday"
        Me.grpHoliday.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1})
        Me.grpHoliday.Location = New System.Drawing.Point(0, 34)
        Me.grpHoliday.Name = "grpHoliday"
        Me.grpHoliday.Size = New System.Drawing.Size(322, 294)
        Me.grpHoliday.Text = "Holiday"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lblHoliday, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.lblHolidayName})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(298, 215)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.lbcHolidays
        Me.LayoutControlItem1.CustomizationFormText = "공휴일 목록(월/일)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(274, 114)
        Me.LayoutControlItem1.Text = "공휴일 목록(월/일)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        '
        'lblHoliday
        '
        Me.lblHoliday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoliday.AppearanceItemCaption.Options.UseFont = True
        Me.lblHoliday.Control = Me.cbeHolidayMonth
        Me.lblHoliday.CustomizationFormText = "Holidays Month/Day"
        Me.lblHoliday.Location = New System.Drawing.Point(0, 24)
        Me.lblHoliday.MinSize = New System.Drawing.Size(153, 24)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(190, 27)
        Me.lblHoliday.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblHoliday.Text = "Holidays Month/Day"
        Me.lblHoliday.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.cbeHolidayDay
        Me.LayoutControlItem7.CustomizationFormText = "/"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(190, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(84, 27)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "/"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btAdd
        Me.LayoutControlItem8.CustomizationFormText = "▼"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem8.Text = "▼"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btRemove
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(137, 51)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'lblHolidayName
        '
        Me.lblHolidayName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolidayName.AppearanceItemCaption.Options.UseFont = True
        Me.lblHolidayName.Control = Me.teHolidayName
        Me.lblHolidayName.CustomizationFormText = "Holiday Name"
        Me.lblHolidayName.Location = New System.Drawing.Point(0, 0)
        Me.lblHolidayName.Name = "lblHolidayName"
        Me.lblHolidayName.Size = New System.Drawing.Size(274, 24)
        Me.lblHolidayName.Text = "Holiday Name"
        Me.lblHolidayName.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btInfoNew
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btInfoSave
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btInfoDelete
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(198, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(298, 10)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cbHoliday
        Me.LayoutControlItem5.CustomizationFormText = "Type"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(322, 24)
        Me.LayoutControlItem5.Text = "Type"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(322, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'HolidayManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 402)
        Me.Controls.Add(Me.LayoutControlBasicInfo)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HolidayManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holiday Information :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControlBasicInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlBasicInfo.ResumeLayout(False)
        CType(Me.lbcHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeHolidayDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeHolidayMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teHolidayName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHolidayName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlBasicInfo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cbHoliday As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btInfoDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btInfoNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btInfoSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lbSetupTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teHolidayName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblHolidayName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpHoliday As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents cbeHolidayDay As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeHolidayMonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblHoliday As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbcHolidays As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
