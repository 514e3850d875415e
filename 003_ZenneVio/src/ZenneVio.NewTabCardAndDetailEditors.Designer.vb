Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewTabCardAndDetailEditors()
        Me.cbAccessRight35New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight35New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight35New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight35New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight35New.TabIndex = 22
        '
        'cbAccessRight34New
        '
        Me.cbAccessRight34New.Enabled = False
        Me.cbAccessRight34New.Location = New System.Drawing.Point(134, 428)
        Me.cbAccessRight34New.Name = "cbAccessRight34New"
        Me.cbAccessRight34New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight34New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight34New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight34New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight34New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight34New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight34New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight34New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight34New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight34New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight34New.TabIndex = 22
        '
        'cbAccessRight33New
        '
        Me.cbAccessRight33New.Enabled = False
        Me.cbAccessRight33New.Location = New System.Drawing.Point(134, 404)
        Me.cbAccessRight33New.Name = "cbAccessRight33New"
        Me.cbAccessRight33New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight33New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight33New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight33New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight33New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight33New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight33New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight33New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight33New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight33New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight33New.TabIndex = 22
        '
        'cbAccessRight32New
        '
        Me.cbAccessRight32New.Enabled = False
        Me.cbAccessRight32New.Location = New System.Drawing.Point(134, 380)
        Me.cbAccessRight32New.Name = "cbAccessRight32New"
        Me.cbAccessRight32New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight32New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight32New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight32New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight32New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight32New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight32New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight32New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight32New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight32New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight32New.TabIndex = 22
        '
        'cbAccessRight25New
        '
        Me.cbAccessRight25New.Enabled = False
        Me.cbAccessRight25New.Location = New System.Drawing.Point(134, 452)
        Me.cbAccessRight25New.Name = "cbAccessRight25New"
        Me.cbAccessRight25New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight25New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight25New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight25New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight25New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight25New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight25New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight25New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight25New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight25New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight25New.TabIndex = 22
        '
        'cbAccessRight24New
        '
        Me.cbAccessRight24New.Enabled = False
        Me.cbAccessRight24New.Location = New System.Drawing.Point(134, 428)
        Me.cbAccessRight24New.Name = "cbAccessRight24New"
        Me.cbAccessRight24New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight24New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight24New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight24New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight24New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight24New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight24New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight24New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight24New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight24New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight24New.TabIndex = 22
        '
        'cbAccessRight23New
        '
        Me.cbAccessRight23New.Enabled = False
        Me.cbAccessRight23New.Location = New System.Drawing.Point(134, 404)
        Me.cbAccessRight23New.Name = "cbAccessRight23New"
        Me.cbAccessRight23New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight23New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight23New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight23New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight23New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight23New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight23New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight23New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight23New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight23New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight23New.TabIndex = 22
        '
        'cbAccessRight22New
        '
        Me.cbAccessRight22New.Enabled = False
        Me.cbAccessRight22New.Location = New System.Drawing.Point(134, 380)
        Me.cbAccessRight22New.Name = "cbAccessRight22New"
        Me.cbAccessRight22New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight22New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight22New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight22New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight22New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight22New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight22New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight22New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight22New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight22New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight22New.TabIndex = 22
        '
        'cbAccessRight31New
        '
        Me.cbAccessRight31New.Enabled = False
        Me.cbAccessRight31New.Location = New System.Drawing.Point(134, 356)
        Me.cbAccessRight31New.Name = "cbAccessRight31New"
        Me.cbAccessRight31New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight31New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight31New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight31New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight31New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight31New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight31New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight31New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight31New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight31New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight31New.TabIndex = 21
        '
        'cbAccessRight21New
        '
        Me.cbAccessRight21New.Enabled = False
        Me.cbAccessRight21New.Location = New System.Drawing.Point(134, 356)
        Me.cbAccessRight21New.Name = "cbAccessRight21New"
        Me.cbAccessRight21New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight21New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight21New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight21New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight21New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight21New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight21New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight21New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight21New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight21New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight21New.TabIndex = 21
        '
        'tbPersonPassword3New
        '
        Me.tbPersonPassword3New.EditValue = ""
        Me.tbPersonPassword3New.Enabled = False
        Me.tbPersonPassword3New.Location = New System.Drawing.Point(134, 568)
        Me.tbPersonPassword3New.Name = "tbPersonPassword3New"
        Me.tbPersonPassword3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonPassword3New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonPassword3New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonPassword3New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonPassword3New.Properties.MaxLength = 4
        Me.tbPersonPassword3New.Properties.UseSystemPasswordChar = True
        Me.tbPersonPassword3New.Size = New System.Drawing.Size(544, 20)
        Me.tbPersonPassword3New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonPassword3New.TabIndex = 15
        '
        'tbPersonPassword2New
        '
        Me.tbPersonPassword2New.EditValue = ""
        Me.tbPersonPassword2New.Enabled = False
        Me.tbPersonPassword2New.Location = New System.Drawing.Point(134, 568)
        Me.tbPersonPassword2New.Name = "tbPersonPassword2New"
        Me.tbPersonPassword2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonPassword2New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonPassword2New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonPassword2New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonPassword2New.Properties.MaxLength = 4
        Me.tbPersonPassword2New.Properties.UseSystemPasswordChar = True
        Me.tbPersonPassword2New.Size = New System.Drawing.Size(544, 20)
        Me.tbPersonPassword2New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonPassword2New.TabIndex = 15
        '
        'tbPersonCardNo3New
        '
        Me.tbPersonCardNo3New.Enabled = False
        Me.tbPersonCardNo3New.Location = New System.Drawing.Point(134, 322)
        Me.tbPersonCardNo3New.Name = "tbPersonCardNo3New"
        Me.tbPersonCardNo3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCardNo3New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonCardNo3New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCardNo3New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonCardNo3New.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPersonCardNo3New.Properties.MaxLength = 20
        Me.tbPersonCardNo3New.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonCardNo3New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCardNo3New.TabIndex = 12
        '
        'tbPersonCardNo2New
        '
        Me.tbPersonCardNo2New.Enabled = False
        Me.tbPersonCardNo2New.Location = New System.Drawing.Point(134, 322)
        Me.tbPersonCardNo2New.Name = "tbPersonCardNo2New"
        Me.tbPersonCardNo2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCardNo2New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonCardNo2New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCardNo2New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonCardNo2New.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPersonCardNo2New.Properties.MaxLength = 20
        Me.tbPersonCardNo2New.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonCardNo2New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCardNo2New.TabIndex = 12
        '
        'cbPersonCardType3New
        '
        Me.cbPersonCardType3New.Enabled = False
        Me.cbPersonCardType3New.Location = New System.Drawing.Point(134, 298)
        Me.cbPersonCardType3New.Name = "cbPersonCardType3New"
        Me.cbPersonCardType3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType3New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonCardType3New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardType3New.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonCardType3New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType3New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardType3New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardType3New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardType3New.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonCardType3New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardType3New.TabIndex = 35
        '
        'ceAccessCardEnable3New
        '
        Me.ceAccessCardEnable3New.Location = New System.Drawing.Point(36, 275)
        Me.ceAccessCardEnable3New.Name = "ceAccessCardEnable3New"
        Me.ceAccessCardEnable3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceAccessCardEnable3New.Properties.Appearance.Options.UseFont = True
        Me.ceAccessCardEnable3New.Properties.Caption = "Enable"
        Me.ceAccessCardEnable3New.Size = New System.Drawing.Size(665, 19)
        Me.ceAccessCardEnable3New.StyleController = Me.LayoutControlCardHolder
        Me.ceAccessCardEnable3New.TabIndex = 113
        '
        'ceAccessCardEnable2New
        '
        Me.ceAccessCardEnable2New.Location = New System.Drawing.Point(36, 275)
        Me.ceAccessCardEnable2New.Name = "ceAccessCardEnable2New"
        Me.ceAccessCardEnable2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceAccessCardEnable2New.Properties.Appearance.Options.UseFont = True
        Me.ceAccessCardEnable2New.Properties.Caption = "Enable"
        Me.ceAccessCardEnable2New.Size = New System.Drawing.Size(665, 19)
        Me.ceAccessCardEnable2New.StyleController = Me.LayoutControlCardHolder
        Me.ceAccessCardEnable2New.TabIndex = 113
        '
        'ceAccessCardEnable1New
        '
        Me.ceAccessCardEnable1New.EditValue = True
        Me.ceAccessCardEnable1New.Location = New System.Drawing.Point(36, 275)
        Me.ceAccessCardEnable1New.Name = "ceAccessCardEnable1New"
        Me.ceAccessCardEnable1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceAccessCardEnable1New.Properties.Appearance.Options.UseFont = True
        Me.ceAccessCardEnable1New.Properties.Caption = "Enable"
        Me.ceAccessCardEnable1New.Size = New System.Drawing.Size(665, 19)
        Me.ceAccessCardEnable1New.StyleController = Me.LayoutControlCardHolder
        Me.ceAccessCardEnable1New.TabIndex = 112
        '
        'cbPersonCardType2New
        '
        Me.cbPersonCardType2New.Enabled = False
        Me.cbPersonCardType2New.Location = New System.Drawing.Point(134, 298)
        Me.cbPersonCardType2New.Name = "cbPersonCardType2New"
        Me.cbPersonCardType2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType2New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonCardType2New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardType2New.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonCardType2New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType2New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardType2New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardType2New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardType2New.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonCardType2New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardType2New.TabIndex = 34
        '
        'tbPersonMemoNew
        '
        Me.tbPersonMemoNew.Location = New System.Drawing.Point(134, 554)
        Me.tbPersonMemoNew.Name = "tbPersonMemoNew"
        Me.tbPersonMemoNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonMemoNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonMemoNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonMemoNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonMemoNew.Size = New System.Drawing.Size(567, 131)
        Me.tbPersonMemoNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonMemoNew.TabIndex = 33
        '
        'cePersonCardMode1New
        '
        Me.cePersonCardMode1New.Enabled = False
        Me.cePersonCardMode1New.Location = New System.Drawing.Point(682, 546)
        Me.cePersonCardMode1New.Name = "cePersonCardMode1New"
        Me.cePersonCardMode1New.Properties.Caption = ""
        Me.cePersonCardMode1New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonCardMode1New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonCardMode1New.TabIndex = 131
        '
        'cbPersonCardMode1New
        '
        Me.cbPersonCardMode1New.Enabled = False
        Me.cbPersonCardMode1New.Location = New System.Drawing.Point(134, 546)
        Me.cbPersonCardMode1New.Name = "cbPersonCardMode1New"
        Me.cbPersonCardMode1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode1New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardMode1New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode1New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardMode1New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardMode1New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardMode1New.Size = New System.Drawing.Size(544, 20)
        Me.cbPersonCardMode1New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardMode1New.TabIndex = 34
        '
        'cePersonCredit1New
        '
        Me.cePersonCredit1New.Enabled = False
        Me.cePersonCredit1New.Location = New System.Drawing.Point(682, 618)
        Me.cePersonCredit1New.Name = "cePersonCredit1New"
        Me.cePersonCredit1New.Properties.Caption = ""
        Me.cePersonCredit1New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonCredit1New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonCredit1New.TabIndex = 126
        '
        'tbPersonCredit1New
        '
        Me.tbPersonCredit1New.Enabled = False
        Me.tbPersonCredit1New.Location = New System.Drawing.Point(134, 618)
        Me.tbPersonCredit1New.Name = "tbPersonCredit1New"
        Me.tbPersonCredit1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCredit1New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCredit1New.Properties.MaxLength = 10
        Me.tbPersonCredit1New.Size = New System.Drawing.Size(544, 20)
        Me.tbPersonCredit1New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCredit1New.TabIndex = 125
        '
        'cePersonOutputGroup1New
        '
        Me.cePersonOutputGroup1New.Enabled = False
        Me.cePersonOutputGroup1New.Location = New System.Drawing.Point(682, 594)
        Me.cePersonOutputGroup1New.Name = "cePersonOutputGroup1New"
        Me.cePersonOutputGroup1New.Properties.Caption = ""
        Me.cePersonOutputGroup1New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonOutputGroup1New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonOutputGroup1New.TabIndex = 144
        '
        'cbPersonOutputGroup1New
        '
        Me.cbPersonOutputGroup1New.Enabled = False
        Me.cbPersonOutputGroup1New.Location = New System.Drawing.Point(134, 594)
        Me.cbPersonOutputGroup1New.Name = "cbPersonOutputGroup1New"
        Me.cbPersonOutputGroup1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup1New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonOutputGroup1New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonOutputGroup1New.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonOutputGroup1New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup1New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonOutputGroup1New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonOutputGroup1New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonOutputGroup1New.Size = New System.Drawing.Size(544, 20)
        Me.cbPersonOutputGroup1New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonOutputGroup1New.TabIndex = 146
        '
        'ceEnrollmentDate1New
        '
        Me.ceEnrollmentDate1New.Enabled = False
        Me.ceEnrollmentDate1New.Location = New System.Drawing.Point(682, 488)
        Me.ceEnrollmentDate1New.Name = "ceEnrollmentDate1New"
        Me.ceEnrollmentDate1New.Properties.Caption = ""
        Me.ceEnrollmentDate1New.Size = New System.Drawing.Size(19, 19)
        Me.ceEnrollmentDate1New.StyleController = Me.LayoutControlCardHolder
        Me.ceEnrollmentDate1New.TabIndex = 130
        '
        'ceExpirationDate1New
        '
        Me.ceExpirationDate1New.Enabled = False
        Me.ceExpirationDate1New.Location = New System.Drawing.Point(682, 512)
        Me.ceExpirationDate1New.Name = "ceExpirationDate1New"
        Me.ceExpirationDate1New.Properties.Caption = ""
        Me.ceExpirationDate1New.Size = New System.Drawing.Size(19, 19)
        Me.ceExpirationDate1New.StyleController = Me.LayoutControlCardHolder
        Me.ceExpirationDate1New.TabIndex = 128
        '
        'tbPersonETCNew
        '
        Me.tbPersonETCNew.Location = New System.Drawing.Point(134, 496)
        Me.tbPersonETCNew.Name = "tbPersonETCNew"
        Me.tbPersonETCNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonETCNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonETCNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonETCNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonETCNew.Properties.MaxLength = 50
        Me.tbPersonETCNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonETCNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonETCNew.TabIndex = 122
        '
        'deRegistrationDateNew
        '
        Me.deRegistrationDateNew.EditValue = Nothing
        Me.deRegistrationDateNew.Location = New System.Drawing.Point(134, 520)
        Me.deRegistrationDateNew.Name = "deRegistrationDateNew"
        Me.deRegistrationDateNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deRegistrationDateNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.deRegistrationDateNew.Properties.Appearance.Options.UseFont = True
        Me.deRegistrationDateNew.Properties.Appearance.Options.UseForeColor = True
        Me.deRegistrationDateNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deRegistrationDateNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deRegistrationDateNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deRegistrationDateNew.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deRegistrationDateNew.Size = New System.Drawing.Size(567, 20)
        Me.deRegistrationDateNew.StyleController = Me.LayoutControlCardHolder
        Me.deRegistrationDateNew.TabIndex = 123
        '
        'tbPersonSocialNoNew
        '
        Me.tbPersonSocialNoNew.Location = New System.Drawing.Point(134, 462)
        Me.tbPersonSocialNoNew.Name = "tbPersonSocialNoNew"
        Me.tbPersonSocialNoNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonSocialNoNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonSocialNoNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonSocialNoNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonSocialNoNew.Properties.MaxLength = 30
        Me.tbPersonSocialNoNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonSocialNoNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonSocialNoNew.TabIndex = 121
        '
        'tbPersonPlateNoNew
        '
        Me.tbPersonPlateNoNew.Location = New System.Drawing.Point(134, 438)
        Me.tbPersonPlateNoNew.Name = "tbPersonPlateNoNew"
        Me.tbPersonPlateNoNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonPlateNoNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonPlateNoNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonPlateNoNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonPlateNoNew.Properties.MaxLength = 30
        Me.tbPersonPlateNoNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonPlateNoNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonPlateNoNew.TabIndex = 30
        '
        'tbPersonTel3New
        '
        Me.tbPersonTel3New.Location = New System.Drawing.Point(134, 404)
        Me.tbPersonTel3New.Name = "tbPersonTel3New"
        Me.tbPersonTel3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonTel3New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonTel3New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonTel3New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonTel3New.Properties.MaxLength = 30
        Me.tbPersonTel3New.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonTel3New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonTel3New.TabIndex = 120
        '
        'tbPersonEmailNew
        '
        Me.tbPersonEmailNew.Location = New System.Drawing.Point(134, 380)
        Me.tbPersonEmailNew.Name = "tbPersonEmailNew"
        Me.tbPersonEmailNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonEmailNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonEmailNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonEmailNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonEmailNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonEmailNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonEmailNew.TabIndex = 27
    End Sub

End Class
