Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Required by the Windows Form Designer
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentInputGlobalOPAndTrees()
        Dim icbeInGlobalOutput_ValidationRule As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Me.cbeRdGlobalOutput.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeRdGlobalOutput.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeRdGlobalOutput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdGlobalOutput.Properties.DropDownRows = 8
        Me.cbeRdGlobalOutput.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdGlobalOutput.Size = New System.Drawing.Size(638, 20)
        Me.cbeRdGlobalOutput.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdGlobalOutput.TabIndex = 140
        Me.grdInGlobalOP.Location = New System.Drawing.Point(375, 298)
        Me.grdInGlobalOP.MainView = Me.gvInGlobalOP
        Me.grdInGlobalOP.Name = "grdInGlobalOP"
        Me.grdInGlobalOP.Size = New System.Drawing.Size(761, 204)
        Me.grdInGlobalOP.TabIndex = 138
        Me.grdInGlobalOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInGlobalOP})
        Me.gvInGlobalOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.Empty.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInGlobalOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvInGlobalOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInGlobalOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvInGlobalOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvInGlobalOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvInGlobalOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInGlobalOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvInGlobalOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvInGlobalOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.OddRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvInGlobalOP.Appearance.Preview.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvInGlobalOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.Row.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.VertLine.Options.UseFont = True
        Me.gvInGlobalOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvInGlobalOP.GridControl = Me.grdInGlobalOP
        Me.gvInGlobalOP.Name = "gvInGlobalOP"
        Me.gvInGlobalOP.OptionsBehavior.Editable = False
        Me.gvInGlobalOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvInGlobalOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvInGlobalOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvInGlobalOP.OptionsView.ShowGroupPanel = False
        '
        'btInGlobalOPApply
        '
        Me.btInGlobalOPApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInGlobalOPApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btInGlobalOPApply.Appearance.Options.UseFont = True
        Me.btInGlobalOPApply.Appearance.Options.UseForeColor = True
        Me.btInGlobalOPApply.Location = New System.Drawing.Point(375, 636)
        Me.btInGlobalOPApply.Name = "btInGlobalOPApply"
        Me.btInGlobalOPApply.Size = New System.Drawing.Size(372, 28)
        Me.btInGlobalOPApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btInGlobalOPApply.TabIndex = 137
        Me.btInGlobalOPApply.Text = "Apply"
        '
        'cbeInGlobalOPCount
        '
        Me.cbeInGlobalOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeInGlobalOPCount.Name = "cbeInGlobalOPCount"
        Me.cbeInGlobalOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalOPCount.Properties.DropDownRows = 8
        Me.cbeInGlobalOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalOPCount.TabIndex = 135
        '
        'cbeInGlobalOPTimeOFF
        '
        Me.cbeInGlobalOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeInGlobalOPTimeOFF.Name = "cbeInGlobalOPTimeOFF"
        Me.cbeInGlobalOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeInGlobalOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalOPTimeOFF.TabIndex = 134
        '
        'cbeInGlobalOPTimeON
        '
        Me.cbeInGlobalOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeInGlobalOPTimeON.Name = "cbeInGlobalOPTimeON"
        Me.cbeInGlobalOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalOPTimeON.Properties.DropDownRows = 8
        Me.cbeInGlobalOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalOPTimeON.TabIndex = 133
        '
        'cbeInGlobalOPMode
        '
        Me.cbeInGlobalOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeInGlobalOPMode.Name = "cbeInGlobalOPMode"
        Me.cbeInGlobalOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalOPMode.Properties.DropDownRows = 8
        Me.cbeInGlobalOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalOPMode.TabIndex = 132
        '
        'cbeInGlobalOutput
        '
        Me.cbeInGlobalOutput.Location = New System.Drawing.Point(498, 516)
        Me.cbeInGlobalOutput.Name = "cbeInGlobalOutput"
        Me.cbeInGlobalOutput.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOutput.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalOutput.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalOutput.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalOutput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalOutput.Properties.DropDownRows = 8
        Me.cbeInGlobalOutput.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalOutput.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalOutput.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalOutput.TabIndex = 131
        '
        'tvwDoorList
        '
        Me.tvwDoorList.Location = New System.Drawing.Point(24, 63)
        Me.tvwDoorList.Name = "tvwDoorList"
        Me.tvwDoorList.Size = New System.Drawing.Size(292, 625)
        Me.tvwDoorList.TabIndex = 114
        '
        'tvwDeviceList
        '
        Me.tvwDeviceList.Indent = 22
        Me.tvwDeviceList.ItemHeight = 19
        Me.tvwDeviceList.LineColor = System.Drawing.Color.DodgerBlue
        Me.tvwDeviceList.Location = New System.Drawing.Point(24, 63)
        Me.tvwDeviceList.Name = "tvwDeviceList"
        Me.tvwDeviceList.Size = New System.Drawing.Size(292, 625)
        Me.tvwDeviceList.TabIndex = 113
        '
        'cbeInputID
        '
        Me.cbeInputID.Location = New System.Drawing.Point(439, 44)
        Me.cbeInputID.Name = "cbeInputID"
        Me.cbeInputID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInputID.Properties.DropDownRows = 8
        Me.cbeInputID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInputID.Size = New System.Drawing.Size(389, 20)
        Me.cbeInputID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInputID.TabIndex = 64
        '
        'cbeReaderID
        '
        Me.cbeReaderID.Location = New System.Drawing.Point(439, 44)
        Me.cbeReaderID.Name = "cbeReaderID"
        Me.cbeReaderID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeReaderID.Properties.DropDownRows = 8
        Me.cbeReaderID.Properties.ReadOnly = True
        Me.cbeReaderID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeReaderID.Size = New System.Drawing.Size(389, 20)
        Me.cbeReaderID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeReaderID.TabIndex = 53
        '
        'grdRdLocalOP
        '
        Me.grdRdLocalOP.Location = New System.Drawing.Point(375, 306)
        Me.grdRdLocalOP.MainView = Me.gvRdLocalOP
        Me.grdRdLocalOP.Name = "grdRdLocalOP"
        Me.grdRdLocalOP.Size = New System.Drawing.Size(761, 196)
        Me.grdRdLocalOP.TabIndex = 104
        Me.grdRdLocalOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRdLocalOP})
        '
        'gvRdLocalOP
        '
        Me.gvRdLocalOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.Empty.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvRdLocalOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvRdLocalOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvRdLocalOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvRdLocalOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvRdLocalOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvRdLocalOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvRdLocalOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvRdLocalOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvRdLocalOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.OddRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvRdLocalOP.Appearance.Preview.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvRdLocalOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.Row.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.VertLine.Options.UseFont = True
        Me.gvRdLocalOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRdLocalOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvRdLocalOP.GridControl = Me.grdRdLocalOP
        Me.gvRdLocalOP.Name = "gvRdLocalOP"
        Me.gvRdLocalOP.OptionsBehavior.Editable = False
        Me.gvRdLocalOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvRdLocalOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvRdLocalOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvRdLocalOP.OptionsView.ShowGroupPanel = False
        '
        'cbeInType
        '
        Me.cbeInType.Location = New System.Drawing.Point(859, 56)
        Me.cbeInType.Name = "cbeInType"
        Me.cbeInType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInType.Properties.Appearance.Options.UseFont = True
        Me.cbeInType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInType.Properties.DropDownRows = 8
        Me.cbeInType.Properties.ReadOnly = True
        Me.cbeInType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInType.Size = New System.Drawing.Size(301, 20)
        Me.cbeInType.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInType.TabIndex = 77
        '
        'teInputName
        '
        Me.teInputName.Location = New System.Drawing.Point(474, 56)
        Me.teInputName.Name = "teInputName"
        Me.teInputName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teInputName.Properties.Appearance.Options.UseFont = True
        Me.teInputName.Properties.ReadOnly = True
        Me.teInputName.Size = New System.Drawing.Size(258, 20)
        Me.teInputName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teInputName.TabIndex = 67
        '
        'teReaderName
        '
        Me.teReaderName.Location = New System.Drawing.Point(474, 56)
        Me.teReaderName.Name = "teReaderName"
        Me.teReaderName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teReaderName.Properties.Appearance.Options.UseFont = True
        Me.teReaderName.Properties.ReadOnly = True
        Me.teReaderName.Size = New System.Drawing.Size(686, 20)
        Me.teReaderName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teReaderName.TabIndex = 54
        '
        'cbeCoBoardType
        '
        Me.cbeCoBoardType.Location = New System.Drawing.Point(865, 56)
        Me.cbeCoBoardType.Name = "cbeCoBoardType"
        Me.cbeCoBoardType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCoBoardType.Properties.Appearance.Options.UseFont = True
        Me.cbeCoBoardType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCoBoardType.Properties.ReadOnly = True
        Me.cbeCoBoardType.Properties.ValidateOnEnterKey = True
        Me.cbeCoBoardType.Size = New System.Drawing.Size(295, 20)
        Me.cbeCoBoardType.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeCoBoardType.TabIndex = 39
        '
        'teCoBoardName
        '
        Me.teCoBoardName.Location = New System.Drawing.Point(474, 56)
        Me.teCoBoardName.Name = "teCoBoardName"
        Me.teCoBoardName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.teCoBoardName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCoBoardName.Properties.Appearance.Options.UseFont = True
        Me.teCoBoardName.Properties.MaxLength = 50
        Me.teCoBoardName.Properties.ReadOnly = True
        Me.teCoBoardName.Properties.ValidateOnEnterKey = True
        Me.teCoBoardName.Size = New System.Drawing.Size(264, 20)
        Me.teCoBoardName.StyleController = Me.LayoutControlDeviceEventOP
        Me.teCoBoardName.TabIndex = 38
        icbeInGlobalOutput_ValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        icbeInGlobalOutput_ValidationRule.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        icbeInGlobalOutput_ValidationRule.ErrorText = "This value is not valid"
        Me.DxValidationProvider.SetValidationRule(Me.teCoBoardName, icbeInGlobalOutput_ValidationRule)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(708, 430)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Advanced Setup"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem42, Me.EmptySpaceItem49, Me.EmptySpaceItem30})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(708, 430)
        Me.LayoutControlGroup3.Text = "Advanced Setup"
        Me.LayoutControlGroup3.TextLocation = DevExpress.Utils.Locations.Left
        '
        'EmptySpaceItem42
        '
        Me.EmptySpaceItem42.AllowHotTrack = False
        Me.EmptySpaceItem42.CustomizationFormText = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem42.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem42.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem42.Name = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(708, 10)
        Me.EmptySpaceItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem42.Text = "EmptySpaceItem42"
        Me.EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem49
        '
        Me.EmptySpaceItem49.AllowHotTrack = False
        Me.EmptySpaceItem49.CustomizationFormText = "EmptySpaceItem49"
        Me.EmptySpaceItem49.Location = New System.Drawing.Point(0, 20)
        Me.EmptySpaceItem49.Name = "EmptySpaceItem49"
        Me.EmptySpaceItem49.Size = New System.Drawing.Size(708, 410)
        Me.EmptySpaceItem49.Text = "EmptySpaceItem49"
        Me.EmptySpaceItem49.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem30.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(708, 10)
        Me.EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem30.Text = "EmptySpaceItem30"
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btReaderNew
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(392, 10)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(105, 48)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'lbInLocalOPOutputID
        '
        Me.lbInLocalOPOutputID.Control = Me.cbeInLocalOPOutputID
        Me.lbInLocalOPOutputID.CustomizationFormText = "Local Output ID"
        Me.lbInLocalOPOutputID.Location = New System.Drawing.Point(0, 204)
        Me.lbInLocalOPOutputID.Name = "lbInLocalOPOutputID"
        Me.lbInLocalOPOutputID.Size = New System.Drawing.Size(611, 24)
        Me.lbInLocalOPOutputID.Text = "Local Output ID"
        Me.lbInLocalOPOutputID.TextSize = New System.Drawing.Size(120, 13)
        Me.lbInLocalOPOutputID.TextToControlDistance = 5
        '
        'lbInputID
        '
        Me.lbInputID.Control = Me.cbeInputID
        Me.lbInputID.CustomizationFormText = "Input Device ID"
        Me.lbInputID.Location = New System.Drawing.Point(10, 0)
        Me.lbInputID.Name = "lbInputID"
        Me.lbInputID.Size = New System.Drawing.Size(517, 24)
        Me.lbInputID.Text = "Input Device ID"
        Me.lbInputID.TextSize = New System.Drawing.Size(120, 13)
        Me.lbInputID.TextToControlDistance = 5
        '
        'lbInLocalLinkOPOutputID
        '
        Me.lbInLocalLinkOPOutputID.Control = Me.cbeInLocalLinkOPOutputID
        Me.lbInLocalLinkOPOutputID.CustomizationFormText = "Local Output ID"
        Me.lbInLocalLinkOPOutputID.Location = New System.Drawing.Point(0, 228)
        Me.lbInLocalLinkOPOutputID.Name = "lbInLocalLinkOPOutputID"
        Me.lbInLocalLinkOPOutputID.Size = New System.Drawing.Size(611, 24)
        Me.lbInLocalLinkOPOutputID.Text = "Local Output ID"
        Me.lbInLocalLinkOPOutputID.TextSize = New System.Drawing.Size(120, 13)
        Me.lbInLocalLinkOPOutputID.TextToControlDistance = 5
        '
        'lbReaderID
        '
        Me.lbReaderID.Control = Me.cbeReaderID
        Me.lbReaderID.CustomizationFormText = "LayoutControlItem17"
        Me.lbReaderID.Location = New System.Drawing.Point(10, 0)
        Me.lbReaderID.Name = "lbReaderID"
        Me.lbReaderID.Size = New System.Drawing.Size(517, 24)
        Me.lbReaderID.Text = "Reader ID"
        Me.lbReaderID.TextSize = New System.Drawing.Size(120, 13)
        Me.lbReaderID.TextToControlDistance = 5
        '
        'lbRdLocalOutputID
        '
        Me.lbRdLocalOutputID.Control = Me.cbeRdLocalOutputID
        Me.lbRdLocalOutputID.CustomizationFormText = "Output ID"
        Me.lbRdLocalOutputID.Location = New System.Drawing.Point(0, 252)
        Me.lbRdLocalOutputID.Name = "lbRdLocalOutputID"
        Me.lbRdLocalOutputID.Size = New System.Drawing.Size(611, 24)
        Me.lbRdLocalOutputID.Text = "Output ID"
        Me.lbRdLocalOutputID.TextSize = New System.Drawing.Size(120, 13)
        Me.lbRdLocalOutputID.TextToControlDistance = 5
        '
        'lbCoLocalOutputID
        '
        Me.lbCoLocalOutputID.Control = Me.cbeCoLocalOutputID
        Me.lbCoLocalOutputID.CustomizationFormText = "LayoutControlItem42"
        Me.lbCoLocalOutputID.Location = New System.Drawing.Point(0, 228)
        Me.lbCoLocalOutputID.Name = "lbCoLocalOutputID"
        Me.lbCoLocalOutputID.Size = New System.Drawing.Size(611, 24)
        Me.lbCoLocalOutputID.Text = "Local Output ID"
        Me.lbCoLocalOutputID.TextSize = New System.Drawing.Size(120, 13)
        Me.lbCoLocalOutputID.TextToControlDistance = 5
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.tabGrpDevices, Me.TabbedControlGroup5})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1184, 712)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(320, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(7, 692)
        '
        'tabGrpDevices
        '
        Me.tabGrpDevices.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGrpDevices.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabGrpDevices.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGrpDevices.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tabGrpDevices.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabGrpDevices.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
    End Sub

End Class
