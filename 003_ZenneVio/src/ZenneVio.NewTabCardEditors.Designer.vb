Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewTabCardEditors()
        Me.LayoutControlCardHolder.Controls.Add(Me.grSearchList)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbSearch)
        Me.LayoutControlCardHolder.Controls.Add(Me.btSearch)
        Me.LayoutControlCardHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlCardHolder.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlCardHolder.Name = "LayoutControlCardHolder"
        Me.LayoutControlCardHolder.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(736, 107, 728, 853)
        Me.LayoutControlCardHolder.Root = Me.LayoutControlGroup
        Me.LayoutControlCardHolder.Size = New System.Drawing.Size(1184, 721)
        Me.LayoutControlCardHolder.TabIndex = 9
        Me.LayoutControlCardHolder.Text = "LayoutControl1"
        '
        'btReadCardByUSBUC
        '
        Me.btReadCardByUSBUC.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btReadCardByUSBUC.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btReadCardByUSBUC.Appearance.Options.UseFont = True
        Me.btReadCardByUSBUC.Appearance.Options.UseForeColor = True
        Me.btReadCardByUSBUC.Location = New System.Drawing.Point(213, 208)
        Me.btReadCardByUSBUC.Name = "btReadCardByUSBUC"
        Me.btReadCardByUSBUC.Size = New System.Drawing.Size(161, 22)
        Me.btReadCardByUSBUC.StyleController = Me.LayoutControlCardHolder
        Me.btReadCardByUSBUC.TabIndex = 19
        Me.btReadCardByUSBUC.Text = "Enroll by USB Device."
        '
        'btReadCardByUSBUCNew
        '
        Me.btReadCardByUSBUCNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btReadCardByUSBUCNew.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btReadCardByUSBUCNew.Appearance.Options.UseFont = True
        Me.btReadCardByUSBUCNew.Appearance.Options.UseForeColor = True
        Me.btReadCardByUSBUCNew.Location = New System.Drawing.Point(545, 322)
        Me.btReadCardByUSBUCNew.Name = "btReadCardByUSBUCNew"
        Me.btReadCardByUSBUCNew.Size = New System.Drawing.Size(156, 22)
        Me.btReadCardByUSBUCNew.StyleController = Me.LayoutControlCardHolder
        Me.btReadCardByUSBUCNew.TabIndex = 18
        Me.btReadCardByUSBUCNew.Text = "Enroll by USB Device."
        '
        'cbeBatchModiAccessRight5
        '
        Me.cbeBatchModiAccessRight5.Enabled = False
        Me.cbeBatchModiAccessRight5.Location = New System.Drawing.Point(864, 281)
        Me.cbeBatchModiAccessRight5.Name = "cbeBatchModiAccessRight5"
        Me.cbeBatchModiAccessRight5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiAccessRight5.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiAccessRight5.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiAccessRight5.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiAccessRight5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiAccessRight5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiAccessRight5.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiAccessRight5.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiAccessRight5.TabIndex = 209
        '
        'cbeBatchModiAccessRight4
        '
        Me.cbeBatchModiAccessRight4.Enabled = False
        Me.cbeBatchModiAccessRight4.Location = New System.Drawing.Point(864, 257)
        Me.cbeBatchModiAccessRight4.Name = "cbeBatchModiAccessRight4"
        Me.cbeBatchModiAccessRight4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiAccessRight4.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiAccessRight4.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiAccessRight4.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiAccessRight4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiAccessRight4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiAccessRight4.Size = New System.Drawing.Size(272, 20)
        Me.cbeBatchModiAccessRight4.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiAccessRight4.TabIndex = 209
        '
        'ceBatchModiAccessRight5
        '
        Me.ceBatchModiAccessRight5.Location = New System.Drawing.Point(739, 281)
        Me.ceBatchModiAccessRight5.Name = "ceBatchModiAccessRight5"
        Me.ceBatchModiAccessRight5.Properties.Caption = ""
        Me.ceBatchModiAccessRight5.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiAccessRight5.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiAccessRight5.TabIndex = 228
        '
        'ceBatchModiAccessRight4
        '
        Me.ceBatchModiAccessRight4.Location = New System.Drawing.Point(739, 257)
        Me.ceBatchModiAccessRight4.Name = "ceBatchModiAccessRight4"
        Me.ceBatchModiAccessRight4.Properties.Caption = ""
        Me.ceBatchModiAccessRight4.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchModiAccessRight4.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchModiAccessRight4.TabIndex = 228
        '
        'cbPersonVisitorLevelNew
        '
        Me.cbPersonVisitorLevelNew.Location = New System.Drawing.Point(134, 492)
        Me.cbPersonVisitorLevelNew.Name = "cbPersonVisitorLevelNew"
        Me.cbPersonVisitorLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonVisitorLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonVisitorLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonVisitorLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonVisitorLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonVisitorLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonVisitorLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonVisitorLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonVisitorLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonVisitorLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonVisitorLevelNew.TabIndex = 41
        '
        'cbPersonArmDisarmLevelNew
        '
        Me.cbPersonArmDisarmLevelNew.Location = New System.Drawing.Point(134, 458)
        Me.cbPersonArmDisarmLevelNew.Name = "cbPersonArmDisarmLevelNew"
        Me.cbPersonArmDisarmLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonArmDisarmLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonArmDisarmLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonArmDisarmLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonArmDisarmLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonArmDisarmLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonArmDisarmLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonArmDisarmLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonArmDisarmLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonArmDisarmLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonArmDisarmLevelNew.TabIndex = 41
        '
        'cbPersonAntipassbackModeLevelNew
        '
        Me.cbPersonAntipassbackModeLevelNew.Location = New System.Drawing.Point(134, 424)
        Me.cbPersonAntipassbackModeLevelNew.Name = "cbPersonAntipassbackModeLevelNew"
        Me.cbPersonAntipassbackModeLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAntipassbackModeLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAntipassbackModeLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAntipassbackModeLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAntipassbackModeLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAntipassbackModeLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAntipassbackModeLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAntipassbackModeLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAntipassbackModeLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonAntipassbackModeLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAntipassbackModeLevelNew.TabIndex = 41
        '
        'cbPersonAntipassbackLevelNew
        '
        Me.cbPersonAntipassbackLevelNew.Location = New System.Drawing.Point(134, 400)
        Me.cbPersonAntipassbackLevelNew.Name = "cbPersonAntipassbackLevelNew"
        Me.cbPersonAntipassbackLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAntipassbackLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAntipassbackLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAntipassbackLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAntipassbackLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAntipassbackLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAntipassbackLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAntipassbackLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAntipassbackLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonAntipassbackLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAntipassbackLevelNew.TabIndex = 41
        '
        'cbPersonAccessPINLevelNew
        '
        Me.cbPersonAccessPINLevelNew.Location = New System.Drawing.Point(134, 366)
        Me.cbPersonAccessPINLevelNew.Name = "cbPersonAccessPINLevelNew"
        Me.cbPersonAccessPINLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessPINLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAccessPINLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAccessPINLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAccessPINLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessPINLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAccessPINLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAccessPINLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAccessPINLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonAccessPINLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAccessPINLevelNew.TabIndex = 41
        '
        'cbPersonAccessModeLevelNew
        '
        Me.cbPersonAccessModeLevelNew.Location = New System.Drawing.Point(134, 332)
        Me.cbPersonAccessModeLevelNew.Name = "cbPersonAccessModeLevelNew"
        Me.cbPersonAccessModeLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessModeLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAccessModeLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAccessModeLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAccessModeLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessModeLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAccessModeLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAccessModeLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAccessModeLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonAccessModeLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAccessModeLevelNew.TabIndex = 41
        '
        'cbPersonAccessLevelNew
        '
        Me.cbPersonAccessLevelNew.Location = New System.Drawing.Point(134, 298)
        Me.cbPersonAccessLevelNew.Name = "cbPersonAccessLevelNew"
        Me.cbPersonAccessLevelNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessLevelNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAccessLevelNew.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAccessLevelNew.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAccessLevelNew.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessLevelNew.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAccessLevelNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAccessLevelNew.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAccessLevelNew.Size = New System.Drawing.Size(567, 20)
        Me.cbPersonAccessLevelNew.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAccessLevelNew.TabIndex = 40
        '
        'cePersonCardMode3New
        '
        Me.cePersonCardMode3New.Enabled = False
        Me.cePersonCardMode3New.Location = New System.Drawing.Point(682, 544)
        Me.cePersonCardMode3New.Name = "cePersonCardMode3New"
        Me.cePersonCardMode3New.Properties.Caption = ""
        Me.cePersonCardMode3New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonCardMode3New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonCardMode3New.TabIndex = 131
        '
        'cePersonCredit3New
        '
        Me.cePersonCredit3New.Enabled = False
        Me.cePersonCredit3New.Location = New System.Drawing.Point(682, 616)
        Me.cePersonCredit3New.Name = "cePersonCredit3New"
        Me.cePersonCredit3New.Properties.Caption = ""
        Me.cePersonCredit3New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonCredit3New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonCredit3New.TabIndex = 131
        '
        'cePersonOutputGroup3New
        '
        Me.cePersonOutputGroup3New.Enabled = False
        Me.cePersonOutputGroup3New.Location = New System.Drawing.Point(682, 592)
        Me.cePersonOutputGroup3New.Name = "cePersonOutputGroup3New"
        Me.cePersonOutputGroup3New.Properties.Caption = ""
        Me.cePersonOutputGroup3New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonOutputGroup3New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonOutputGroup3New.TabIndex = 131
        '
        'ceExpirationDate3New
        '
        Me.ceExpirationDate3New.Enabled = False
        Me.ceExpirationDate3New.Location = New System.Drawing.Point(682, 510)
        Me.ceExpirationDate3New.Name = "ceExpirationDate3New"
        Me.ceExpirationDate3New.Properties.Caption = ""
        Me.ceExpirationDate3New.Size = New System.Drawing.Size(19, 19)
        Me.ceExpirationDate3New.StyleController = Me.LayoutControlCardHolder
        Me.ceExpirationDate3New.TabIndex = 131
        '
        'ceEnrollmentDate3New
        '
        Me.ceEnrollmentDate3New.Enabled = False
        Me.ceEnrollmentDate3New.Location = New System.Drawing.Point(682, 486)
        Me.ceEnrollmentDate3New.Name = "ceEnrollmentDate3New"
        Me.ceEnrollmentDate3New.Properties.Caption = ""
        Me.ceEnrollmentDate3New.Size = New System.Drawing.Size(19, 19)
        Me.ceEnrollmentDate3New.StyleController = Me.LayoutControlCardHolder
        Me.ceEnrollmentDate3New.TabIndex = 131
        '
        'cePersonCardMode2New
        '
        Me.cePersonCardMode2New.Enabled = False
        Me.cePersonCardMode2New.Location = New System.Drawing.Point(682, 544)
        Me.cePersonCardMode2New.Name = "cePersonCardMode2New"
        Me.cePersonCardMode2New.Properties.Caption = ""
        Me.cePersonCardMode2New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonCardMode2New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonCardMode2New.TabIndex = 131
        '
        'cePersonCredit2New
        '
        Me.cePersonCredit2New.Enabled = False
        Me.cePersonCredit2New.Location = New System.Drawing.Point(682, 616)
        Me.cePersonCredit2New.Name = "cePersonCredit2New"
        Me.cePersonCredit2New.Properties.Caption = ""
        Me.cePersonCredit2New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonCredit2New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonCredit2New.TabIndex = 131
        '
        'cePersonOutputGroup2New
        '
        Me.cePersonOutputGroup2New.Enabled = False
        Me.cePersonOutputGroup2New.Location = New System.Drawing.Point(682, 592)
        Me.cePersonOutputGroup2New.Name = "cePersonOutputGroup2New"
        Me.cePersonOutputGroup2New.Properties.Caption = ""
        Me.cePersonOutputGroup2New.Size = New System.Drawing.Size(19, 19)
        Me.cePersonOutputGroup2New.StyleController = Me.LayoutControlCardHolder
        Me.cePersonOutputGroup2New.TabIndex = 131
        '
        'ceExpirationDate2New
        '
        Me.ceExpirationDate2New.Enabled = False
        Me.ceExpirationDate2New.Location = New System.Drawing.Point(682, 510)
        Me.ceExpirationDate2New.Name = "ceExpirationDate2New"
        Me.ceExpirationDate2New.Properties.Caption = ""
        Me.ceExpirationDate2New.Size = New System.Drawing.Size(19, 19)
        Me.ceExpirationDate2New.StyleController = Me.LayoutControlCardHolder
        Me.ceExpirationDate2New.TabIndex = 131
        '
        'ceEnrollmentDate2New
        '
        Me.ceEnrollmentDate2New.Enabled = False
        Me.ceEnrollmentDate2New.Location = New System.Drawing.Point(682, 486)
        Me.ceEnrollmentDate2New.Name = "ceEnrollmentDate2New"
        Me.ceEnrollmentDate2New.Properties.Caption = ""
        Me.ceEnrollmentDate2New.Size = New System.Drawing.Size(19, 19)
        Me.ceEnrollmentDate2New.StyleController = Me.LayoutControlCardHolder
        Me.ceEnrollmentDate2New.TabIndex = 131
        '
        'cbPersonCardMode3New
        '
        Me.cbPersonCardMode3New.Enabled = False
        Me.cbPersonCardMode3New.Location = New System.Drawing.Point(134, 544)
        Me.cbPersonCardMode3New.Name = "cbPersonCardMode3New"
        Me.cbPersonCardMode3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode3New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardMode3New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode3New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardMode3New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardMode3New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardMode3New.Size = New System.Drawing.Size(544, 20)
        Me.cbPersonCardMode3New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardMode3New.TabIndex = 35
        '
        'cbPersonCardMode2New
        '
        Me.cbPersonCardMode2New.Enabled = False
        Me.cbPersonCardMode2New.Location = New System.Drawing.Point(134, 544)
        Me.cbPersonCardMode2New.Name = "cbPersonCardMode2New"
        Me.cbPersonCardMode2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode2New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonCardMode2New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode2New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonCardMode2New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonCardMode2New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonCardMode2New.Size = New System.Drawing.Size(544, 20)
        Me.cbPersonCardMode2New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonCardMode2New.TabIndex = 35
        '
        'tbPersonCredit3New
        '
        Me.tbPersonCredit3New.Enabled = False
        Me.tbPersonCredit3New.Location = New System.Drawing.Point(134, 616)
        Me.tbPersonCredit3New.Name = "tbPersonCredit3New"
        Me.tbPersonCredit3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCredit3New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCredit3New.Properties.MaxLength = 10
        Me.tbPersonCredit3New.Size = New System.Drawing.Size(544, 20)
        Me.tbPersonCredit3New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCredit3New.TabIndex = 126
        '
        'tbPersonCredit2New
        '
        Me.tbPersonCredit2New.Enabled = False
        Me.tbPersonCredit2New.Location = New System.Drawing.Point(134, 616)
        Me.tbPersonCredit2New.Name = "tbPersonCredit2New"
        Me.tbPersonCredit2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonCredit2New.Properties.Appearance.Options.UseFont = True
        Me.tbPersonCredit2New.Properties.MaxLength = 10
        Me.tbPersonCredit2New.Size = New System.Drawing.Size(544, 20)
        Me.tbPersonCredit2New.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonCredit2New.TabIndex = 126
        '
        'cbPersonOutputGroup3New
        '
        Me.cbPersonOutputGroup3New.Enabled = False
        Me.cbPersonOutputGroup3New.Location = New System.Drawing.Point(134, 592)
        Me.cbPersonOutputGroup3New.Name = "cbPersonOutputGroup3New"
        Me.cbPersonOutputGroup3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup3New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonOutputGroup3New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonOutputGroup3New.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonOutputGroup3New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup3New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonOutputGroup3New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonOutputGroup3New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonOutputGroup3New.Size = New System.Drawing.Size(544, 20)
        Me.cbPersonOutputGroup3New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonOutputGroup3New.TabIndex = 147
        '
        'cbPersonOutputGroup2New
        '
        Me.cbPersonOutputGroup2New.Enabled = False
        Me.cbPersonOutputGroup2New.Location = New System.Drawing.Point(134, 592)
        Me.cbPersonOutputGroup2New.Name = "cbPersonOutputGroup2New"
        Me.cbPersonOutputGroup2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup2New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonOutputGroup2New.Properties.Appearance.Options.UseFont = True
        Me.cbPersonOutputGroup2New.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonOutputGroup2New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup2New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonOutputGroup2New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonOutputGroup2New.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonOutputGroup2New.Size = New System.Drawing.Size(544, 20)
        Me.cbPersonOutputGroup2New.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonOutputGroup2New.TabIndex = 147
        '
        'deExpirationDate3New
        '
        Me.deExpirationDate3New.EditValue = Nothing
        Me.deExpirationDate3New.Enabled = False
        Me.deExpirationDate3New.Location = New System.Drawing.Point(134, 510)
        Me.deExpirationDate3New.Name = "deExpirationDate3New"
        Me.deExpirationDate3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate3New.Properties.Appearance.Options.UseFont = True
        Me.deExpirationDate3New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate3New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deExpirationDate3New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deExpirationDate3New.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deExpirationDate3New.Size = New System.Drawing.Size(544, 20)
        Me.deExpirationDate3New.StyleController = Me.LayoutControlCardHolder
        Me.deExpirationDate3New.TabIndex = 37
        '
        'deEnrollmentDate3New
        '
        Me.deEnrollmentDate3New.EditValue = Nothing
        Me.deEnrollmentDate3New.Enabled = False
        Me.deEnrollmentDate3New.Location = New System.Drawing.Point(134, 486)
        Me.deEnrollmentDate3New.Name = "deEnrollmentDate3New"
        Me.deEnrollmentDate3New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate3New.Properties.Appearance.Options.UseFont = True
        Me.deEnrollmentDate3New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate3New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deEnrollmentDate3New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deEnrollmentDate3New.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deEnrollmentDate3New.Size = New System.Drawing.Size(544, 20)
        Me.deEnrollmentDate3New.StyleController = Me.LayoutControlCardHolder
        Me.deEnrollmentDate3New.TabIndex = 37
        '
        'deExpirationDate2New
        '
        Me.deExpirationDate2New.EditValue = Nothing
        Me.deExpirationDate2New.Enabled = False
        Me.deExpirationDate2New.Location = New System.Drawing.Point(134, 510)
        Me.deExpirationDate2New.Name = "deExpirationDate2New"
        Me.deExpirationDate2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate2New.Properties.Appearance.Options.UseFont = True
        Me.deExpirationDate2New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate2New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deExpirationDate2New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deExpirationDate2New.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deExpirationDate2New.Size = New System.Drawing.Size(544, 20)
        Me.deExpirationDate2New.StyleController = Me.LayoutControlCardHolder
        Me.deExpirationDate2New.TabIndex = 37
        '
        'deEnrollmentDate2New
        '
        Me.deEnrollmentDate2New.EditValue = Nothing
        Me.deEnrollmentDate2New.Enabled = False
        Me.deEnrollmentDate2New.Location = New System.Drawing.Point(134, 486)
        Me.deEnrollmentDate2New.Name = "deEnrollmentDate2New"
        Me.deEnrollmentDate2New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate2New.Properties.Appearance.Options.UseFont = True
        Me.deEnrollmentDate2New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate2New.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deEnrollmentDate2New.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deEnrollmentDate2New.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deEnrollmentDate2New.Size = New System.Drawing.Size(544, 20)
        Me.deEnrollmentDate2New.StyleController = Me.LayoutControlCardHolder
        Me.deEnrollmentDate2New.TabIndex = 37
        '
        'cbAccessRight35New
        '
        Me.cbAccessRight35New.Enabled = False
        Me.cbAccessRight35New.Location = New System.Drawing.Point(134, 452)
        Me.cbAccessRight35New.Name = "cbAccessRight35New"
        Me.cbAccessRight35New.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight35New.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbAccessRight35New.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight35New.Properties.Appearance.Options.UseForeColor = True
        Me.cbAccessRight35New.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight35New.Properties.AppearanceDropDown.Options.UseFont = True
    End Sub

End Class
