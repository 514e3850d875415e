Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPersonEditorsAndSearchTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZenneVio))
        Me.cbPersonCardMode1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardMode1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardMode1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardMode1.Size = New System.Drawing.Size(282, 20)
        Me.cbPersonCardMode1.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardMode1.TabIndex = 33
        '
        'cbPersonCardType1
        '
        Me.cbPersonCardType1.Enabled = False
        Me.cbPersonCardType1.Location = New System.Drawing.Point(146, 184)
        Me.cbPersonCardType1.Name = "cbPersonCardType1"
        Me.cbPersonCardType1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType1.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonCardType1.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardType1.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonCardType1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardType1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardType1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardType1.Size = New System.Drawing.Size(555, 20)
        Me.cbPersonCardType1.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardType1.TabIndex = 32
        '
        'tbPersonMemo
        '
        Me.tbPersonMemo.Location = New System.Drawing.Point(146, 538)
        Me.tbPersonMemo.Name = "tbPersonMemo"
        Me.tbPersonMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonMemo.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonMemo.Properties.Appearance.Options.UseFont = True
        Me.tbPersonMemo.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonMemo.Size = New System.Drawing.Size(555, 135)
        Me.tbPersonMemo.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonMemo.TabIndex = 31
        '
        'tbPersonNationality
        '
        Me.tbPersonNationality.Location = New System.Drawing.Point(146, 330)
        Me.tbPersonNationality.Name = "tbPersonNationality"
        Me.tbPersonNationality.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonNationality.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonNationality.Properties.Appearance.Options.UseFont = True
        Me.tbPersonNationality.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonNationality.Properties.MaxLength = 100
        Me.tbPersonNationality.Size = New System.Drawing.Size(555, 20)
        Me.tbPersonNationality.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonNationality.TabIndex = 30
        '
        'tbPersonPlateNo
        '
        Me.tbPersonPlateNo.Location = New System.Drawing.Point(146, 422)
        Me.tbPersonPlateNo.Name = "tbPersonPlateNo"
        Me.tbPersonPlateNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonPlateNo.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonPlateNo.Properties.Appearance.Options.UseFont = True
        Me.tbPersonPlateNo.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonPlateNo.Properties.MaxLength = 30
        Me.tbPersonPlateNo.Size = New System.Drawing.Size(555, 20)
        Me.tbPersonPlateNo.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonPlateNo.TabIndex = 29
        '
        'tbPersonTel2
        '
        Me.tbPersonTel2.Location = New System.Drawing.Point(146, 306)
        Me.tbPersonTel2.Name = "tbPersonTel2"
        Me.tbPersonTel2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonTel2.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonTel2.Properties.Appearance.Options.UseFont = True
        Me.tbPersonTel2.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonTel2.Properties.MaxLength = 30
        Me.tbPersonTel2.Size = New System.Drawing.Size(555, 20)
        Me.tbPersonTel2.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonTel2.TabIndex = 28
        '
        'tbPersonTel1
        '
        Me.tbPersonTel1.Location = New System.Drawing.Point(146, 282)
        Me.tbPersonTel1.Name = "tbPersonTel1"
        Me.tbPersonTel1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonTel1.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonTel1.Properties.Appearance.Options.UseFont = True
        Me.tbPersonTel1.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonTel1.Properties.MaxLength = 30
        Me.tbPersonTel1.Size = New System.Drawing.Size(555, 20)
        Me.tbPersonTel1.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonTel1.TabIndex = 27
        '
        'tbPersonEmail
        '
        Me.tbPersonEmail.Location = New System.Drawing.Point(146, 364)
        Me.tbPersonEmail.Name = "tbPersonEmail"
        Me.tbPersonEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonEmail.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonEmail.Properties.Appearance.Options.UseFont = True
        Me.tbPersonEmail.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonEmail.Size = New System.Drawing.Size(555, 20)
        Me.tbPersonEmail.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonEmail.TabIndex = 26
        '
        'cbPersonTitle
        '
        Me.cbPersonTitle.Location = New System.Drawing.Point(146, 213)
        Me.cbPersonTitle.Name = "cbPersonTitle"
        Me.cbPersonTitle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonTitle.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonTitle.Properties.Appearance.Options.UseFont = True
        Me.cbPersonTitle.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonTitle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonTitle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonTitle.Size = New System.Drawing.Size(435, 20)
        Me.cbPersonTitle.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonTitle.TabIndex = 25
        '
        'cbPersonDepartment
        '
        Me.cbPersonDepartment.Location = New System.Drawing.Point(146, 187)
        Me.cbPersonDepartment.Name = "cbPersonDepartment"
        Me.cbPersonDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonDepartment.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbPersonDepartment.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonDepartment.Size = New System.Drawing.Size(435, 20)
        Me.cbPersonDepartment.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonDepartment.TabIndex = 24
        '
        'cbPersonCompany
        '
        Me.cbPersonCompany.Location = New System.Drawing.Point(146, 161)
        Me.cbPersonCompany.Name = "cbPersonCompany"
        Me.cbPersonCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCompany.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonCompany.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCompany.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCompany.Size = New System.Drawing.Size(435, 20)
        Me.cbPersonCompany.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCompany.TabIndex = 23
        '
        'cbAccessRight12
        '
        Me.cbAccessRight12.Enabled = False
        Me.cbAccessRight12.Location = New System.Drawing.Point(146, 331)
        Me.cbAccessRight12.Name = "cbAccessRight12"
        Me.cbAccessRight12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight12.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight12.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight12.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight12.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight12.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight12.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight12.Size = New System.Drawing.Size(555, 20)
        Me.cbAccessRight12.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight12.TabIndex = 20
        '
        'cbAccessRight11
        '
        Me.cbAccessRight11.Enabled = False
        Me.cbAccessRight11.Location = New System.Drawing.Point(146, 307)
        Me.cbAccessRight11.Name = "cbAccessRight11"
        Me.cbAccessRight11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight11.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight11.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight11.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight11.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight11.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbAccessRight11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight11.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAccessRight11.Size = New System.Drawing.Size(555, 20)
        Me.cbAccessRight11.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight11.TabIndex = 19
        '
        'btPersonDelete
        '
        Me.btPersonDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonDelete.Appearance.Options.UseFont = True
        Me.btPersonDelete.Location = New System.Drawing.Point(1015, 47)
        Me.btPersonDelete.Name = "btPersonDelete"
        Me.btPersonDelete.Size = New System.Drawing.Size(145, 44)
        Me.btPersonDelete.StyleController = Me.LayoutControlCardHolder
        Me.btPersonDelete.TabIndex = 18
        Me.btPersonDelete.Text = "Unregister"
        '
        'btPersonNew
        '
        Me.btPersonNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonNew.Appearance.Options.UseFont = True
        Me.btPersonNew.Location = New System.Drawing.Point(717, 47)
        Me.btPersonNew.Name = "btPersonNew"
        Me.btPersonNew.Size = New System.Drawing.Size(145, 44)
        Me.btPersonNew.StyleController = Me.LayoutControlCardHolder
        Me.btPersonNew.TabIndex = 16
        Me.btPersonNew.Text = "New"
        '
        'pbPersonPhoto
        '
        Me.pbPersonPhoto.EditValue = resources.GetObject("pbPersonPhoto.EditValue")
        Me.pbPersonPhoto.Location = New System.Drawing.Point(729, 161)
        Me.pbPersonPhoto.Name = "pbPersonPhoto"
        Me.pbPersonPhoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.pbPersonPhoto.Size = New System.Drawing.Size(407, 476)
        Me.pbPersonPhoto.StyleController = Me.LayoutControlCardHolder
        Me.pbPersonPhoto.TabIndex = 15
        '
        'tbPersonPassword1
        '
        Me.tbPersonPassword1.EditValue = ""
        Me.tbPersonPassword1.Enabled = False
        Me.tbPersonPassword1.Location = New System.Drawing.Point(598, 208)
        Me.tbPersonPassword1.Name = "tbPersonPassword1"
        Me.tbPersonPassword1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonPassword1.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonPassword1.Properties.Appearance.Options.UseFont = True
        Me.tbPersonPassword1.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonPassword1.Properties.MaxLength = 4
        Me.tbPersonPassword1.Properties.UseSystemPasswordChar = True
        Me.tbPersonPassword1.Size = New System.Drawing.Size(103, 20)
        Me.tbPersonPassword1.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonPassword1.TabIndex = 13
        '
        'btPersonSave
        '
        Me.btPersonSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonSave.Appearance.Options.UseFont = True
        Me.btPersonSave.Location = New System.Drawing.Point(866, 47)
        Me.btPersonSave.Name = "btPersonSave"
        Me.btPersonSave.Size = New System.Drawing.Size(145, 44)
        Me.btPersonSave.StyleController = Me.LayoutControlCardHolder
        Me.btPersonSave.TabIndex = 17
        Me.btPersonSave.Text = "Save"
        '
        'tbPersonCardNo1
        '
        Me.tbPersonCardNo1.Enabled = False
        Me.tbPersonCardNo1.Location = New System.Drawing.Point(146, 208)
        Me.tbPersonCardNo1.Name = "tbPersonCardNo1"
        Me.tbPersonCardNo1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCardNo1.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonCardNo1.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCardNo1.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonCardNo1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPersonCardNo1.Properties.MaxLength = 20
        Me.tbPersonCardNo1.Size = New System.Drawing.Size(63, 20)
        Me.tbPersonCardNo1.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCardNo1.TabIndex = 10
        '
        'tbPersonName
        '
        Me.tbPersonName.Location = New System.Drawing.Point(134, 59)
        Me.tbPersonName.Name = "tbPersonName"
        Me.tbPersonName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonName.Properties.Appearance.Options.UseFont = True
        Me.tbPersonName.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonName.Properties.MaxLength = 50
        Me.tbPersonName.Properties.ValidateOnEnterKey = True
        Me.tbPersonName.Size = New System.Drawing.Size(227, 20)
        Me.tbPersonName.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonName.TabIndex = 9
        '
        'tbPersonID
        '
        Me.tbPersonID.Location = New System.Drawing.Point(473, 59)
        Me.tbPersonID.Name = "tbPersonID"
        Me.tbPersonID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonID.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonID.Properties.Appearance.Options.UseFont = True
        Me.tbPersonID.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonID.Properties.MaxLength = 30
        Me.tbPersonID.Size = New System.Drawing.Size(228, 20)
        Me.tbPersonID.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonID.TabIndex = 8
        '
        'grSearchList
        '
        Me.grSearchList.Location = New System.Drawing.Point(36, 126)
        Me.grSearchList.MainView = Me.gvSearchList
        Me.grSearchList.Name = "grSearchList"
        Me.grSearchList.Size = New System.Drawing.Size(1112, 559)
        Me.grSearchList.TabIndex = 7
        Me.grSearchList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSearchList})
        '
        'gvSearchList
        '
        Me.gvSearchList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvSearchList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvSearchList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvSearchList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.DetailTip.Options.UseFont = True
        Me.gvSearchList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.Empty.Options.UseFont = True
        Me.gvSearchList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.EvenRow.Options.UseFont = True
        Me.gvSearchList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSearchList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvSearchList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvSearchList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSearchList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvSearchList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.FixedLine.Options.UseFont = True
        Me.gvSearchList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvSearchList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvSearchList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.GroupButton.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvSearchList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvSearchList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSearchList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvSearchList.Appearance.GroupRow.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvSearchList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvSearchList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.HorzLine.Options.UseFont = True
        Me.gvSearchList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.OddRow.Options.UseFont = True
        Me.gvSearchList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvSearchList.Appearance.Preview.Options.UseFont = True
        Me.gvSearchList.Appearance.Preview.Options.UseForeColor = True
        Me.gvSearchList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.Row.Options.UseFont = True
        Me.gvSearchList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvSearchList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvSearchList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvSearchList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.VertLine.Options.UseFont = True
        Me.gvSearchList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearchList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvSearchList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvSearchList.GridControl = Me.grSearchList
        Me.gvSearchList.Name = "gvSearchList"
        Me.gvSearchList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSearchList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSearchList.OptionsBehavior.Editable = False
        Me.gvSearchList.OptionsFind.AlwaysVisible = True
        Me.gvSearchList.OptionsView.ShowGroupPanel = False
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(404, 59)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSearch.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbSearch.Properties.Appearance.Options.UseFont = True
        Me.tbSearch.Properties.Appearance.Options.UseForeColor = True
        Me.tbSearch.Size = New System.Drawing.Size(446, 20)
        Me.tbSearch.StyleController = Me.LayoutControlCardHolder
        Me.tbSearch.TabIndex = 4
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tcgCardholderManagement})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1184, 721)
        Me.LayoutControlGroup.Text = "Root"
        Me.LayoutControlGroup.TextVisible = False
        '
        'tcgCardholderManagement
        '
        Me.tcgCardholderManagement.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCardholderManagement.AppearanceTabPage.Header.Options.UseFont = True
        Me.tcgCardholderManagement.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCardholderManagement.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tcgCardholderManagement.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tcgCardholderManagement.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tcgCardholderManagement.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCardholderManagement.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.tcgCardholderManagement.CustomizationFormText = "tcgCardHolderManagement"
        Me.tcgCardholderManagement.Location = New System.Drawing.Point(0, 0)
        Me.tcgCardholderManagement.Name = "tcgCardholderManagement"
        Me.tcgCardholderManagement.SelectedTabPage = Me.tabIntegratedSearch
        Me.tcgCardholderManagement.SelectedTabPageIndex = 0
        Me.tcgCardholderManagement.Size = New System.Drawing.Size(1164, 701)
        Me.tcgCardholderManagement.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabIntegratedSearch, Me.tabCardHolderMngt, Me.tabCardHolderMngtNew, Me.tabTimescheduleMngt, Me.tabAccessRightMngt, Me.tabAccessRightMngtNew, Me.tabBatchProcess})
        Me.tcgCardholderManagement.Text = "tcgCardholderManagement"
        '
        'tabIntegratedSearch
        '
        Me.tabIntegratedSearch.CustomizationFormText = "LayoutControlGroup2"
        Me.tabIntegratedSearch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem2, Me.lbSearchList})
        Me.tabIntegratedSearch.Location = New System.Drawing.Point(0, 0)
        Me.tabIntegratedSearch.Name = "tabIntegratedSearch"
        Me.tabIntegratedSearch.Size = New System.Drawing.Size(1140, 654)
        Me.tabIntegratedSearch.Text = "Integrated Search"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbSearchType, Me.EmptySpaceItem62, Me.lbSearch})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(842, 48)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lbSearchType
        '
        Me.lbSearchType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSearchType.AppearanceItemCaption.Options.UseFont = True
        Me.lbSearchType.Control = Me.cbSearchType
        Me.lbSearchType.CustomizationFormText = "Type"
        Me.lbSearchType.Location = New System.Drawing.Point(0, 0)
        Me.lbSearchType.Name = "lbSearchType"
        Me.lbSearchType.Size = New System.Drawing.Size(260, 24)
        Me.lbSearchType.Text = "Type"
        Me.lbSearchType.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem62
        '
        Me.EmptySpaceItem62.AllowHotTrack = False
        Me.EmptySpaceItem62.CustomizationFormText = "EmptySpaceItem62"
        Me.EmptySpaceItem62.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem62.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem62.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem62.Name = "EmptySpaceItem62"
        Me.EmptySpaceItem62.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem62.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem62.Text = "EmptySpaceItem62"
        Me.EmptySpaceItem62.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbSearch
        '
        Me.lbSearch.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSearch.AppearanceItemCaption.Options.UseFont = True
        Me.lbSearch.Control = Me.tbSearch
        Me.lbSearch.CustomizationFormText = "LayoutControlItem1"
        Me.lbSearch.Location = New System.Drawing.Point(270, 0)
        Me.lbSearch.Name = "lbSearch"
        Me.lbSearch.Size = New System.Drawing.Size(548, 24)
        Me.lbSearch.Text = "Search"
        Me.lbSearch.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btSearch
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(842, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(298, 48)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'lbSearchList
        '
        Me.lbSearchList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSearchList.AppearanceGroup.Options.UseFont = True
        Me.lbSearchList.CustomizationFormText = "Search List"
        Me.lbSearchList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.lbSearchList.Location = New System.Drawing.Point(0, 48)
        Me.lbSearchList.Name = "lbSearchList"
        Me.lbSearchList.Size = New System.Drawing.Size(1140, 606)
        Me.lbSearchList.Text = "Search List"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grSearchList
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1116, 563)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'tabCardHolderMngt
        '
        Me.tabCardHolderMngt.CustomizationFormText = "LayoutControlGroup3"
        Me.tabCardHolderMngt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tcgCardholder, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlGroup5})
        Me.tabCardHolderMngt.Location = New System.Drawing.Point(0, 0)
        Me.tabCardHolderMngt.Name = "tabCardHolderMngt"
        Me.tabCardHolderMngt.Size = New System.Drawing.Size(1140, 654)
        Me.tabCardHolderMngt.Text = "Card Holder Management"
        '
        'tcgCardholder
        '
        Me.tcgCardholder.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCardholder.AppearanceTabPage.Header.Options.UseFont = True
    End Sub
End Class
