Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewTabPersonEditors()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZenneVio))
        Me.tbPersonNationalityNew.Location = New System.Drawing.Point(134, 346)
        Me.tbPersonNationalityNew.Name = "tbPersonNationalityNew"
        Me.tbPersonNationalityNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonNationalityNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonNationalityNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonNationalityNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonNationalityNew.Properties.MaxLength = 100
        Me.tbPersonNationalityNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonNationalityNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonNationalityNew.TabIndex = 31
        '
        'tbPersonTel2New
        '
        Me.tbPersonTel2New.Location = New System.Drawing.Point(134, 322)
        Me.tbPersonTel2New.Name = "tbPersonTel2New"
        Me.tbPersonTel2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonTel2New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonTel2New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonTel2New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonTel2New.Properties.MaxLength = 30
        Me.tbPersonTel2New.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonTel2New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonTel2New.TabIndex = 29
        '
        'tbPersonTel1New
        '
        Me.tbPersonTel1New.Location = New System.Drawing.Point(134, 298)
        Me.tbPersonTel1New.Name = "tbPersonTel1New"
        Me.tbPersonTel1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonTel1New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonTel1New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonTel1New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonTel1New.Properties.MaxLength = 30
        Me.tbPersonTel1New.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonTel1New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonTel1New.TabIndex = 28
        '
        'btClearPicNew
        '
        Me.btClearPicNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btClearPicNew.Appearance.Options.UseFont = True
        Me.btClearPicNew.Location = New System.Drawing.Point(941, 655)
        Me.btClearPicNew.Name = "btClearPicNew"
        Me.btClearPicNew.Size = New System.Drawing.Size(207, 30)
        Me.btClearPicNew.StyleController = Me.LayoutControlCardHolder
        Me.btClearPicNew.TabIndex = 250
        Me.btClearPicNew.Text = "Clear Picture"
        '
        'btUploadPicNew
        '
        Me.btUploadPicNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUploadPicNew.Appearance.Options.UseFont = True
        Me.btUploadPicNew.Location = New System.Drawing.Point(729, 655)
        Me.btUploadPicNew.Name = "btUploadPicNew"
        Me.btUploadPicNew.Size = New System.Drawing.Size(208, 30)
        Me.btUploadPicNew.StyleController = Me.LayoutControlCardHolder
        Me.btUploadPicNew.TabIndex = 157
        Me.btUploadPicNew.Text = "Upload Picture"
        '
        'btIrisMngmt1New
        '
        Me.btIrisMngmt1New.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btIrisMngmt1New.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btIrisMngmt1New.Appearance.Options.UseFont = True
        Me.btIrisMngmt1New.Appearance.Options.UseForeColor = True
        Me.btIrisMngmt1New.Enabled = False
        Me.btIrisMngmt1New.Location = New System.Drawing.Point(370, 655)
        Me.btIrisMngmt1New.Name = "btIrisMngmt1New"
        Me.btIrisMngmt1New.Size = New System.Drawing.Size(331, 30)
        Me.btIrisMngmt1New.StyleController = Me.LayoutControlCardHolder
        Me.btIrisMngmt1New.TabIndex = 238
        Me.btIrisMngmt1New.Text = "Iris Management"
        '
        'btFingerMngmt1New
        '
        Me.btFingerMngmt1New.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFingerMngmt1New.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.btFingerMngmt1New.Appearance.Options.UseFont = True
        Me.btFingerMngmt1New.Appearance.Options.UseForeColor = True
        Me.btFingerMngmt1New.Enabled = False
        Me.btFingerMngmt1New.Location = New System.Drawing.Point(36, 655)
        Me.btFingerMngmt1New.Name = "btFingerMngmt1New"
        Me.btFingerMngmt1New.Size = New System.Drawing.Size(330, 30)
        Me.btFingerMngmt1New.StyleController = Me.LayoutControlCardHolder
        Me.btFingerMngmt1New.TabIndex = 237
        Me.btFingerMngmt1New.Text = "Fingerprint Management"
        '
        'deExpirationDate1New
        '
        Me.deExpirationDate1New.EditValue = Nothing
        Me.deExpirationDate1New.Enabled = False
        Me.deExpirationDate1New.Location = New System.Drawing.Point(134, 512)
        Me.deExpirationDate1New.Name = "deExpirationDate1New"
        Me.deExpirationDate1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate1New.Properties.Appearance.Options.UseFont = True
        Me.deExpirationDate1New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate1New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deExpirationDate1New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deExpirationDate1New.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deExpirationDate1New.Size = New System.Drawing.Size(544, 20)
        Me.deExpirationDate1New.StyleController = Me.LayoutControlCardHolder
        Me.deExpirationDate1New.TabIndex = 35
        '
        'deEnrollmentDate1New
        '
        Me.deEnrollmentDate1New.EditValue = Nothing
        Me.deEnrollmentDate1New.Enabled = False
        Me.deEnrollmentDate1New.Location = New System.Drawing.Point(134, 488)
        Me.deEnrollmentDate1New.Name = "deEnrollmentDate1New"
        Me.deEnrollmentDate1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate1New.Properties.Appearance.Options.UseFont = True
        Me.deEnrollmentDate1New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate1New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deEnrollmentDate1New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deEnrollmentDate1New.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deEnrollmentDate1New.Size = New System.Drawing.Size(544, 20)
        Me.deEnrollmentDate1New.StyleController = Me.LayoutControlCardHolder
        Me.deEnrollmentDate1New.TabIndex = 36
        '
        'cbAccessRight15New
        '
        Me.cbAccessRight15New.Enabled = False
        Me.cbAccessRight15New.Location = New System.Drawing.Point(134, 454)
        Me.cbAccessRight15New.Name = "cbAccessRight15New"
        Me.cbAccessRight15New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight15New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight15New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight15New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight15New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight15New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight15New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight15New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight15New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight15New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight15New.TabIndex = 21
        '
        'cbAccessRight14New
        '
        Me.cbAccessRight14New.Enabled = False
        Me.cbAccessRight14New.Location = New System.Drawing.Point(134, 430)
        Me.cbAccessRight14New.Name = "cbAccessRight14New"
        Me.cbAccessRight14New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight14New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight14New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight14New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight14New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight14New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight14New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight14New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight14New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight14New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight14New.TabIndex = 21
        '
        'cbAccessRight13New
        '
        Me.cbAccessRight13New.Enabled = False
        Me.cbAccessRight13New.Location = New System.Drawing.Point(134, 406)
        Me.cbAccessRight13New.Name = "cbAccessRight13New"
        Me.cbAccessRight13New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight13New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight13New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight13New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight13New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight13New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight13New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight13New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight13New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight13New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight13New.TabIndex = 21
        '
        'cbAccessRight12New
        '
        Me.cbAccessRight12New.Enabled = False
        Me.cbAccessRight12New.Location = New System.Drawing.Point(134, 382)
        Me.cbAccessRight12New.Name = "cbAccessRight12New"
        Me.cbAccessRight12New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight12New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight12New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight12New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight12New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight12New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight12New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight12New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight12New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight12New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight12New.TabIndex = 21
        '
        'cbAccessRight11New
        '
        Me.cbAccessRight11New.Enabled = False
        Me.cbAccessRight11New.Location = New System.Drawing.Point(134, 358)
        Me.cbAccessRight11New.Name = "cbAccessRight11New"
        Me.cbAccessRight11New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight11New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight11New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight11New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight11New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight11New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight11New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight11New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight11New.Size = New System.Drawing.Size(567, 20)
        Me.cbAccessRight11New.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight11New.TabIndex = 20
        '
        'tbPersonPassword1New
        '
        Me.tbPersonPassword1New.EditValue = ""
        Me.tbPersonPassword1New.Enabled = False
        Me.tbPersonPassword1New.Location = New System.Drawing.Point(134, 570)
        Me.tbPersonPassword1New.Name = "tbPersonPassword1New"
        Me.tbPersonPassword1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonPassword1New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonPassword1New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonPassword1New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonPassword1New.Properties.MaxLength = 4
        Me.tbPersonPassword1New.Properties.UseSystemPasswordChar = True
        Me.tbPersonPassword1New.Size = New System.Drawing.Size(544, 20)
        Me.tbPersonPassword1New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonPassword1New.TabIndex = 14
        '
        'tbPersonCardNo1New
        '
        Me.tbPersonCardNo1New.Enabled = False
        Me.tbPersonCardNo1New.Location = New System.Drawing.Point(134, 322)
        Me.tbPersonCardNo1New.Name = "tbPersonCardNo1New"
        Me.tbPersonCardNo1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCardNo1New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonCardNo1New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCardNo1New.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonCardNo1New.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPersonCardNo1New.Properties.MaxLength = 20
        Me.tbPersonCardNo1New.Size = New System.Drawing.Size(407, 20)
        Me.tbPersonCardNo1New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCardNo1New.TabIndex = 11
        '
        'cbPersonCardType1New
        '
        Me.cbPersonCardType1New.Enabled = False
        Me.cbPersonCardType1New.Location = New System.Drawing.Point(134, 298)
        Me.cbPersonCardType1New.Name = "cbPersonCardType1New"
        Me.cbPersonCardType1New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType1New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonCardType1New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardType1New.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonCardType1New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType1New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardType1New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardType1New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardType1New.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonCardType1New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardType1New.TabIndex = 33
        '
        'btTitleMngtNew
        '
        Me.btTitleMngtNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTitleMngtNew.Appearance.Options.UseFont = True
        Me.btTitleMngtNew.Location = New System.Drawing.Point(545, 202)
        Me.btTitleMngtNew.Name = "btTitleMngtNew"
        Me.btTitleMngtNew.Size = New System.Drawing.Size(156, 22)
        Me.btTitleMngtNew.StyleController = Me.LayoutControlCardHolder
        Me.btTitleMngtNew.TabIndex = 156
        Me.btTitleMngtNew.Text = "..."
        '
        'btDepartmentMngtNew
        '
        Me.btDepartmentMngtNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDepartmentMngtNew.Appearance.Options.UseFont = True
        Me.btDepartmentMngtNew.Location = New System.Drawing.Point(545, 176)
        Me.btDepartmentMngtNew.Name = "btDepartmentMngtNew"
        Me.btDepartmentMngtNew.Size = New System.Drawing.Size(156, 22)
        Me.btDepartmentMngtNew.StyleController = Me.LayoutControlCardHolder
        Me.btDepartmentMngtNew.TabIndex = 155
        Me.btDepartmentMngtNew.Text = "..."
        '
        'btCompanyMngtNew
        '
        Me.btCompanyMngtNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCompanyMngtNew.Appearance.Options.UseFont = True
        Me.btCompanyMngtNew.Location = New System.Drawing.Point(545, 150)
        Me.btCompanyMngtNew.Name = "btCompanyMngtNew"
        Me.btCompanyMngtNew.Size = New System.Drawing.Size(156, 22)
        Me.btCompanyMngtNew.StyleController = Me.LayoutControlCardHolder
        Me.btCompanyMngtNew.TabIndex = 154
        Me.btCompanyMngtNew.Text = "..."
        '
        'cbPersonTitleNew
        '
        Me.cbPersonTitleNew.Location = New System.Drawing.Point(134, 202)
        Me.cbPersonTitleNew.Name = "cbPersonTitleNew"
        Me.cbPersonTitleNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonTitleNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonTitleNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonTitleNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonTitleNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonTitleNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonTitleNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonTitleNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonTitleNew.Size = New System.Drawing.Size(407, 20)
        Me.cbPersonTitleNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonTitleNew.TabIndex = 26
        '
        'cbPersonDepartmentNew
        '
        Me.cbPersonDepartmentNew.Location = New System.Drawing.Point(134, 176)
        Me.cbPersonDepartmentNew.Name = "cbPersonDepartmentNew"
        Me.cbPersonDepartmentNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonDepartmentNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonDepartmentNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonDepartmentNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonDepartmentNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonDepartmentNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonDepartmentNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonDepartmentNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonDepartmentNew.Size = New System.Drawing.Size(407, 20)
        Me.cbPersonDepartmentNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonDepartmentNew.TabIndex = 25
        '
        'cbPersonCompanyNew
        '
        Me.cbPersonCompanyNew.Location = New System.Drawing.Point(134, 150)
        Me.cbPersonCompanyNew.Name = "cbPersonCompanyNew"
        Me.cbPersonCompanyNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCompanyNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonCompanyNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCompanyNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonCompanyNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCompanyNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCompanyNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCompanyNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCompanyNew.Size = New System.Drawing.Size(407, 20)
        Me.cbPersonCompanyNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCompanyNew.TabIndex = 24
        '
        'pbPersonPhotoNew
        '
        Me.pbPersonPhotoNew.EditValue = CType(resources.GetObject("pbPersonPhotoNew.EditValue"), Object)
        Me.pbPersonPhotoNew.Location = New System.Drawing.Point(729, 126)
        Me.pbPersonPhotoNew.Name = "pbPersonPhotoNew"
        Me.pbPersonPhotoNew.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.pbPersonPhotoNew.Size = New System.Drawing.Size(419, 525)
        Me.pbPersonPhotoNew.StyleController = Me.LayoutControlCardHolder
        Me.pbPersonPhotoNew.TabIndex = 16
        '
        'tbPersonIDNew
        '
        Me.tbPersonIDNew.Location = New System.Drawing.Point(134, 126)
        Me.tbPersonIDNew.Name = "tbPersonIDNew"
        Me.tbPersonIDNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonIDNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonIDNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonIDNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonIDNew.Properties.MaxLength = 30
        Me.tbPersonIDNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonIDNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonIDNew.TabIndex = 10
        '
        'btPersonDeleteNew
        '
        Me.btPersonDeleteNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonDeleteNew.Appearance.Options.UseFont = True
        Me.btPersonDeleteNew.Location = New System.Drawing.Point(1015, 47)
        Me.btPersonDeleteNew.Name = "btPersonDeleteNew"
        Me.btPersonDeleteNew.Size = New System.Drawing.Size(145, 44)
        Me.btPersonDeleteNew.StyleController = Me.LayoutControlCardHolder
        Me.btPersonDeleteNew.TabIndex = 19
        Me.btPersonDeleteNew.Text = "Unregister"
        '
        'btPersonSaveNew
        '
        Me.btPersonSaveNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonSaveNew.Appearance.Options.UseFont = True
        Me.btPersonSaveNew.Location = New System.Drawing.Point(866, 47)
        Me.btPersonSaveNew.Name = "btPersonSaveNew"
        Me.btPersonSaveNew.Size = New System.Drawing.Size(145, 44)
        Me.btPersonSaveNew.StyleController = Me.LayoutControlCardHolder
        Me.btPersonSaveNew.TabIndex = 18
        Me.btPersonSaveNew.Text = "Save"
        '
        'btPersonNewNew
        '
        Me.btPersonNewNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonNewNew.Appearance.Options.UseFont = True
        Me.btPersonNewNew.Location = New System.Drawing.Point(717, 47)
        Me.btPersonNewNew.Name = "btPersonNewNew"
        Me.btPersonNewNew.Size = New System.Drawing.Size(145, 44)
        Me.btPersonNewNew.StyleController = Me.LayoutControlCardHolder
        Me.btPersonNewNew.TabIndex = 17
        Me.btPersonNewNew.Text = "New"
        '
        'tbPersonNameNew
        '
        Me.tbPersonNameNew.Location = New System.Drawing.Point(134, 59)
        Me.tbPersonNameNew.Name = "tbPersonNameNew"
        Me.tbPersonNameNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonNameNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonNameNew.Properties.Appearance.Options.UseFont = True
        Me.tbPersonNameNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonNameNew.Properties.MaxLength = 50
        Me.tbPersonNameNew.Properties.ValidateOnEnterKey = True
        Me.tbPersonNameNew.Size = New System.Drawing.Size(567, 20)
        Me.tbPersonNameNew.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonNameNew.TabIndex = 10
        '
        'tbAccessGroupMemoNew
        '
        Me.tbAccessGroupMemoNew.Location = New System.Drawing.Point(24, 653)
        Me.tbAccessGroupMemoNew.Name = "tbAccessGroupMemoNew"
        Me.tbAccessGroupMemoNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAccessGroupMemoNew.Properties.Appearance.Options.UseFont = True
        Me.tbAccessGroupMemoNew.Size = New System.Drawing.Size(1136, 44)
        Me.tbAccessGroupMemoNew.StyleController = Me.LayoutControlCardHolder
        Me.tbAccessGroupMemoNew.TabIndex = 52
        '
        'grdAccessRightListNew
        '
        Me.grdAccessRightListNew.Location = New System.Drawing.Point(729, 126)
        Me.grdAccessRightListNew.MainView = Me.gvAccessRightListNew
        Me.grdAccessRightListNew.Name = "grdAccessRightListNew"
        Me.grdAccessRightListNew.Size = New System.Drawing.Size(419, 495)
        Me.grdAccessRightListNew.TabIndex = 51
        Me.grdAccessRightListNew.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccessRightListNew})
        '
        'gvAccessRightListNew
        '
        Me.gvAccessRightListNew.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.Empty.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightListNew.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightListNew.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightListNew.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightListNew.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightListNew.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessRightListNew.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightListNew.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightListNew.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessRightListNew.Appearance.Preview.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.Row.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightListNew.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvAccessRightListNew.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightListNew.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessRightListNew.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
    End Sub

End Class
