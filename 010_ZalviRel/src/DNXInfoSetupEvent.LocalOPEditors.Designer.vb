Partial Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentLocalOPEditors()
        '
        'cbeRdLocalOutputID
        '
        Me.cbeRdLocalOutputID.Location = New System.Drawing.Point(522, 264)
        Me.cbeRdLocalOutputID.Name = "cbeRdLocalOutputID"
        Me.cbeRdLocalOutputID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdLocalOutputID.Properties.ReadOnly = True
        Me.cbeRdLocalOutputID.Size = New System.Drawing.Size(483, 20)
        Me.cbeRdLocalOutputID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdLocalOutputID.TabIndex = 165
        '
        'cbeCoLocalOutputID
        '
        Me.cbeCoLocalOutputID.Location = New System.Drawing.Point(453, 418)
        Me.cbeCoLocalOutputID.Name = "cbeCoLocalOutputID"
        Me.cbeCoLocalOutputID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoLocalOutputID.Properties.DropDownRows = 8
        Me.cbeCoLocalOutputID.Properties.ReadOnly = True
        Me.cbeCoLocalOutputID.Size = New System.Drawing.Size(483, 20)
        Me.cbeCoLocalOutputID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoLocalOutputID.TabIndex = 148
        '
        'cbeInGlobalLinkOutput
        '
        Me.cbeInGlobalLinkOutput.Location = New System.Drawing.Point(498, 516)
        Me.cbeInGlobalLinkOutput.Name = "cbeInGlobalLinkOutput"
        Me.cbeInGlobalLinkOutput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOutput.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalLinkOutput.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOutput.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalLinkOutput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalLinkOutput.Properties.DropDownRows = 8
        Me.cbeInGlobalLinkOutput.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalLinkOutput.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalLinkOutput.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalLinkOutput.TabIndex = 205
        '
        'grdInLocalLinkOP
        '
        Me.grdInLocalLinkOP.Location = New System.Drawing.Point(375, 298)
        Me.grdInLocalLinkOP.MainView = Me.gvInLocalLinkOP
        Me.grdInLocalLinkOP.Name = "grdInLocalLinkOP"
        Me.grdInLocalLinkOP.Size = New System.Drawing.Size(761, 204)
        Me.grdInLocalLinkOP.TabIndex = 203
        Me.grdInLocalLinkOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInLocalLinkOP})
        '
        'gvInLocalLinkOP
        '
        Me.gvInLocalLinkOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.Empty.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInLocalLinkOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvInLocalLinkOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInLocalLinkOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvInLocalLinkOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvInLocalLinkOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvInLocalLinkOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInLocalLinkOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvInLocalLinkOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvInLocalLinkOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.OddRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvInLocalLinkOP.Appearance.Preview.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvInLocalLinkOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.Row.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.VertLine.Options.UseFont = True
        Me.gvInLocalLinkOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalLinkOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvInLocalLinkOP.GridControl = Me.grdInLocalLinkOP
        Me.gvInLocalLinkOP.Name = "gvInLocalLinkOP"
        Me.gvInLocalLinkOP.OptionsBehavior.Editable = False
        Me.gvInLocalLinkOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvInLocalLinkOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvInLocalLinkOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvInLocalLinkOP.OptionsView.ShowGroupPanel = False
        '
        'btInLocalLinkOPApply
        '
        Me.btInLocalLinkOPApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInLocalLinkOPApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btInLocalLinkOPApply.Appearance.Options.UseFont = True
        Me.btInLocalLinkOPApply.Appearance.Options.UseForeColor = True
        Me.btInLocalLinkOPApply.Location = New System.Drawing.Point(375, 636)
        Me.btInLocalLinkOPApply.Name = "btInLocalLinkOPApply"
        Me.btInLocalLinkOPApply.Size = New System.Drawing.Size(761, 28)
        Me.btInLocalLinkOPApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btInLocalLinkOPApply.TabIndex = 202
        Me.btInLocalLinkOPApply.Text = "Apply"
        '
        'cbeInLocalLinkOPCount
        '
        Me.cbeInLocalLinkOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeInLocalLinkOPCount.Name = "cbeInLocalLinkOPCount"
        Me.cbeInLocalLinkOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalLinkOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalLinkOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalLinkOPCount.Properties.DropDownRows = 8
        Me.cbeInLocalLinkOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalLinkOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalLinkOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalLinkOPCount.TabIndex = 201
        '
        'cbeInLocalLinkOPTimeOFF
        '
        Me.cbeInLocalLinkOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeInLocalLinkOPTimeOFF.Name = "cbeInLocalLinkOPTimeOFF"
        Me.cbeInLocalLinkOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalLinkOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalLinkOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalLinkOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeInLocalLinkOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalLinkOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalLinkOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalLinkOPTimeOFF.TabIndex = 200
        '
        'cbeInLocalLinkOPTimeON
        '
        Me.cbeInLocalLinkOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeInLocalLinkOPTimeON.Name = "cbeInLocalLinkOPTimeON"
        Me.cbeInLocalLinkOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalLinkOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalLinkOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalLinkOPTimeON.Properties.DropDownRows = 8
        Me.cbeInLocalLinkOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalLinkOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalLinkOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalLinkOPTimeON.TabIndex = 199
        '
        'cbeInLocalLinkOPMode
        '
        Me.cbeInLocalLinkOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeInLocalLinkOPMode.Name = "cbeInLocalLinkOPMode"
        Me.cbeInLocalLinkOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalLinkOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalLinkOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalLinkOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalLinkOPMode.Properties.DropDownRows = 8
        Me.cbeInLocalLinkOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalLinkOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalLinkOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalLinkOPMode.TabIndex = 198
        '
        'teInLocalLinkOutputName
        '
        Me.teInLocalLinkOutputName.Location = New System.Drawing.Point(498, 516)
        Me.teInLocalLinkOutputName.Name = "teInLocalLinkOutputName"
        Me.teInLocalLinkOutputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teInLocalLinkOutputName.Properties.Appearance.Options.UseFont = True
        Me.teInLocalLinkOutputName.Properties.ReadOnly = True
        Me.teInLocalLinkOutputName.Size = New System.Drawing.Size(638, 20)
        Me.teInLocalLinkOutputName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teInLocalLinkOutputName.TabIndex = 197
        '
        'grdInLocalOP
        '
        Me.grdInLocalOP.Location = New System.Drawing.Point(375, 298)
        Me.grdInLocalOP.MainView = Me.gvInLocalOP
        Me.grdInLocalOP.Name = "grdInLocalOP"
        Me.grdInLocalOP.Size = New System.Drawing.Size(761, 204)
        Me.grdInLocalOP.TabIndex = 186
        Me.grdInLocalOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInLocalOP})
        '
        'gvInLocalOP
        '
        Me.gvInLocalOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvInLocalOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvInLocalOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvInLocalOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvInLocalOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.Empty.Options.UseFont = True
        Me.gvInLocalOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInLocalOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvInLocalOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvInLocalOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInLocalOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvInLocalOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvInLocalOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvInLocalOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvInLocalOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvInLocalOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvInLocalOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvInLocalOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvInLocalOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvInLocalOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvInLocalOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInLocalOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvInLocalOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvInLocalOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvInLocalOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvInLocalOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.OddRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvInLocalOP.Appearance.Preview.Options.UseFont = True
        Me.gvInLocalOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvInLocalOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.Row.Options.UseFont = True
        Me.gvInLocalOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvInLocalOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvInLocalOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.VertLine.Options.UseFont = True
        Me.gvInLocalOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInLocalOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvInLocalOP.GridControl = Me.grdInLocalOP
        Me.gvInLocalOP.Name = "gvInLocalOP"
        Me.gvInLocalOP.OptionsBehavior.Editable = False
        Me.gvInLocalOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvInLocalOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvInLocalOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvInLocalOP.OptionsView.ShowGroupPanel = False
        '
        'btInLocalOPApply
        '
        Me.btInLocalOPApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInLocalOPApply.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btInLocalOPApply.Appearance.Options.UseFont = True
        Me.btInLocalOPApply.Appearance.Options.UseForeColor = True
        Me.btInLocalOPApply.Location = New System.Drawing.Point(375, 636)
        Me.btInLocalOPApply.Name = "btInLocalOPApply"
        Me.btInLocalOPApply.Size = New System.Drawing.Size(358, 28)
        Me.btInLocalOPApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btInLocalOPApply.TabIndex = 185
        Me.btInLocalOPApply.Text = "Apply"
        '
        'cbeInLocalOPCount
        '
        Me.cbeInLocalOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeInLocalOPCount.Name = "cbeInLocalOPCount"
        Me.cbeInLocalOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalOPCount.Properties.DropDownRows = 8
        Me.cbeInLocalOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalOPCount.TabIndex = 184
        '
        'cbeInLocalOPTimeOFF
        '
        Me.cbeInLocalOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeInLocalOPTimeOFF.Name = "cbeInLocalOPTimeOFF"
        Me.cbeInLocalOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeInLocalOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalOPTimeOFF.TabIndex = 183
        '
        'cbeInLocalOPTimeON
        '
        Me.cbeInLocalOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeInLocalOPTimeON.Name = "cbeInLocalOPTimeON"
        Me.cbeInLocalOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalOPTimeON.Properties.DropDownRows = 8
        Me.cbeInLocalOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalOPTimeON.TabIndex = 182
        '
        'cbeInLocalOPMode
        '
        Me.cbeInLocalOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeInLocalOPMode.Name = "cbeInLocalOPMode"
        Me.cbeInLocalOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeInLocalOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInLocalOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInLocalOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalOPMode.Properties.DropDownRows = 8
        Me.cbeInLocalOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeInLocalOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalOPMode.TabIndex = 181
        '
        'teInLocalOutputName
        '
        Me.teInLocalOutputName.Location = New System.Drawing.Point(498, 516)
        Me.teInLocalOutputName.Name = "teInLocalOutputName"
        Me.teInLocalOutputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teInLocalOutputName.Properties.Appearance.Options.UseFont = True
        Me.teInLocalOutputName.Properties.ReadOnly = True
        Me.teInLocalOutputName.Size = New System.Drawing.Size(638, 20)
        Me.teInLocalOutputName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teInLocalOutputName.TabIndex = 180
        '
        'btRdLocalOPApply
        '
        Me.btRdLocalOPApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRdLocalOPApply.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.btRdLocalOPApply.Appearance.Options.UseFont = True
        Me.btRdLocalOPApply.Appearance.Options.UseForeColor = True
        Me.btRdLocalOPApply.Location = New System.Drawing.Point(375, 636)
        Me.btRdLocalOPApply.Name = "btRdLocalOPApply"
        Me.btRdLocalOPApply.Size = New System.Drawing.Size(358, 28)
        Me.btRdLocalOPApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btRdLocalOPApply.TabIndex = 172
        Me.btRdLocalOPApply.Text = "Apply"
        '
        'cbeRdLocalOPCount
        '
        Me.cbeRdLocalOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeRdLocalOPCount.Name = "cbeRdLocalOPCount"
        Me.cbeRdLocalOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeRdLocalOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdLocalOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdLocalOPCount.Properties.DropDownRows = 8
        Me.cbeRdLocalOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdLocalOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdLocalOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdLocalOPCount.TabIndex = 171
        '
        'cbeRdLocalOPTimeOFF
        '
        Me.cbeRdLocalOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeRdLocalOPTimeOFF.Name = "cbeRdLocalOPTimeOFF"
        Me.cbeRdLocalOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeRdLocalOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdLocalOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdLocalOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeRdLocalOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdLocalOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdLocalOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdLocalOPTimeOFF.TabIndex = 170
        '
        'cbeRdLocalOPTimeON
        '
        Me.cbeRdLocalOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeRdLocalOPTimeON.Name = "cbeRdLocalOPTimeON"
        Me.cbeRdLocalOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeRdLocalOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdLocalOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdLocalOPTimeON.Properties.DropDownRows = 8
        Me.cbeRdLocalOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdLocalOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdLocalOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdLocalOPTimeON.TabIndex = 169
        '
        'teRdLocalOutputName
        '
        Me.teRdLocalOutputName.Location = New System.Drawing.Point(498, 516)
        Me.teRdLocalOutputName.Name = "teRdLocalOutputName"
        Me.teRdLocalOutputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teRdLocalOutputName.Properties.Appearance.Options.UseFont = True
        Me.teRdLocalOutputName.Properties.ReadOnly = True
        Me.teRdLocalOutputName.Size = New System.Drawing.Size(638, 20)
        Me.teRdLocalOutputName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teRdLocalOutputName.TabIndex = 168
        '
        'cbeRdLocalOPMode
        '
        Me.cbeRdLocalOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeRdLocalOPMode.Name = "cbeRdLocalOPMode"
        Me.cbeRdLocalOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeRdLocalOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdLocalOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdLocalOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdLocalOPMode.Properties.DropDownRows = 8
        Me.cbeRdLocalOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdLocalOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdLocalOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdLocalOPMode.TabIndex = 167
        '
        'grdCoGlobalOP
        '
        Me.grdCoGlobalOP.Location = New System.Drawing.Point(375, 298)
        Me.grdCoGlobalOP.MainView = Me.gvCoGlobalOP
        Me.grdCoGlobalOP.Name = "grdCoGlobalOP"
        Me.grdCoGlobalOP.Size = New System.Drawing.Size(761, 204)
        Me.grdCoGlobalOP.TabIndex = 164
        Me.grdCoGlobalOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCoGlobalOP})
        '
        'gvCoGlobalOP
        '
        Me.gvCoGlobalOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.Empty.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCoGlobalOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCoGlobalOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCoGlobalOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCoGlobalOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCoGlobalOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCoGlobalOP.Appearance.FocusedRow.Options.UseFont = True
    End Sub

End Class
