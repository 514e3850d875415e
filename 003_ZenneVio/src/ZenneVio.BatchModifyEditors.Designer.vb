Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentBatchModifyEditors()
        '
        'btBatchCHRUnregister
        '
        Me.btBatchCHRUnregister.Size = New System.Drawing.Size(197, 28)
        Me.btBatchCHRUnregister.StyleController = Me.LayoutControlCardHolder
        Me.btBatchCHRUnregister.TabIndex = 234
        Me.btBatchCHRUnregister.Text = "Batch Unregister"
        '
        'cbeBatchModiAccessRight2
        '
        Me.cbeBatchModiAccessRight2.Enabled = False
        Me.cbeBatchModiAccessRight2.Location = New System.Drawing.Point(864, 209)
        Me.cbeBatchModiAccessRight2.Name = "cbeBatchModiAccessRight2"
        Me.cbeBatchModiAccessRight2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiAccessRight2.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiAccessRight2.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiAccessRight2.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiAccessRight2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiAccessRight2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiAccessRight2.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiAccessRight2.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiAccessRight2.TabIndex = 233
        '
        'cbeBatchModiAccessRight1
        '
        Me.cbeBatchModiAccessRight1.Enabled = False
        Me.cbeBatchModiAccessRight1.Location = New System.Drawing.Point(864, 185)
        Me.cbeBatchModiAccessRight1.Name = "cbeBatchModiAccessRight1"
        Me.cbeBatchModiAccessRight1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiAccessRight1.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiAccessRight1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiAccessRight1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiAccessRight1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiAccessRight1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiAccessRight1.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiAccessRight1.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiAccessRight1.TabIndex = 232
        '
        'ceBatchModiAccessRight2
        '
        Me.ceBatchModiAccessRight2.Location = New System.Drawing.Point(739, 209)
        Me.ceBatchModiAccessRight2.Name = "ceBatchModiAccessRight2"
        Me.ceBatchModiAccessRight2.Properties.Caption = ""
        Me.ceBatchModiAccessRight2.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiAccessRight2.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiAccessRight2.TabIndex = 231
        '
        'ceBatchModiAccessRight1
        '
        Me.ceBatchModiAccessRight1.Location = New System.Drawing.Point(739, 185)
        Me.ceBatchModiAccessRight1.Name = "ceBatchModiAccessRight1"
        Me.ceBatchModiAccessRight1.Properties.Caption = ""
        Me.ceBatchModiAccessRight1.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiAccessRight1.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiAccessRight1.TabIndex = 230
        '
        'ceBatchModiExpDate
        '
        Me.ceBatchModiExpDate.Location = New System.Drawing.Point(739, 329)
        Me.ceBatchModiExpDate.Name = "ceBatchModiExpDate"
        Me.ceBatchModiExpDate.Properties.Caption = ""
        Me.ceBatchModiExpDate.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiExpDate.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiExpDate.TabIndex = 229
        '
        'ceBatchModiEnrollDate
        '
        Me.ceBatchModiEnrollDate.Location = New System.Drawing.Point(739, 304)
        Me.ceBatchModiEnrollDate.Name = "ceBatchModiEnrollDate"
        Me.ceBatchModiEnrollDate.Properties.Caption = ""
        Me.ceBatchModiEnrollDate.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiEnrollDate.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiEnrollDate.TabIndex = 228
        '
        'ceBatchModiAccessRight3
        '
        Me.ceBatchModiAccessRight3.Location = New System.Drawing.Point(739, 233)
        Me.ceBatchModiAccessRight3.Name = "ceBatchModiAccessRight3"
        Me.ceBatchModiAccessRight3.Properties.Caption = ""
        Me.ceBatchModiAccessRight3.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiAccessRight3.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiAccessRight3.TabIndex = 227
        '
        'ceBatchModiTitle
        '
        Me.ceBatchModiTitle.Location = New System.Drawing.Point(739, 161)
        Me.ceBatchModiTitle.Name = "ceBatchModiTitle"
        Me.ceBatchModiTitle.Properties.Caption = ""
        Me.ceBatchModiTitle.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiTitle.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiTitle.TabIndex = 226
        '
        'ceBatchModiDepartment
        '
        Me.ceBatchModiDepartment.Location = New System.Drawing.Point(739, 137)
        Me.ceBatchModiDepartment.Name = "ceBatchModiDepartment"
        Me.ceBatchModiDepartment.Properties.Caption = ""
        Me.ceBatchModiDepartment.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiDepartment.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiDepartment.TabIndex = 225
        '
        'ceBatchModiCompany
        '
        Me.ceBatchModiCompany.Location = New System.Drawing.Point(739, 113)
        Me.ceBatchModiCompany.Name = "ceBatchModiCompany"
        Me.ceBatchModiCompany.Properties.Caption = ""
        Me.ceBatchModiCompany.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiCompany.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiCompany.TabIndex = 224
        '
        'lblMultiSelection3
        '
        Me.lblMultiSelection3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiSelection3.Location = New System.Drawing.Point(48, 537)
        Me.lblMultiSelection3.Name = "lblMultiSelection3"
        Me.lblMultiSelection3.Size = New System.Drawing.Size(1088, 13)
        Me.lblMultiSelection3.StyleController = Me.LayoutControlCardHolder
        Me.lblMultiSelection3.TabIndex = 223
        Me.lblMultiSelection3.Text = "Select Multiple - Allows more than one choice to be selected. Usually done by hol" & _
            "ding down the CTRL key or the SHIFT key while selecting."
        '
        'lblMultiSelection1
        '
        Me.lblMultiSelection1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiSelection1.Location = New System.Drawing.Point(48, 660)
        Me.lblMultiSelection1.Name = "lblMultiSelection1"
        Me.lblMultiSelection1.Size = New System.Drawing.Size(1088, 13)
        Me.lblMultiSelection1.StyleController = Me.LayoutControlCardHolder
        Me.lblMultiSelection1.TabIndex = 222
        Me.lblMultiSelection1.Text = "Select Multiple - Allows more than one choice to be selected. Usually done by hol" & _
            "ding down the CTRL key or the SHIFT key while selecting."
        '
        'lblMultiSelection2
        '
        Me.lblMultiSelection2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiSelection2.Location = New System.Drawing.Point(48, 660)
        Me.lblMultiSelection2.Name = "lblMultiSelection2"
        Me.lblMultiSelection2.Size = New System.Drawing.Size(1088, 13)
        Me.lblMultiSelection2.StyleController = Me.LayoutControlCardHolder
        Me.lblMultiSelection2.TabIndex = 221
        Me.lblMultiSelection2.Text = "Select Multiple - Allows more than one choice to be selected. Usually done by hol" & _
            "ding down the CTRL key or the SHIFT key while selecting."
        '
        'dtBatchModiExpDate
        '
        Me.dtBatchModiExpDate.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtBatchModiExpDate.Enabled = False
        Me.dtBatchModiExpDate.Location = New System.Drawing.Point(864, 329)
        Me.dtBatchModiExpDate.Name = "dtBatchModiExpDate"
        Me.dtBatchModiExpDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBatchModiExpDate.Properties.Appearance.Options.UseFont = True
        Me.dtBatchModiExpDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.dtBatchModiExpDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtBatchModiExpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBatchModiExpDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtBatchModiExpDate.Size = New System.Drawing.Size(272, 20)
        Me.dtBatchModiExpDate.StyleController = Me.LayoutControlCardHolder
        Me.dtBatchModiExpDate.TabIndex = 176
        '
        'dtBatchModiEnrollDate
        '
        Me.dtBatchModiEnrollDate.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtBatchModiEnrollDate.Enabled = False
        Me.dtBatchModiEnrollDate.Location = New System.Drawing.Point(864, 305)
        Me.dtBatchModiEnrollDate.Name = "dtBatchModiEnrollDate"
        Me.dtBatchModiEnrollDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBatchModiEnrollDate.Properties.Appearance.Options.UseFont = True
        Me.dtBatchModiEnrollDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.dtBatchModiEnrollDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtBatchModiEnrollDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBatchModiEnrollDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtBatchModiEnrollDate.Size = New System.Drawing.Size(272, 20)
        Me.dtBatchModiEnrollDate.StyleController = Me.LayoutControlCardHolder
        Me.dtBatchModiEnrollDate.TabIndex = 176
        '
        'clbBatchModiCardHolderList
        '
        Me.clbBatchModiCardHolderList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbBatchModiCardHolderList.Appearance.Options.UseFont = True
        Me.clbBatchModiCardHolderList.CheckOnClick = True
        Me.clbBatchModiCardHolderList.Location = New System.Drawing.Point(487, 192)
        Me.clbBatchModiCardHolderList.Name = "clbBatchModiCardHolderList"
        Me.clbBatchModiCardHolderList.Size = New System.Drawing.Size(202, 121)
        Me.clbBatchModiCardHolderList.StyleController = Me.LayoutControlCardHolder
        Me.clbBatchModiCardHolderList.TabIndex = 182
        '
        'cbeBatchModiCHRDepartment
        '
        Me.cbeBatchModiCHRDepartment.Location = New System.Drawing.Point(487, 168)
        Me.cbeBatchModiCHRDepartment.Name = "cbeBatchModiCHRDepartment"
        Me.cbeBatchModiCHRDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiCHRDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiCHRDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiCHRDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiCHRDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiCHRDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiCHRDepartment.Size = New System.Drawing.Size(202, 20)
        Me.cbeBatchModiCHRDepartment.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiCHRDepartment.TabIndex = 219
        '
        'cbeBatchModiCHRCompany
        '
        Me.cbeBatchModiCHRCompany.Location = New System.Drawing.Point(487, 144)
        Me.cbeBatchModiCHRCompany.Name = "cbeBatchModiCHRCompany"
        Me.cbeBatchModiCHRCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiCHRCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiCHRCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiCHRCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiCHRCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiCHRCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiCHRCompany.Size = New System.Drawing.Size(202, 20)
        Me.cbeBatchModiCHRCompany.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiCHRCompany.TabIndex = 218
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(219, 317)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(8, 13)
        Me.LabelControl2.StyleController = Me.LayoutControlCardHolder
        Me.LabelControl2.TabIndex = 217
        Me.LabelControl2.Text = "~"
        '
        'dtBatchModiCHRRegistrationEndDate
        '
        Me.dtBatchModiCHRRegistrationEndDate.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtBatchModiCHRRegistrationEndDate.Enabled = False
        Me.dtBatchModiCHRRegistrationEndDate.Location = New System.Drawing.Point(231, 317)
        Me.dtBatchModiCHRRegistrationEndDate.Name = "dtBatchModiCHRRegistrationEndDate"
        Me.dtBatchModiCHRRegistrationEndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBatchModiCHRRegistrationEndDate.Properties.Appearance.Options.UseFont = True
        Me.dtBatchModiCHRRegistrationEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBatchModiCHRRegistrationEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtBatchModiCHRRegistrationEndDate.Size = New System.Drawing.Size(130, 20)
        Me.dtBatchModiCHRRegistrationEndDate.StyleController = Me.LayoutControlCardHolder
        Me.dtBatchModiCHRRegistrationEndDate.TabIndex = 175
        '
        'dtBatchModiCHRRegistrationStartDate
        '
        Me.dtBatchModiCHRRegistrationStartDate.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtBatchModiCHRRegistrationStartDate.Enabled = False
        Me.dtBatchModiCHRRegistrationStartDate.Location = New System.Drawing.Point(87, 317)
        Me.dtBatchModiCHRRegistrationStartDate.Name = "dtBatchModiCHRRegistrationStartDate"
        Me.dtBatchModiCHRRegistrationStartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBatchModiCHRRegistrationStartDate.Properties.Appearance.Options.UseFont = True
        Me.dtBatchModiCHRRegistrationStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBatchModiCHRRegistrationStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtBatchModiCHRRegistrationStartDate.Size = New System.Drawing.Size(128, 20)
        Me.dtBatchModiCHRRegistrationStartDate.StyleController = Me.LayoutControlCardHolder
        Me.dtBatchModiCHRRegistrationStartDate.TabIndex = 175
        '
        'btBatchModiSave
        '
        Me.btBatchModiSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchModiSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btBatchModiSave.Appearance.Options.UseFont = True
        Me.btBatchModiSave.Appearance.Options.UseForeColor = True
        Me.btBatchModiSave.Location = New System.Drawing.Point(944, 353)
        Me.btBatchModiSave.Name = "btBatchModiSave"
        Me.btBatchModiSave.Size = New System.Drawing.Size(192, 28)
        Me.btBatchModiSave.StyleController = Me.LayoutControlCardHolder
        Me.btBatchModiSave.TabIndex = 215
        Me.btBatchModiSave.Text = "Save"
        '
        'btBatchModiApply
        '
        Me.btBatchModiApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchModiApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btBatchModiApply.Appearance.Options.UseFont = True
        Me.btBatchModiApply.Appearance.Options.UseForeColor = True
        Me.btBatchModiApply.Location = New System.Drawing.Point(739, 353)
        Me.btBatchModiApply.Name = "btBatchModiApply"
        Me.btBatchModiApply.Size = New System.Drawing.Size(201, 28)
        Me.btBatchModiApply.StyleController = Me.LayoutControlCardHolder
        Me.btBatchModiApply.TabIndex = 214
        Me.btBatchModiApply.Text = "Apply"
        '
        'ceBatchModiCHRRegistrationDate
        '
        Me.ceBatchModiCHRRegistrationDate.Location = New System.Drawing.Point(60, 317)
        Me.ceBatchModiCHRRegistrationDate.Name = "ceBatchModiCHRRegistrationDate"
        Me.ceBatchModiCHRRegistrationDate.Properties.Caption = ""
        Me.ceBatchModiCHRRegistrationDate.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiCHRRegistrationDate.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiCHRRegistrationDate.TabIndex = 213
        '
        'teBatchModiCHRCardNo
        '
        Me.teBatchModiCHRCardNo.Location = New System.Drawing.Point(158, 192)
        Me.teBatchModiCHRCardNo.Name = "teBatchModiCHRCardNo"
        Me.teBatchModiCHRCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchModiCHRCardNo.Properties.Appearance.Options.UseFont = True
        Me.teBatchModiCHRCardNo.Size = New System.Drawing.Size(203, 20)
        Me.teBatchModiCHRCardNo.StyleController = Me.LayoutControlCardHolder
        Me.teBatchModiCHRCardNo.TabIndex = 212
        '
        'btBatchModiCHRSearch
        '
        Me.btBatchModiCHRSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchModiCHRSearch.Appearance.Options.UseFont = True
        Me.btBatchModiCHRSearch.Location = New System.Drawing.Point(377, 353)
        Me.btBatchModiCHRSearch.Name = "btBatchModiCHRSearch"
        Me.btBatchModiCHRSearch.Size = New System.Drawing.Size(324, 28)
        Me.btBatchModiCHRSearch.StyleController = Me.LayoutControlCardHolder
        Me.btBatchModiCHRSearch.TabIndex = 216
        Me.btBatchModiCHRSearch.Text = "Search"
        '
        'teBatchModiCHRName
        '
        Me.teBatchModiCHRName.Location = New System.Drawing.Point(158, 168)
        Me.teBatchModiCHRName.Name = "teBatchModiCHRName"
        Me.teBatchModiCHRName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchModiCHRName.Properties.Appearance.Options.UseFont = True
        Me.teBatchModiCHRName.Size = New System.Drawing.Size(203, 20)
        Me.teBatchModiCHRName.StyleController = Me.LayoutControlCardHolder
        Me.teBatchModiCHRName.TabIndex = 211
        '
        'teBatchModiCHRID
        '
        Me.teBatchModiCHRID.Location = New System.Drawing.Point(158, 144)
        Me.teBatchModiCHRID.Name = "teBatchModiCHRID"
        Me.teBatchModiCHRID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchModiCHRID.Properties.Appearance.Options.UseFont = True
        Me.teBatchModiCHRID.Size = New System.Drawing.Size(203, 20)
        Me.teBatchModiCHRID.StyleController = Me.LayoutControlCardHolder
        Me.teBatchModiCHRID.TabIndex = 210
        '
        'cbeBatchModiAccessRight3
        '
        Me.cbeBatchModiAccessRight3.Enabled = False
        Me.cbeBatchModiAccessRight3.Location = New System.Drawing.Point(864, 233)
        Me.cbeBatchModiAccessRight3.Name = "cbeBatchModiAccessRight3"
        Me.cbeBatchModiAccessRight3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiAccessRight3.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiAccessRight3.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiAccessRight3.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiAccessRight3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiAccessRight3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiAccessRight3.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiAccessRight3.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiAccessRight3.TabIndex = 208
        '
        'cbeBatchModiTitle
        '
        Me.cbeBatchModiTitle.Enabled = False
        Me.cbeBatchModiTitle.Location = New System.Drawing.Point(864, 161)
        Me.cbeBatchModiTitle.Name = "cbeBatchModiTitle"
        Me.cbeBatchModiTitle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiTitle.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiTitle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiTitle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiTitle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiTitle.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiTitle.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiTitle.TabIndex = 207
        '
        'cbeBatchModiDepartment
        '
        Me.cbeBatchModiDepartment.Enabled = False
        Me.cbeBatchModiDepartment.Location = New System.Drawing.Point(864, 137)
        Me.cbeBatchModiDepartment.Name = "cbeBatchModiDepartment"
        Me.cbeBatchModiDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiDepartment.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiDepartment.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiDepartment.TabIndex = 206
        '
        'cbeBatchModiCompany
        '
        Me.cbeBatchModiCompany.Enabled = False
        Me.cbeBatchModiCompany.Location = New System.Drawing.Point(864, 113)
        Me.cbeBatchModiCompany.Name = "cbeBatchModiCompany"
        Me.cbeBatchModiCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiCompany.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiCompany.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiCompany.TabIndex = 205
        '
        'lblBatchImportCHRFileFormat3
        '
        Me.lblBatchImportCHRFileFormat3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchImportCHRFileFormat3.Location = New System.Drawing.Point(48, 147)
        Me.lblBatchImportCHRFileFormat3.Name = "lblBatchImportCHRFileFormat3"
        Me.lblBatchImportCHRFileFormat3.Size = New System.Drawing.Size(1088, 13)
        Me.lblBatchImportCHRFileFormat3.StyleController = Me.LayoutControlCardHolder
        Me.lblBatchImportCHRFileFormat3.TabIndex = 204
        Me.lblBatchImportCHRFileFormat3.Text = "Caution: To use the Excel file you must have Microsoft Excel installed. If Micros" & _
            "oft Excel is not installed, store the contents of the excel file in CSV format to" & _
            " import."
        '
        'lblBatchImportCHRFileFormat1
        '
        Me.lblBatchImportCHRFileFormat1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchImportCHRFileFormat1.Location = New System.Drawing.Point(48, 113)
        Me.lblBatchImportCHRFileFormat1.Name = "lblBatchImportCHRFileFormat1"
        Me.lblBatchImportCHRFileFormat1.Size = New System.Drawing.Size(1088, 13)
        Me.lblBatchImportCHRFileFormat1.StyleController = Me.LayoutControlCardHolder
        Me.lblBatchImportCHRFileFormat1.TabIndex = 203
        Me.lblBatchImportCHRFileFormat1.Text = "Data Format: ID, Name, Company, Department, Title, Card or PIN No., Password"
        '
        'btBatchImportCHRRegister
        '
        Me.btBatchImportCHRRegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchImportCHRRegister.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btBatchImportCHRRegister.Appearance.Options.UseFont = True
        Me.btBatchImportCHRRegister.Appearance.Options.UseForeColor = True
        Me.btBatchImportCHRRegister.Location = New System.Drawing.Point(940, 174)
        Me.btBatchImportCHRRegister.Name = "btBatchImportCHRRegister"
        Me.btBatchImportCHRRegister.Size = New System.Drawing.Size(196, 22)
        Me.btBatchImportCHRRegister.StyleController = Me.LayoutControlCardHolder
        Me.btBatchImportCHRRegister.TabIndex = 196
        Me.btBatchImportCHRRegister.Text = "Register"
        '
        'ceBatchImportCHRAccessRightAll
        '
        Me.ceBatchImportCHRAccessRightAll.EditValue = True
        Me.ceBatchImportCHRAccessRightAll.Location = New System.Drawing.Point(739, 210)
        Me.ceBatchImportCHRAccessRightAll.Name = "ceBatchImportCHRAccessRightAll"
        Me.ceBatchImportCHRAccessRightAll.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceBatchImportCHRAccessRightAll.Properties.Appearance.Options.UseFont = True
        Me.ceBatchImportCHRAccessRightAll.Properties.Caption = "All"
        Me.ceBatchImportCHRAccessRightAll.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.ceBatchImportCHRAccessRightAll.Size = New System.Drawing.Size(197, 19)
        Me.ceBatchImportCHRAccessRightAll.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchImportCHRAccessRightAll.TabIndex = 202
        '
        'lblBatchImportCHRFileFormat2
        '
        Me.lblBatchImportCHRFileFormat2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchImportCHRFileFormat2.Location = New System.Drawing.Point(48, 130)
        Me.lblBatchImportCHRFileFormat2.Name = "lblBatchImportCHRFileFormat2"
        Me.lblBatchImportCHRFileFormat2.Size = New System.Drawing.Size(1088, 13)
        Me.lblBatchImportCHRFileFormat2.StyleController = Me.LayoutControlCardHolder
        Me.lblBatchImportCHRFileFormat2.TabIndex = 201
        Me.lblBatchImportCHRFileFormat2.Text = "File Type: CSV(Comma Delimited), Excel Workbook."
        '
        'btBatchImportCHRAccessRightApply
        '
        Me.btBatchImportCHRAccessRightApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchImportCHRAccessRightApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btBatchImportCHRAccessRightApply.Appearance.Options.UseFont = True
        Me.btBatchImportCHRAccessRightApply.Appearance.Options.UseForeColor = True
        Me.btBatchImportCHRAccessRightApply.Location = New System.Drawing.Point(940, 210)
        Me.btBatchImportCHRAccessRightApply.Name = "btBatchImportCHRAccessRightApply"
        Me.btBatchImportCHRAccessRightApply.Size = New System.Drawing.Size(196, 22)
        Me.btBatchImportCHRAccessRightApply.StyleController = Me.LayoutControlCardHolder
        Me.btBatchImportCHRAccessRightApply.TabIndex = 195
        Me.btBatchImportCHRAccessRightApply.Text = "Apply"
        '
        'cbImportCHRAccessRight
        '
        Me.cbImportCHRAccessRight.Location = New System.Drawing.Point(146, 210)
        Me.cbImportCHRAccessRight.Name = "cbImportCHRAccessRight"
        Me.cbImportCHRAccessRight.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbImportCHRAccessRight.Properties.Appearance.Options.UseFont = True
        Me.cbImportCHRAccessRight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbImportCHRAccessRight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbImportCHRAccessRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbImportCHRAccessRight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbImportCHRAccessRight.Size = New System.Drawing.Size(589, 20)
        Me.cbImportCHRAccessRight.StyleController = Me.LayoutControlCardHolder
        Me.cbImportCHRAccessRight.TabIndex = 194
        '
        'btBatchImportCHRFileOpen
        '
        Me.btBatchImportCHRFileOpen.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchImportCHRFileOpen.Appearance.Options.UseFont = True
        Me.btBatchImportCHRFileOpen.Location = New System.Drawing.Point(739, 174)
        Me.btBatchImportCHRFileOpen.Name = "btBatchImportCHRFileOpen"
        Me.btBatchImportCHRFileOpen.Size = New System.Drawing.Size(197, 22)
        Me.btBatchImportCHRFileOpen.StyleController = Me.LayoutControlCardHolder
        Me.btBatchImportCHRFileOpen.TabIndex = 190
        Me.btBatchImportCHRFileOpen.Text = "Open"
        '
        'teBatchImportCHRFile
        '
        Me.teBatchImportCHRFile.Location = New System.Drawing.Point(146, 174)
        Me.teBatchImportCHRFile.Name = "teBatchImportCHRFile"
        Me.teBatchImportCHRFile.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchImportCHRFile.Properties.Appearance.Options.UseFont = True
        Me.teBatchImportCHRFile.Properties.ReadOnly = True
        Me.teBatchImportCHRFile.Size = New System.Drawing.Size(589, 20)
        Me.teBatchImportCHRFile.StyleController = Me.LayoutControlCardHolder
        Me.teBatchImportCHRFile.TabIndex = 189
        '
        'clbBatchCardHolderList
        '
        Me.clbBatchCardHolderList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbBatchCardHolderList.Appearance.Options.UseFont = True
        Me.clbBatchCardHolderList.CheckOnClick = True
        Me.clbBatchCardHolderList.Location = New System.Drawing.Point(487, 192)
        Me.clbBatchCardHolderList.Name = "clbBatchCardHolderList"
        Me.clbBatchCardHolderList.Size = New System.Drawing.Size(202, 73)
    End Sub

End Class
