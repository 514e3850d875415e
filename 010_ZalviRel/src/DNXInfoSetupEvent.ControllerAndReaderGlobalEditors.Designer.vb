Partial Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentControllerAndReaderGlobalEditors()
        Me.gvCoGlobalOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCoGlobalOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCoGlobalOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCoGlobalOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCoGlobalOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCoGlobalOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCoGlobalOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.OddRow.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCoGlobalOP.Appearance.Preview.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvCoGlobalOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.Row.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.VertLine.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCoGlobalOP.GridControl = Me.grdCoGlobalOP
        Me.gvCoGlobalOP.Name = "gvCoGlobalOP"
        Me.gvCoGlobalOP.OptionsBehavior.Editable = False
        Me.gvCoGlobalOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCoGlobalOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvCoGlobalOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvCoGlobalOP.OptionsView.ShowGroupPanel = False
        '
        'btCoGlobalOpApply
        '
        Me.btCoGlobalOpApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCoGlobalOpApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btCoGlobalOpApply.Appearance.Options.UseFont = True
        Me.btCoGlobalOpApply.Appearance.Options.UseForeColor = True
        Me.btCoGlobalOpApply.Location = New System.Drawing.Point(375, 636)
        Me.btCoGlobalOpApply.Name = "btCoGlobalOpApply"
        Me.btCoGlobalOpApply.Size = New System.Drawing.Size(372, 28)
        Me.btCoGlobalOpApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btCoGlobalOpApply.TabIndex = 162
        Me.btCoGlobalOpApply.Text = "Apply"
        '
        'cbeCoGlobalOPCount
        '
        Me.cbeCoGlobalOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeCoGlobalOPCount.Name = "cbeCoGlobalOPCount"
        Me.cbeCoGlobalOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeCoGlobalOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoGlobalOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoGlobalOPCount.Properties.DropDownRows = 8
        Me.cbeCoGlobalOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoGlobalOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoGlobalOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoGlobalOPCount.TabIndex = 161
        '
        'cbeCoGlobalOPTimeOFF
        '
        Me.cbeCoGlobalOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeCoGlobalOPTimeOFF.Name = "cbeCoGlobalOPTimeOFF"
        Me.cbeCoGlobalOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeCoGlobalOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoGlobalOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoGlobalOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeCoGlobalOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoGlobalOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoGlobalOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoGlobalOPTimeOFF.TabIndex = 160
        '
        'cbeCoGlobalOPTimeON
        '
        Me.cbeCoGlobalOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeCoGlobalOPTimeON.Name = "cbeCoGlobalOPTimeON"
        Me.cbeCoGlobalOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeCoGlobalOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoGlobalOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoGlobalOPTimeON.Properties.DropDownRows = 8
        Me.cbeCoGlobalOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoGlobalOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoGlobalOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoGlobalOPTimeON.TabIndex = 159
        '
        'cbeCoGlobalOPMode
        '
        Me.cbeCoGlobalOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeCoGlobalOPMode.Name = "cbeCoGlobalOPMode"
        Me.cbeCoGlobalOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeCoGlobalOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoGlobalOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoGlobalOPMode.Properties.DropDownRows = 8
        Me.cbeCoGlobalOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoGlobalOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoGlobalOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoGlobalOPMode.TabIndex = 158
        '
        'cbeCoGlobalOutput
        '
        Me.cbeCoGlobalOutput.Location = New System.Drawing.Point(498, 516)
        Me.cbeCoGlobalOutput.Name = "cbeCoGlobalOutput"
        Me.cbeCoGlobalOutput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOutput.Properties.Appearance.Options.UseFont = True
        Me.cbeCoGlobalOutput.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoGlobalOutput.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoGlobalOutput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoGlobalOutput.Properties.DropDownRows = 8
        Me.cbeCoGlobalOutput.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoGlobalOutput.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoGlobalOutput.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoGlobalOutput.TabIndex = 157
        '
        'grdCoLocalOP
        '
        Me.grdCoLocalOP.Location = New System.Drawing.Point(375, 298)
        Me.grdCoLocalOP.MainView = Me.gvCoLocalOP
        Me.grdCoLocalOP.Name = "grdCoLocalOP"
        Me.grdCoLocalOP.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rcboOperatingMode, Me.rcboOperatingTimeON, Me.rcboOperatingTimeOFF, Me.rcboOperatingTimeCount})
        Me.grdCoLocalOP.Size = New System.Drawing.Size(761, 204)
        Me.grdCoLocalOP.TabIndex = 155
        Me.grdCoLocalOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCoLocalOP})
        '
        'gvCoLocalOP
        '
        Me.gvCoLocalOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.Empty.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCoLocalOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCoLocalOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCoLocalOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCoLocalOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCoLocalOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCoLocalOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCoLocalOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCoLocalOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCoLocalOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCoLocalOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.OddRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCoLocalOP.Appearance.Preview.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvCoLocalOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.Row.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.VertLine.Options.UseFont = True
        Me.gvCoLocalOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoLocalOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCoLocalOP.GridControl = Me.grdCoLocalOP
        Me.gvCoLocalOP.Name = "gvCoLocalOP"
        Me.gvCoLocalOP.OptionsBehavior.Editable = False
        Me.gvCoLocalOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCoLocalOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvCoLocalOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvCoLocalOP.OptionsView.ShowGroupPanel = False
        '
        'rcboOperatingMode
        '
        Me.rcboOperatingMode.AutoHeight = False
        Me.rcboOperatingMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rcboOperatingMode.Name = "rcboOperatingMode"
        Me.rcboOperatingMode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'rcboOperatingTimeON
        '
        Me.rcboOperatingTimeON.AutoHeight = False
        Me.rcboOperatingTimeON.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rcboOperatingTimeON.Name = "rcboOperatingTimeON"
        '
        'rcboOperatingTimeOFF
        '
        Me.rcboOperatingTimeOFF.AutoHeight = False
        Me.rcboOperatingTimeOFF.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rcboOperatingTimeOFF.Name = "rcboOperatingTimeOFF"
        '
        'rcboOperatingTimeCount
        '
        Me.rcboOperatingTimeCount.AutoHeight = False
        Me.rcboOperatingTimeCount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rcboOperatingTimeCount.Name = "rcboOperatingTimeCount"
        '
        'btCoLocalOpApply
        '
        Me.btCoLocalOpApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCoLocalOpApply.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btCoLocalOpApply.Appearance.Options.UseFont = True
        Me.btCoLocalOpApply.Appearance.Options.UseForeColor = True
        Me.btCoLocalOpApply.Enabled = False
        Me.btCoLocalOpApply.Location = New System.Drawing.Point(375, 636)
        Me.btCoLocalOpApply.Name = "btCoLocalOpApply"
        Me.btCoLocalOpApply.Size = New System.Drawing.Size(358, 28)
        Me.btCoLocalOpApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btCoLocalOpApply.TabIndex = 154
        Me.btCoLocalOpApply.Text = "Apply"
        '
        'cbeCoLocalOPCount
        '
        Me.cbeCoLocalOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeCoLocalOPCount.Name = "cbeCoLocalOPCount"
        Me.cbeCoLocalOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeCoLocalOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoLocalOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoLocalOPCount.Properties.DropDownRows = 8
        Me.cbeCoLocalOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoLocalOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoLocalOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoLocalOPCount.TabIndex = 153
        '
        'cbeCoLocalOPTimeOFF
        '
        Me.cbeCoLocalOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeCoLocalOPTimeOFF.Name = "cbeCoLocalOPTimeOFF"
        Me.cbeCoLocalOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeCoLocalOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoLocalOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoLocalOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeCoLocalOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoLocalOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoLocalOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoLocalOPTimeOFF.TabIndex = 152
        '
        'cbeCoLocalOPTimeON
        '
        Me.cbeCoLocalOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeCoLocalOPTimeON.Name = "cbeCoLocalOPTimeON"
        Me.cbeCoLocalOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeCoLocalOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoLocalOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoLocalOPTimeON.Properties.DropDownRows = 8
        Me.cbeCoLocalOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoLocalOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoLocalOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoLocalOPTimeON.TabIndex = 151
        '
        'cbeCoLocalOPMode
        '
        Me.cbeCoLocalOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeCoLocalOPMode.Name = "cbeCoLocalOPMode"
        Me.cbeCoLocalOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeCoLocalOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoLocalOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCoLocalOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoLocalOPMode.Properties.DropDownRows = 8
        Me.cbeCoLocalOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeCoLocalOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeCoLocalOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoLocalOPMode.TabIndex = 150
        '
        'teCoLocalOutputName
        '
        Me.teCoLocalOutputName.Location = New System.Drawing.Point(498, 516)
        Me.teCoLocalOutputName.Name = "teCoLocalOutputName"
        Me.teCoLocalOutputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCoLocalOutputName.Properties.Appearance.Options.UseFont = True
        Me.teCoLocalOutputName.Properties.ReadOnly = True
        Me.teCoLocalOutputName.Size = New System.Drawing.Size(638, 20)
        Me.teCoLocalOutputName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teCoLocalOutputName.TabIndex = 149
        '
        'grdRdGlobalOP
        '
        Me.grdRdGlobalOP.Location = New System.Drawing.Point(375, 306)
        Me.grdRdGlobalOP.MainView = Me.gvRdGlobalOP
        Me.grdRdGlobalOP.Name = "grdRdGlobalOP"
        Me.grdRdGlobalOP.Size = New System.Drawing.Size(761, 196)
        Me.grdRdGlobalOP.TabIndex = 147
        Me.grdRdGlobalOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRdGlobalOP})
        '
        'gvRdGlobalOP
        '
        Me.gvRdGlobalOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.Empty.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvRdGlobalOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvRdGlobalOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvRdGlobalOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvRdGlobalOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvRdGlobalOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvRdGlobalOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvRdGlobalOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvRdGlobalOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvRdGlobalOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.OddRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvRdGlobalOP.Appearance.Preview.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvRdGlobalOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.Row.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.VertLine.Options.UseFont = True
        Me.gvRdGlobalOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdGlobalOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvRdGlobalOP.GridControl = Me.grdRdGlobalOP
        Me.gvRdGlobalOP.Name = "gvRdGlobalOP"
        Me.gvRdGlobalOP.OptionsBehavior.Editable = False
        Me.gvRdGlobalOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvRdGlobalOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvRdGlobalOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvRdGlobalOP.OptionsView.ShowGroupPanel = False
        '
        'btRdGlobalOPApply
        '
        Me.btRdGlobalOPApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRdGlobalOPApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btRdGlobalOPApply.Appearance.Options.UseFont = True
        Me.btRdGlobalOPApply.Appearance.Options.UseForeColor = True
        Me.btRdGlobalOPApply.Location = New System.Drawing.Point(375, 636)
        Me.btRdGlobalOPApply.Name = "btRdGlobalOPApply"
        Me.btRdGlobalOPApply.Size = New System.Drawing.Size(372, 28)
        Me.btRdGlobalOPApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btRdGlobalOPApply.TabIndex = 146
        Me.btRdGlobalOPApply.Text = "Apply"
        '
        'cbeRdGlobalOPCount
        '
        Me.cbeRdGlobalOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeRdGlobalOPCount.Name = "cbeRdGlobalOPCount"
        Me.cbeRdGlobalOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeRdGlobalOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdGlobalOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdGlobalOPCount.Properties.DropDownRows = 8
        Me.cbeRdGlobalOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdGlobalOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdGlobalOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdGlobalOPCount.TabIndex = 144
        '
        'cbeRdGlobalOPTimeOFF
        '
        Me.cbeRdGlobalOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeRdGlobalOPTimeOFF.Name = "cbeRdGlobalOPTimeOFF"
        Me.cbeRdGlobalOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeRdGlobalOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdGlobalOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdGlobalOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeRdGlobalOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdGlobalOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdGlobalOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdGlobalOPTimeOFF.TabIndex = 143
        '
        'cbeRdGlobalOPTimeON
        '
        Me.cbeRdGlobalOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeRdGlobalOPTimeON.Name = "cbeRdGlobalOPTimeON"
        Me.cbeRdGlobalOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeRdGlobalOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdGlobalOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdGlobalOPTimeON.Properties.DropDownRows = 8
        Me.cbeRdGlobalOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdGlobalOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdGlobalOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdGlobalOPTimeON.TabIndex = 142
        '
        'cbeRdGlobalOPMode
        '
        Me.cbeRdGlobalOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeRdGlobalOPMode.Name = "cbeRdGlobalOPMode"
        Me.cbeRdGlobalOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeRdGlobalOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdGlobalOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdGlobalOPMode.Properties.DropDownRows = 8
        Me.cbeRdGlobalOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdGlobalOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdGlobalOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdGlobalOPMode.TabIndex = 141
        '
        'cbeRdGlobalOutput
        '
        Me.cbeRdGlobalOutput.Location = New System.Drawing.Point(498, 516)
        Me.cbeRdGlobalOutput.Name = "cbeRdGlobalOutput"
        Me.cbeRdGlobalOutput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOutput.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
