Partial Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentDeviceGrids()
        '
        'gvMapMoOutput
        '
        Me.gvMapMoOutput.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoOutput.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapMoOutput.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapMoOutput.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoOutput.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapMoOutput.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.OddRow.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapMoOutput.Appearance.Preview.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapMoOutput.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.Row.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.VertLine.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapMoOutput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn51, Me.GridColumn24, Me.GridColumn41})
        Me.gvMapMoOutput.GridControl = Me.grdMapMoOutput
        Me.gvMapMoOutput.Name = "gvMapMoOutput"
        Me.gvMapMoOutput.OptionsBehavior.Editable = False
        Me.gvMapMoOutput.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvMapMoOutput.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvMapMoOutput.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvMapMoOutput.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvMapMoOutput.OptionsView.ShowGroupPanel = False
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "GridColumn58"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 0
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "GridColumn59"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 1
        '
        'GridColumn69
        '
        Me.GridColumn69.Caption = "GridColumn60"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 2
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "GridColumn61"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 3
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "GridColumn62"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 4
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "GridColumn63"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 5
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "GridColumn64"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 6
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "GridColumn51"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 7
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 8
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "GridColumn41"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 9
        '
        'grdMapMoDoorLock
        '
        Me.grdMapMoDoorLock.Location = New System.Drawing.Point(48, 378)
        Me.grdMapMoDoorLock.MainView = Me.gvMapMoDoorLock
        Me.grdMapMoDoorLock.Name = "grdMapMoDoorLock"
        Me.grdMapMoDoorLock.Size = New System.Drawing.Size(288, 333)
        Me.grdMapMoDoorLock.TabIndex = 104
        Me.grdMapMoDoorLock.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapMoDoorLock})
        '
        'gvMapMoDoorLock
        '
        Me.gvMapMoDoorLock.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.Empty.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoDoorLock.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapMoDoorLock.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoDoorLock.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapMoDoorLock.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoDoorLock.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapMoDoorLock.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapMoDoorLock.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoDoorLock.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapMoDoorLock.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.OddRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapMoDoorLock.Appearance.Preview.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapMoDoorLock.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.Row.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.VertLine.Options.UseFont = True
        Me.gvMapMoDoorLock.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoorLock.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapMoDoorLock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn22, Me.GridColumn23})
        Me.gvMapMoDoorLock.GridControl = Me.grdMapMoDoorLock
        Me.gvMapMoDoorLock.Name = "gvMapMoDoorLock"
        Me.gvMapMoDoorLock.OptionsBehavior.Editable = False
        Me.gvMapMoDoorLock.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvMapMoDoorLock.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvMapMoDoorLock.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvMapMoDoorLock.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvMapMoDoorLock.OptionsView.ShowGroupPanel = False
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "GridColumn57"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 0
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "GridColumn58"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 1
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "GridColumn59"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 2
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "GridColumn60"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 3
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "GridColumn61"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 4
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "GridColumn62"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 5
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "GridColumn63"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 6
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "GridColumn64"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 7
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 8
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "GridColumn23"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 9
        '
        'cbeMapDefIconSize
        '
        Me.cbeMapDefIconSize.EditValue = "32 x 32"
        Me.cbeMapDefIconSize.Location = New System.Drawing.Point(111, 235)
        Me.cbeMapDefIconSize.Name = "cbeMapDefIconSize"
        Me.cbeMapDefIconSize.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefIconSize.Properties.Appearance.Options.UseFont = True
        Me.cbeMapDefIconSize.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefIconSize.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapDefIconSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapDefIconSize.Properties.Items.AddRange(New Object() {"24 x 24", "28 x 28", "32 x 32", "46 x 46", "52 x 52"})
        Me.cbeMapDefIconSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMapDefIconSize.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapDefIconSize.StyleController = Me.LayoutControl1
        Me.cbeMapDefIconSize.TabIndex = 234
        '
        'lblMapMoDesc
        '
        Me.lblMapMoDesc.Location = New System.Drawing.Point(24, 739)
        Me.lblMapMoDesc.Name = "lblMapMoDesc"
        Me.lblMapMoDesc.Size = New System.Drawing.Size(967, 14)
        Me.lblMapMoDesc.StyleController = Me.LayoutControl1
        Me.lblMapMoDesc.TabIndex = 233
        Me.lblMapMoDesc.Text = "* To control an item in the contents, Click the status to control in the contents" & _
            ". * To control an item on the graphic map, double-click the item to control on t" & _
            "he graphic map."
        '
        'grdMapMoDoor
        '
        Me.grdMapMoDoor.Location = New System.Drawing.Point(48, 378)
        Me.grdMapMoDoor.MainView = Me.gvMapMoDoor
        Me.grdMapMoDoor.Name = "grdMapMoDoor"
        Me.grdMapMoDoor.Size = New System.Drawing.Size(288, 333)
        Me.grdMapMoDoor.TabIndex = 103
        Me.grdMapMoDoor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapMoDoor})
        '
        'gvMapMoDoor
        '
        Me.gvMapMoDoor.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.Empty.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoDoor.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapMoDoor.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoDoor.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapMoDoor.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoDoor.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapMoDoor.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapMoDoor.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoDoor.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapMoDoor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.OddRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapMoDoor.Appearance.Preview.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapMoDoor.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.Row.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.VertLine.Options.UseFont = True
        Me.gvMapMoDoor.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoDoor.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapMoDoor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn57, Me.GridColumn58, Me.GridColumn59, Me.GridColumn60, Me.GridColumn61, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.GridColumn20, Me.GridColumn21})
        Me.gvMapMoDoor.GridControl = Me.grdMapMoDoor
        Me.gvMapMoDoor.Name = "gvMapMoDoor"
        Me.gvMapMoDoor.OptionsBehavior.Editable = False
        Me.gvMapMoDoor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvMapMoDoor.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvMapMoDoor.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvMapMoDoor.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvMapMoDoor.OptionsView.ShowGroupPanel = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn1"
        Me.GridColumn13.FieldName = "DeviceLocationArea"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "GridColumn2"
        Me.GridColumn14.FieldName = "DeviceLocationFloor"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "GridColumn3"
        Me.GridColumn15.FieldName = "DeviceName"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "GridColumn25"
        Me.GridColumn16.FieldName = "SystemWorkID"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn26"
        Me.GridColumn17.FieldName = "DeviceID"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 4
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn27"
        Me.GridColumn18.FieldName = "ItemID"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "GridColumn28"
        Me.GridColumn19.FieldName = "ItemType"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 6
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "GridColumn57"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 7
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "GridColumn58"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 8
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "GridColumn59"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 9
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "GridColumn60"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 10
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "GridColumn61"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 11
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "GridColumn62"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 12
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "GridColumn63"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 13
        '
        'GridColumn64
        '
        Me.GridColumn64.Caption = "GridColumn64"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 14
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "GridColumn20"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 15
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "GridColumn21"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 16
        '
        'lblMapDefDesc
        '
        Me.lblMapDefDesc.Location = New System.Drawing.Point(24, 739)
        Me.lblMapDefDesc.Name = "lblMapDefDesc"
        Me.lblMapDefDesc.Size = New System.Drawing.Size(1345, 14)
        Me.lblMapDefDesc.StyleController = Me.LayoutControl1
        Me.lblMapDefDesc.TabIndex = 232
        Me.lblMapDefDesc.Text = "* To add an icon on the graphic map, double-click the icon to add in the item list" & _
            ". * To remove an icon on the graphic map, double-click the icon to remove on the" & _
            " graphic map."
        '
        'grdMapDefInput
        '
        Me.grdMapDefInput.Location = New System.Drawing.Point(48, 360)
        Me.grdMapDefInput.MainView = Me.gvMapDefInput
        Me.grdMapDefInput.Name = "grdMapDefInput"
        Me.grdMapDefInput.Size = New System.Drawing.Size(288, 351)
        Me.grdMapDefInput.TabIndex = 103
        Me.grdMapDefInput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapDefInput})
        '
        'gvMapDefInput
        '
        Me.gvMapDefInput.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapDefInput.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapDefInput.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapDefInput.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapDefInput.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.Empty.Options.UseFont = True
        Me.gvMapDefInput.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefInput.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapDefInput.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapDefInput.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefInput.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapDefInput.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapDefInput.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapDefInput.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapDefInput.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapDefInput.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapDefInput.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapDefInput.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefInput.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapDefInput.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapDefInput.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapDefInput.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefInput.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapDefInput.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapDefInput.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapDefInput.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.OddRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapDefInput.Appearance.Preview.Options.UseFont = True
        Me.gvMapDefInput.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapDefInput.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.Row.Options.UseFont = True
        Me.gvMapDefInput.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapDefInput.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapDefInput.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.VertLine.Options.UseFont = True
        Me.gvMapDefInput.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefInput.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapDefInput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40})
        Me.gvMapDefInput.GridControl = Me.grdMapDefInput
        Me.gvMapDefInput.Name = "gvMapDefInput"
        Me.gvMapDefInput.OptionsBehavior.Editable = False
        Me.gvMapDefInput.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "GridColumn1"
        Me.GridColumn10.FieldName = "DeviceLocationArea"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "GridColumn2"
        Me.GridColumn11.FieldName = "DeviceLocationFloor"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "GridColumn3"
        Me.GridColumn12.FieldName = "DeviceName"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "GridColumn25"
        Me.GridColumn37.FieldName = "SystemWorkID"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 3
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "GridColumn26"
        Me.GridColumn38.FieldName = "DeviceID"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 4
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "GridColumn27"
        Me.GridColumn39.FieldName = "ItemID"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 5
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "GridColumn28"
        Me.GridColumn40.FieldName = "ItemType"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 6
        '
        'grdMapDefOutput
        '
        Me.grdMapDefOutput.Location = New System.Drawing.Point(48, 360)
        Me.grdMapDefOutput.MainView = Me.gvMapDefOutput
        Me.grdMapDefOutput.Name = "grdMapDefOutput"
        Me.grdMapDefOutput.Size = New System.Drawing.Size(288, 351)
        Me.grdMapDefOutput.TabIndex = 103
        Me.grdMapDefOutput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapDefOutput})
        '
        'gvMapDefOutput
        '
        Me.gvMapDefOutput.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.Empty.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefOutput.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapDefOutput.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefOutput.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapDefOutput.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefOutput.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapDefOutput.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapDefOutput.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefOutput.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapDefOutput.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.OddRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapDefOutput.Appearance.Preview.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapDefOutput.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.Row.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.VertLine.Options.UseFont = True
        Me.gvMapDefOutput.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefOutput.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapDefOutput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36})
        Me.gvMapDefOutput.GridControl = Me.grdMapDefOutput
        Me.gvMapDefOutput.Name = "gvMapDefOutput"
        Me.gvMapDefOutput.OptionsBehavior.Editable = False
        Me.gvMapDefOutput.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn1"
        Me.GridColumn7.FieldName = "DeviceLocationArea"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "GridColumn2"
        Me.GridColumn8.FieldName = "DeviceLocationFloor"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "GridColumn3"
        Me.GridColumn9.FieldName = "DeviceName"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "GridColumn25"
        Me.GridColumn33.FieldName = "SystemWorkID"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 3
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "GridColumn26"
        Me.GridColumn34.FieldName = "DeviceID"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 4
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "GridColumn27"
        Me.GridColumn35.FieldName = "ItemID"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 5
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "GridColumn28"
        Me.GridColumn36.FieldName = "ItemType"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 6
        '
        'grdMapDefDoorLock
        '
        Me.grdMapDefDoorLock.Location = New System.Drawing.Point(48, 360)
        Me.grdMapDefDoorLock.MainView = Me.gvMapDefDoorLock
        Me.grdMapDefDoorLock.Name = "grdMapDefDoorLock"
        Me.grdMapDefDoorLock.Size = New System.Drawing.Size(288, 351)
        Me.grdMapDefDoorLock.TabIndex = 103
        Me.grdMapDefDoorLock.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapDefDoorLock})
        '
        'gvMapDefDoorLock
        '
        Me.gvMapDefDoorLock.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.Empty.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefDoorLock.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapDefDoorLock.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefDoorLock.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapDefDoorLock.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.GroupButton.Options.UseFont = True
    End Sub

End Class
