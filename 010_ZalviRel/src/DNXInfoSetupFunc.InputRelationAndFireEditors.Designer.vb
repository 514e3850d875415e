Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentInputRelationAndFireEditors()
        '
        'gvFuInputRelationOutputListOfOutputGroup
        '
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Empty.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.OddRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Preview.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.Row.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.VertLine.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74, Me.GridColumn75})
        Me.gvFuInputRelationOutputListOfOutputGroup.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuInputRelationOutputListOfOutputGroup.GridControl = Me.grdFuInputRelationOutputListOfOutputGroup
        Me.gvFuInputRelationOutputListOfOutputGroup.Name = "gvFuInputRelationOutputListOfOutputGroup"
        Me.gvFuInputRelationOutputListOfOutputGroup.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuInputRelationOutputListOfOutputGroup.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFuInputRelationOutputListOfOutputGroup.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFuInputRelationOutputListOfOutputGroup.OptionsView.ShowGroupPanel = False
        '
        'GridColumn69
        '
        Me.GridColumn69.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn69.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn69.AppearanceCell.Options.UseFont = True
        Me.GridColumn69.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn69.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn69.AppearanceHeader.Options.UseFont = True
        Me.GridColumn69.Caption = "GridColumn67"
        Me.GridColumn69.FieldName = "OutputName"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.OptionsColumn.AllowEdit = False
        Me.GridColumn69.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn69.OptionsColumn.ReadOnly = True
        Me.GridColumn69.OptionsFilter.AllowFilter = False
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 0
        '
        'GridColumn70
        '
        Me.GridColumn70.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn70.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn70.AppearanceCell.Options.UseFont = True
        Me.GridColumn70.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn70.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn70.AppearanceHeader.Options.UseFont = True
        Me.GridColumn70.Caption = "GridColumn8"
        Me.GridColumn70.FieldName = "OutputLocationArea"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.OptionsColumn.AllowEdit = False
        Me.GridColumn70.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn70.OptionsColumn.ReadOnly = True
        Me.GridColumn70.OptionsFilter.AllowFilter = False
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 1
        '
        'GridColumn71
        '
        Me.GridColumn71.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn71.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn71.AppearanceCell.Options.UseFont = True
        Me.GridColumn71.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn71.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn71.AppearanceHeader.Options.UseFont = True
        Me.GridColumn71.Caption = "GridColumn71"
        Me.GridColumn71.FieldName = "OutputLocationFloor"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.OptionsColumn.AllowEdit = False
        Me.GridColumn71.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn71.OptionsColumn.ReadOnly = True
        Me.GridColumn71.OptionsFilter.AllowFilter = False
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 2
        '
        'GridColumn72
        '
        Me.GridColumn72.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn72.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn72.AppearanceCell.Options.UseFont = True
        Me.GridColumn72.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn72.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn72.AppearanceHeader.Options.UseFont = True
        Me.GridColumn72.Caption = "GridColumn72"
        Me.GridColumn72.FieldName = "OutputMode"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 3
        '
        'GridColumn73
        '
        Me.GridColumn73.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn73.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn73.AppearanceCell.Options.UseFont = True
        Me.GridColumn73.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn73.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn73.AppearanceHeader.Options.UseFont = True
        Me.GridColumn73.Caption = "GridColumn73"
        Me.GridColumn73.FieldName = "OutputONTime"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 4
        '
        'GridColumn74
        '
        Me.GridColumn74.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn74.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn74.AppearanceCell.Options.UseFont = True
        Me.GridColumn74.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn74.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn74.AppearanceHeader.Options.UseFont = True
        Me.GridColumn74.Caption = "GridColumn74"
        Me.GridColumn74.FieldName = "OutputOFFTime"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 5
        '
        'GridColumn75
        '
        Me.GridColumn75.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn75.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn75.AppearanceCell.Options.UseFont = True
        Me.GridColumn75.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn75.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn75.AppearanceHeader.Options.UseFont = True
        Me.GridColumn75.Caption = "GridColumn75"
        Me.GridColumn75.FieldName = "OutputOperationCount"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 6
        '
        'riIROutputMode
        '
        Me.riIROutputMode.AutoHeight = False
        Me.riIROutputMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riIROutputMode.Name = "riIROutputMode"
        '
        'riIROutputONTime
        '
        Me.riIROutputONTime.AutoHeight = False
        Me.riIROutputONTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riIROutputONTime.Name = "riIROutputONTime"
        '
        'riIROutputOFFTime
        '
        Me.riIROutputOFFTime.AutoHeight = False
        Me.riIROutputOFFTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riIROutputOFFTime.Name = "riIROutputOFFTime"
        '
        'riIROutputOperationCount
        '
        Me.riIROutputOperationCount.AutoHeight = False
        Me.riIROutputOperationCount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riIROutputOperationCount.Name = "riIROutputOperationCount"
        '
        'grdFuInputRelationOutputList
        '
        Me.grdFuInputRelationOutputList.Location = New System.Drawing.Point(343, 217)
        Me.grdFuInputRelationOutputList.MainView = Me.gvFuInputRelationOutputList
        Me.grdFuInputRelationOutputList.Name = "grdFuInputRelationOutputList"
        Me.grdFuInputRelationOutputList.Size = New System.Drawing.Size(371, 459)
        Me.grdFuInputRelationOutputList.TabIndex = 53
        Me.grdFuInputRelationOutputList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuInputRelationOutputList})
        '
        'gvFuInputRelationOutputList
        '
        Me.gvFuInputRelationOutputList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.Empty.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuInputRelationOutputList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuInputRelationOutputList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuInputRelationOutputList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuInputRelationOutputList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuInputRelationOutputList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuInputRelationOutputList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuInputRelationOutputList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuInputRelationOutputList.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuInputRelationOutputList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.OddRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuInputRelationOutputList.Appearance.Preview.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuInputRelationOutputList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.Row.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.VertLine.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuInputRelationOutputList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn60, Me.GridColumn63, Me.GridColumn68})
        Me.gvFuInputRelationOutputList.GridControl = Me.grdFuInputRelationOutputList
        Me.gvFuInputRelationOutputList.Name = "gvFuInputRelationOutputList"
        Me.gvFuInputRelationOutputList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuInputRelationOutputList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFuInputRelationOutputList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn60
        '
        Me.GridColumn60.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn60.AppearanceCell.Options.UseFont = True
        Me.GridColumn60.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn60.AppearanceHeader.Options.UseFont = True
        Me.GridColumn60.Caption = "GridColumn66"
        Me.GridColumn60.FieldName = "OutputName"
        Me.GridColumn60.Name = "GridColumn60"
        '
        'GridColumn63
        '
        Me.GridColumn63.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn63.AppearanceCell.Options.UseFont = True
        Me.GridColumn63.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn63.AppearanceHeader.Options.UseFont = True
        Me.GridColumn63.Caption = "GridColumn7"
        Me.GridColumn63.FieldName = "OutputLocationArea"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsFilter.AllowFilter = False
        '
        'GridColumn68
        '
        Me.GridColumn68.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn68.AppearanceCell.Options.UseFont = True
        Me.GridColumn68.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn68.AppearanceHeader.Options.UseFont = True
        Me.GridColumn68.Caption = "GridColumn8"
        Me.GridColumn68.FieldName = "OutputLocationFloor"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.OptionsFilter.AllowFilter = False
        '
        'cmbInputRelationOutputGroupInputDevice
        '
        Me.cmbInputRelationOutputGroupInputDevice.Location = New System.Drawing.Point(502, 140)
        Me.cmbInputRelationOutputGroupInputDevice.Name = "cmbInputRelationOutputGroupInputDevice"
        Me.cmbInputRelationOutputGroupInputDevice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInputRelationOutputGroupInputDevice.Properties.Appearance.Options.UseFont = True
        Me.cmbInputRelationOutputGroupInputDevice.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInputRelationOutputGroupInputDevice.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbInputRelationOutputGroupInputDevice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbInputRelationOutputGroupInputDevice.Properties.DropDownRows = 12
        Me.cmbInputRelationOutputGroupInputDevice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbInputRelationOutputGroupInputDevice.Size = New System.Drawing.Size(646, 20)
        Me.cmbInputRelationOutputGroupInputDevice.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbInputRelationOutputGroupInputDevice.TabIndex = 55
        '
        'txtInputRelationOutputGroupName
        '
        Me.txtInputRelationOutputGroupName.Location = New System.Drawing.Point(502, 116)
        Me.txtInputRelationOutputGroupName.Name = "txtInputRelationOutputGroupName"
        Me.txtInputRelationOutputGroupName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputRelationOutputGroupName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtInputRelationOutputGroupName.Properties.Appearance.Options.UseFont = True
        Me.txtInputRelationOutputGroupName.Properties.Appearance.Options.UseForeColor = True
        Me.txtInputRelationOutputGroupName.Properties.MaxLength = 50
        Me.txtInputRelationOutputGroupName.Size = New System.Drawing.Size(646, 20)
        Me.txtInputRelationOutputGroupName.StyleController = Me.LayoutControlDeviceManagement
        Me.txtInputRelationOutputGroupName.TabIndex = 28
        '
        'btnInputRelationOutputGroupDelete
        '
        Me.btnInputRelationOutputGroupDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInputRelationOutputGroupDelete.Appearance.Options.UseFont = True
        Me.btnInputRelationOutputGroupDelete.Location = New System.Drawing.Point(964, 46)
        Me.btnInputRelationOutputGroupDelete.Name = "btnInputRelationOutputGroupDelete"
        Me.btnInputRelationOutputGroupDelete.Size = New System.Drawing.Size(196, 44)
        Me.btnInputRelationOutputGroupDelete.StyleController = Me.LayoutControlDeviceManagement
        Me.btnInputRelationOutputGroupDelete.TabIndex = 29
        Me.btnInputRelationOutputGroupDelete.Text = "Delete"
        '
        'btnInputRelationOutputGroupSave
        '
        Me.btnInputRelationOutputGroupSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInputRelationOutputGroupSave.Appearance.Options.UseFont = True
        Me.btnInputRelationOutputGroupSave.Location = New System.Drawing.Point(764, 46)
        Me.btnInputRelationOutputGroupSave.Name = "btnInputRelationOutputGroupSave"
        Me.btnInputRelationOutputGroupSave.Size = New System.Drawing.Size(196, 44)
        Me.btnInputRelationOutputGroupSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btnInputRelationOutputGroupSave.TabIndex = 28
        Me.btnInputRelationOutputGroupSave.Text = "Save"
        '
        'cmbInputRelationOutputGroupCode
        '
        Me.cmbInputRelationOutputGroupCode.Location = New System.Drawing.Point(502, 58)
        Me.cmbInputRelationOutputGroupCode.Name = "cmbInputRelationOutputGroupCode"
        Me.cmbInputRelationOutputGroupCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInputRelationOutputGroupCode.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cmbInputRelationOutputGroupCode.Properties.Appearance.Options.UseFont = True
        Me.cmbInputRelationOutputGroupCode.Properties.Appearance.Options.UseForeColor = True
        Me.cmbInputRelationOutputGroupCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInputRelationOutputGroupCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbInputRelationOutputGroupCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbInputRelationOutputGroupCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbInputRelationOutputGroupCode.Size = New System.Drawing.Size(246, 20)
        Me.cmbInputRelationOutputGroupCode.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbInputRelationOutputGroupCode.TabIndex = 54
        '
        'lblInputRelationGroupCodeList
        '
        Me.lblInputRelationGroupCodeList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputRelationGroupCodeList.Location = New System.Drawing.Point(36, 58)
        Me.lblInputRelationGroupCodeList.Name = "lblInputRelationGroupCodeList"
        Me.lblInputRelationGroupCodeList.Size = New System.Drawing.Size(272, 13)
        Me.lblInputRelationGroupCodeList.StyleController = Me.LayoutControlDeviceManagement
        Me.lblInputRelationGroupCodeList.TabIndex = 256
        Me.lblInputRelationGroupCodeList.Text = "Output Group to Operate on Input Signal"
        '
        'tvwFuInputRelationOutputGroupList
        '
        Me.tvwFuInputRelationOutputGroupList.HideSelection = False
        Me.tvwFuInputRelationOutputGroupList.Indent = 22
        Me.tvwFuInputRelationOutputGroupList.ItemHeight = 19
        Me.tvwFuInputRelationOutputGroupList.LineColor = System.Drawing.Color.DodgerBlue
        Me.tvwFuInputRelationOutputGroupList.Location = New System.Drawing.Point(36, 75)
        Me.tvwFuInputRelationOutputGroupList.Name = "tvwFuInputRelationOutputGroupList"
        Me.tvwFuInputRelationOutputGroupList.Size = New System.Drawing.Size(272, 601)
        Me.tvwFuInputRelationOutputGroupList.TabIndex = 237
        Me.tvwFuInputRelationOutputGroupList.TabStop = False
        '
        'lblFireGroupCodeList
        '
        Me.lblFireGroupCodeList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFireGroupCodeList.Location = New System.Drawing.Point(36, 58)
        Me.lblFireGroupCodeList.Name = "lblFireGroupCodeList"
        Me.lblFireGroupCodeList.Size = New System.Drawing.Size(272, 13)
        Me.lblFireGroupCodeList.StyleController = Me.LayoutControlDeviceManagement
        Me.lblFireGroupCodeList.TabIndex = 255
        Me.lblFireGroupCodeList.Text = "Group List"
        '
        'btEnableFireOutputOP
        '
        Me.btEnableFireOutputOP.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEnableFireOutputOP.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btEnableFireOutputOP.Appearance.Options.UseFont = True
        Me.btEnableFireOutputOP.Appearance.Options.UseForeColor = True
        Me.btEnableFireOutputOP.Location = New System.Drawing.Point(36, 648)
        Me.btEnableFireOutputOP.Name = "btEnableFireOutputOP"
        Me.btEnableFireOutputOP.Size = New System.Drawing.Size(272, 28)
        Me.btEnableFireOutputOP.StyleController = Me.LayoutControlDeviceManagement
        Me.btEnableFireOutputOP.TabIndex = 254
        Me.btEnableFireOutputOP.Text = "Enable System Fire Function"
        '
        'btDisableFireOutputOP
        '
        Me.btDisableFireOutputOP.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDisableFireOutputOP.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btDisableFireOutputOP.Appearance.Options.UseFont = True
        Me.btDisableFireOutputOP.Appearance.Options.UseForeColor = True
        Me.btDisableFireOutputOP.Location = New System.Drawing.Point(36, 616)
        Me.btDisableFireOutputOP.Name = "btDisableFireOutputOP"
        Me.btDisableFireOutputOP.Size = New System.Drawing.Size(272, 28)
        Me.btDisableFireOutputOP.StyleController = Me.LayoutControlDeviceManagement
        Me.btDisableFireOutputOP.TabIndex = 253
        Me.btDisableFireOutputOP.Text = "Disable System Fire Function"
        '
        'btFireDoorLockRemove
        '
        Me.btFireDoorLockRemove.Location = New System.Drawing.Point(730, 373)
        Me.btFireDoorLockRemove.Name = "btFireDoorLockRemove"
        Me.btFireDoorLockRemove.Size = New System.Drawing.Size(30, 26)
        Me.btFireDoorLockRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFireDoorLockRemove.TabIndex = 235
        Me.btFireDoorLockRemove.Text = "◀"
        '
        'btFireDoorLockAdd
        '
        Me.btFireDoorLockAdd.Location = New System.Drawing.Point(730, 319)
        Me.btFireDoorLockAdd.Name = "btFireDoorLockAdd"
        Me.btFireDoorLockAdd.Size = New System.Drawing.Size(30, 26)
        Me.btFireDoorLockAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFireDoorLockAdd.TabIndex = 234
        Me.btFireDoorLockAdd.Text = "▶"
        '
        'btnFireDoorLockGroupDelete
        '
        Me.btnFireDoorLockGroupDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFireDoorLockGroupDelete.Appearance.Options.UseFont = True
        Me.btnFireDoorLockGroupDelete.Location = New System.Drawing.Point(964, 46)
        Me.btnFireDoorLockGroupDelete.Name = "btnFireDoorLockGroupDelete"
        Me.btnFireDoorLockGroupDelete.Size = New System.Drawing.Size(196, 44)
        Me.btnFireDoorLockGroupDelete.StyleController = Me.LayoutControlDeviceManagement
        Me.btnFireDoorLockGroupDelete.TabIndex = 28
        Me.btnFireDoorLockGroupDelete.Text = "삭제"
        '
        'grdFuDoorLockListOfFireDoorGroup
        '
        Me.grdFuDoorLockListOfFireDoorGroup.Location = New System.Drawing.Point(776, 217)
        Me.grdFuDoorLockListOfFireDoorGroup.MainView = Me.gvFuDoorLockListOfFireDoorGroup
        Me.grdFuDoorLockListOfFireDoorGroup.Name = "grdFuDoorLockListOfFireDoorGroup"
        Me.grdFuDoorLockListOfFireDoorGroup.Size = New System.Drawing.Size(372, 459)
        Me.grdFuDoorLockListOfFireDoorGroup.TabIndex = 51
        Me.grdFuDoorLockListOfFireDoorGroup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuDoorLockListOfFireDoorGroup})
        '
        'gvFuDoorLockListOfFireDoorGroup
        '
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Empty.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.OddRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Preview.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.Row.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.VertLine.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListOfFireDoorGroup.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuDoorLockListOfFireDoorGroup.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn67, Me.GridColumn64, Me.GridColumn65})
        Me.gvFuDoorLockListOfFireDoorGroup.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuDoorLockListOfFireDoorGroup.GridControl = Me.grdFuDoorLockListOfFireDoorGroup
        Me.gvFuDoorLockListOfFireDoorGroup.Name = "gvFuDoorLockListOfFireDoorGroup"
        Me.gvFuDoorLockListOfFireDoorGroup.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuDoorLockListOfFireDoorGroup.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFuDoorLockListOfFireDoorGroup.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFuDoorLockListOfFireDoorGroup.OptionsView.ShowGroupPanel = False
    End Sub

End Class
