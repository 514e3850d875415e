Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentOutputGroupEditors()
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riOSLOutputMode, Me.riOSLOutputONTime, Me.riOSLOutputOFFTime, Me.riOSLOutputOperationCount})
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.Size = New System.Drawing.Size(371, 200)
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.TabIndex = 261
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal})
        '
        'gvFuOutputSetUpOutputListOfOutputSetUpLocal
        '
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Empty.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.OddRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Preview.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.Row.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.VertLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn99, Me.GridColumn100, Me.GridColumn101, Me.GridColumn102, Me.GridColumn103, Me.GridColumn104, Me.GridColumn105})
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.GridControl = Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.Name = "gvFuOutputSetUpOutputListOfOutputSetUpLocal"
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal.OptionsView.ShowGroupPanel = False
        '
        'GridColumn99
        '
        Me.GridColumn99.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn99.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn99.AppearanceCell.Options.UseFont = True
        Me.GridColumn99.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn99.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn99.AppearanceHeader.Options.UseFont = True
        Me.GridColumn99.Caption = "GridColumn67"
        Me.GridColumn99.FieldName = "OutputName"
        Me.GridColumn99.Name = "GridColumn99"
        Me.GridColumn99.OptionsColumn.AllowEdit = False
        Me.GridColumn99.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn99.OptionsColumn.ReadOnly = True
        Me.GridColumn99.OptionsFilter.AllowFilter = False
        Me.GridColumn99.Visible = True
        Me.GridColumn99.VisibleIndex = 0
        '
        'GridColumn100
        '
        Me.GridColumn100.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn100.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn100.AppearanceCell.Options.UseFont = True
        Me.GridColumn100.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn100.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn100.AppearanceHeader.Options.UseFont = True
        Me.GridColumn100.Caption = "GridColumn8"
        Me.GridColumn100.FieldName = "OutputLocationArea"
        Me.GridColumn100.Name = "GridColumn100"
        Me.GridColumn100.OptionsColumn.AllowEdit = False
        Me.GridColumn100.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn100.OptionsColumn.ReadOnly = True
        Me.GridColumn100.OptionsFilter.AllowFilter = False
        Me.GridColumn100.Visible = True
        Me.GridColumn100.VisibleIndex = 1
        '
        'GridColumn101
        '
        Me.GridColumn101.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn101.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn101.AppearanceCell.Options.UseFont = True
        Me.GridColumn101.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn101.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn101.AppearanceHeader.Options.UseFont = True
        Me.GridColumn101.Caption = "GridColumn71"
        Me.GridColumn101.FieldName = "OutputLocationFloor"
        Me.GridColumn101.Name = "GridColumn101"
        Me.GridColumn101.OptionsColumn.AllowEdit = False
        Me.GridColumn101.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn101.OptionsColumn.ReadOnly = True
        Me.GridColumn101.OptionsFilter.AllowFilter = False
        Me.GridColumn101.Visible = True
        Me.GridColumn101.VisibleIndex = 2
        '
        'GridColumn102
        '
        Me.GridColumn102.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn102.AppearanceCell.Options.UseFont = True
        Me.GridColumn102.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn102.AppearanceHeader.Options.UseFont = True
        Me.GridColumn102.Caption = "GridColumn72"
        Me.GridColumn102.FieldName = "OutputMode"
        Me.GridColumn102.Name = "GridColumn102"
        Me.GridColumn102.Visible = True
        Me.GridColumn102.VisibleIndex = 3
        '
        'GridColumn103
        '
        Me.GridColumn103.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn103.AppearanceCell.Options.UseFont = True
        Me.GridColumn103.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn103.AppearanceHeader.Options.UseFont = True
        Me.GridColumn103.Caption = "GridColumn73"
        Me.GridColumn103.FieldName = "OutputONTime"
        Me.GridColumn103.Name = "GridColumn103"
        Me.GridColumn103.Visible = True
        Me.GridColumn103.VisibleIndex = 4
        '
        'GridColumn104
        '
        Me.GridColumn104.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn104.AppearanceCell.Options.UseFont = True
        Me.GridColumn104.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn104.AppearanceHeader.Options.UseFont = True
        Me.GridColumn104.Caption = "GridColumn74"
        Me.GridColumn104.FieldName = "OutputOFFTime"
        Me.GridColumn104.Name = "GridColumn104"
        Me.GridColumn104.Visible = True
        Me.GridColumn104.VisibleIndex = 5
        '
        'GridColumn105
        '
        Me.GridColumn105.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn105.AppearanceCell.Options.UseFont = True
        Me.GridColumn105.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn105.AppearanceHeader.Options.UseFont = True
        Me.GridColumn105.Caption = "GridColumn75"
        Me.GridColumn105.FieldName = "OutputOperationCount"
        Me.GridColumn105.Name = "GridColumn105"
        Me.GridColumn105.Visible = True
        Me.GridColumn105.VisibleIndex = 6
        '
        'riOSLOutputMode
        '
        Me.riOSLOutputMode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputMode.Appearance.Options.UseFont = True
        Me.riOSLOutputMode.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputMode.AppearanceDropDown.Options.UseFont = True
        Me.riOSLOutputMode.AutoHeight = False
        Me.riOSLOutputMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSLOutputMode.Name = "riOSLOutputMode"
        '
        'riOSLOutputONTime
        '
        Me.riOSLOutputONTime.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputONTime.Appearance.Options.UseFont = True
        Me.riOSLOutputONTime.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputONTime.AppearanceDropDown.Options.UseFont = True
        Me.riOSLOutputONTime.AutoHeight = False
        Me.riOSLOutputONTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSLOutputONTime.Name = "riOSLOutputONTime"
        '
        'riOSLOutputOFFTime
        '
        Me.riOSLOutputOFFTime.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputOFFTime.Appearance.Options.UseFont = True
        Me.riOSLOutputOFFTime.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputOFFTime.AppearanceDropDown.Options.UseFont = True
        Me.riOSLOutputOFFTime.AutoHeight = False
        Me.riOSLOutputOFFTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSLOutputOFFTime.Name = "riOSLOutputOFFTime"
        '
        'riOSLOutputOperationCount
        '
        Me.riOSLOutputOperationCount.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputOperationCount.Appearance.Options.UseFont = True
        Me.riOSLOutputOperationCount.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSLOutputOperationCount.AppearanceDropDown.Options.UseFont = True
        Me.riOSLOutputOperationCount.AutoHeight = False
        Me.riOSLOutputOperationCount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSLOutputOperationCount.Name = "riOSLOutputOperationCount"
        '
        'btFuOutputGroupOutputSetUpRemove
        '
        Me.btFuOutputGroupOutputSetUpRemove.Enabled = False
        Me.btFuOutputGroupOutputSetUpRemove.Location = New System.Drawing.Point(719, 384)
        Me.btFuOutputGroupOutputSetUpRemove.Name = "btFuOutputGroupOutputSetUpRemove"
        Me.btFuOutputGroupOutputSetUpRemove.Size = New System.Drawing.Size(30, 26)
        Me.btFuOutputGroupOutputSetUpRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuOutputGroupOutputSetUpRemove.TabIndex = 238
        Me.btFuOutputGroupOutputSetUpRemove.Text = "◀"
        '
        'btFuOutputGroupOutputSetUpAdd
        '
        Me.btFuOutputGroupOutputSetUpAdd.Enabled = False
        Me.btFuOutputGroupOutputSetUpAdd.Location = New System.Drawing.Point(719, 330)
        Me.btFuOutputGroupOutputSetUpAdd.Name = "btFuOutputGroupOutputSetUpAdd"
        Me.btFuOutputGroupOutputSetUpAdd.Size = New System.Drawing.Size(30, 26)
        Me.btFuOutputGroupOutputSetUpAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuOutputGroupOutputSetUpAdd.TabIndex = 237
        Me.btFuOutputGroupOutputSetUpAdd.Text = "▶"
        '
        'grdFuOutputGroupList
        '
        Me.grdFuOutputGroupList.Location = New System.Drawing.Point(765, 227)
        Me.grdFuOutputGroupList.MainView = Me.gvFuOutputGroupList
        Me.grdFuOutputGroupList.Name = "grdFuOutputGroupList"
        Me.grdFuOutputGroupList.Size = New System.Drawing.Size(371, 437)
        Me.grdFuOutputGroupList.TabIndex = 55
        Me.grdFuOutputGroupList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuOutputGroupList})
        '
        'gvFuOutputGroupList
        '
        Me.gvFuOutputGroupList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.Empty.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputGroupList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputGroupList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputGroupList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuOutputGroupList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputGroupList.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.OddRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuOutputGroupList.Appearance.Preview.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.Row.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFuOutputGroupList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.VertLine.Options.UseFont = True
        Me.gvFuOutputGroupList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuOutputGroupList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn98, Me.GridColumn108, Me.GridColumn110, Me.GridColumn111, Me.GridColumn112, Me.GridColumn113, Me.GridColumn114, Me.GridColumn115, Me.GridColumn118, Me.GridColumn119})
        Me.gvFuOutputGroupList.GridControl = Me.grdFuOutputGroupList
        Me.gvFuOutputGroupList.Name = "gvFuOutputGroupList"
        Me.gvFuOutputGroupList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuOutputGroupList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn98
        '
        Me.GridColumn98.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn98.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn98.AppearanceCell.Options.UseFont = True
        Me.GridColumn98.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn98.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn98.AppearanceHeader.Options.UseFont = True
        Me.GridColumn98.Caption = "GridColumn8"
        Me.GridColumn98.Name = "GridColumn98"
        Me.GridColumn98.OptionsFilter.AllowFilter = False
        Me.GridColumn98.Visible = True
        Me.GridColumn98.VisibleIndex = 0
        '
        'GridColumn108
        '
        Me.GridColumn108.Caption = "GridColumn108"
        Me.GridColumn108.Name = "GridColumn108"
        Me.GridColumn108.Visible = True
        Me.GridColumn108.VisibleIndex = 1
        '
        'GridColumn110
        '
        Me.GridColumn110.Caption = "GridColumn110"
        Me.GridColumn110.Name = "GridColumn110"
        Me.GridColumn110.Visible = True
        Me.GridColumn110.VisibleIndex = 2
        '
        'GridColumn111
        '
        Me.GridColumn111.Caption = "GridColumn111"
        Me.GridColumn111.Name = "GridColumn111"
        Me.GridColumn111.Visible = True
        Me.GridColumn111.VisibleIndex = 3
        '
        'GridColumn112
        '
        Me.GridColumn112.Caption = "GridColumn112"
        Me.GridColumn112.Name = "GridColumn112"
        Me.GridColumn112.Visible = True
        Me.GridColumn112.VisibleIndex = 4
        '
        'GridColumn113
        '
        Me.GridColumn113.Caption = "GridColumn113"
        Me.GridColumn113.Name = "GridColumn113"
        Me.GridColumn113.Visible = True
        Me.GridColumn113.VisibleIndex = 5
        '
        'GridColumn114
        '
        Me.GridColumn114.Caption = "GridColumn114"
        Me.GridColumn114.Name = "GridColumn114"
        Me.GridColumn114.Visible = True
        Me.GridColumn114.VisibleIndex = 6
        '
        'GridColumn115
        '
        Me.GridColumn115.Caption = "GridColumn115"
        Me.GridColumn115.Name = "GridColumn115"
        Me.GridColumn115.Visible = True
        Me.GridColumn115.VisibleIndex = 7
        '
        'GridColumn118
        '
        Me.GridColumn118.Caption = "GridColumn118"
        Me.GridColumn118.Name = "GridColumn118"
        Me.GridColumn118.Visible = True
        Me.GridColumn118.VisibleIndex = 8
        '
        'GridColumn119
        '
        Me.GridColumn119.Caption = "GridColumn119"
        Me.GridColumn119.Name = "GridColumn119"
        Me.GridColumn119.Visible = True
        Me.GridColumn119.VisibleIndex = 9
        '
        'grdFuOutputGroupReaderList
        '
        Me.grdFuOutputGroupReaderList.Location = New System.Drawing.Point(332, 227)
        Me.grdFuOutputGroupReaderList.MainView = Me.gvFuOutputGroupReaderList
        Me.grdFuOutputGroupReaderList.Name = "grdFuOutputGroupReaderList"
        Me.grdFuOutputGroupReaderList.Size = New System.Drawing.Size(183, 437)
        Me.grdFuOutputGroupReaderList.TabIndex = 55
        Me.grdFuOutputGroupReaderList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuOutputGroupReaderList})
        '
        'gvFuOutputGroupReaderList
        '
        Me.gvFuOutputGroupReaderList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.Empty.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputGroupReaderList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputGroupReaderList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupReaderList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupReaderList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputGroupReaderList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuOutputGroupReaderList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputGroupReaderList.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupReaderList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.OddRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuOutputGroupReaderList.Appearance.Preview.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.Row.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupReaderList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFuOutputGroupReaderList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.VertLine.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupReaderList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuOutputGroupReaderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn85, Me.GridColumn83, Me.GridColumn84, Me.GridColumn96, Me.GridColumn116, Me.GridColumn117})
        Me.gvFuOutputGroupReaderList.GridControl = Me.grdFuOutputGroupReaderList
        Me.gvFuOutputGroupReaderList.Name = "gvFuOutputGroupReaderList"
        Me.gvFuOutputGroupReaderList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuOutputGroupReaderList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn85
        '
        Me.GridColumn85.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn85.AppearanceCell.Options.UseFont = True
        Me.GridColumn85.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn85.AppearanceHeader.Options.UseFont = True
        Me.GridColumn85.Caption = "GridColumn8"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.OptionsFilter.AllowFilter = False
        Me.GridColumn85.Visible = True
        Me.GridColumn85.VisibleIndex = 0
        '
        'GridColumn83
        '
        Me.GridColumn83.Caption = "GridColumn83"
        Me.GridColumn83.Name = "GridColumn83"
        Me.GridColumn83.Visible = True
        Me.GridColumn83.VisibleIndex = 1
        '
        'GridColumn84
        '
        Me.GridColumn84.Caption = "GridColumn84"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 2
        '
        'GridColumn96
        '
        Me.GridColumn96.Caption = "GridColumn96"
        Me.GridColumn96.Name = "GridColumn96"
        Me.GridColumn96.Visible = True
        Me.GridColumn96.VisibleIndex = 3
        '
        'GridColumn116
        '
        Me.GridColumn116.Caption = "GridColumn116"
        Me.GridColumn116.Name = "GridColumn116"
        Me.GridColumn116.Visible = True
        Me.GridColumn116.VisibleIndex = 4
        '
        'GridColumn117
        '
        Me.GridColumn117.Caption = "GridColumn117"
        Me.GridColumn117.Name = "GridColumn117"
        Me.GridColumn117.Visible = True
        Me.GridColumn117.VisibleIndex = 5
        '
        'txtFuOutputGroupName
        '
        Me.txtFuOutputGroupName.Location = New System.Drawing.Point(491, 150)
        Me.txtFuOutputGroupName.Name = "txtFuOutputGroupName"
        Me.txtFuOutputGroupName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuOutputGroupName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtFuOutputGroupName.Properties.Appearance.Options.UseFont = True
        Me.txtFuOutputGroupName.Properties.Appearance.Options.UseForeColor = True
        Me.txtFuOutputGroupName.Properties.MaxLength = 50
        Me.txtFuOutputGroupName.Size = New System.Drawing.Size(645, 20)
        Me.txtFuOutputGroupName.StyleController = Me.LayoutControlDeviceManagement
        Me.txtFuOutputGroupName.TabIndex = 30
        '
        'btnFuOutputGroupDelete
        '
        Me.btnFuOutputGroupDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFuOutputGroupDelete.Appearance.Options.UseFont = True
        Me.btnFuOutputGroupDelete.Location = New System.Drawing.Point(953, 80)
        Me.btnFuOutputGroupDelete.Name = "btnFuOutputGroupDelete"
        Me.btnFuOutputGroupDelete.Size = New System.Drawing.Size(195, 44)
        Me.btnFuOutputGroupDelete.StyleController = Me.LayoutControlDeviceManagement
        Me.btnFuOutputGroupDelete.TabIndex = 235
        Me.btnFuOutputGroupDelete.Text = "Delete"
        '
        'btnFuOutputGroupSave
        '
        Me.btnFuOutputGroupSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFuOutputGroupSave.Appearance.Options.UseFont = True
        Me.btnFuOutputGroupSave.Location = New System.Drawing.Point(753, 80)
        Me.btnFuOutputGroupSave.Name = "btnFuOutputGroupSave"
        Me.btnFuOutputGroupSave.Size = New System.Drawing.Size(196, 44)
        Me.btnFuOutputGroupSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btnFuOutputGroupSave.TabIndex = 234
        Me.btnFuOutputGroupSave.Text = "Save"
        '
        'cmbFuOutputGroupCode
        '
        Me.cmbFuOutputGroupCode.Location = New System.Drawing.Point(491, 92)
        Me.cmbFuOutputGroupCode.Name = "cmbFuOutputGroupCode"
        Me.cmbFuOutputGroupCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFuOutputGroupCode.Properties.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.cmbFuOutputGroupCode.Properties.Appearance.Options.UseFont = True
        Me.cmbFuOutputGroupCode.Properties.Appearance.Options.UseForeColor = True
        Me.cmbFuOutputGroupCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFuOutputGroupCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbFuOutputGroupCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFuOutputGroupCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFuOutputGroupCode.Size = New System.Drawing.Size(246, 20)
        Me.cmbFuOutputGroupCode.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbFuOutputGroupCode.TabIndex = 233
        '
        'lblFuOutputGroupList
        '
        Me.lblFuOutputGroupList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuOutputGroupList.Location = New System.Drawing.Point(48, 92)
        Me.lblFuOutputGroupList.Name = "lblFuOutputGroupList"
        Me.lblFuOutputGroupList.Size = New System.Drawing.Size(249, 13)
        Me.lblFuOutputGroupList.StyleController = Me.LayoutControlDeviceManagement
        Me.lblFuOutputGroupList.TabIndex = 260
        Me.lblFuOutputGroupList.Text = "Output Group List"
        '
        'tvwFuOutputGroupList
        '
        Me.tvwFuOutputGroupList.HideSelection = False
        Me.tvwFuOutputGroupList.Indent = 22
        Me.tvwFuOutputGroupList.ItemHeight = 19
        Me.tvwFuOutputGroupList.LineColor = System.Drawing.Color.DodgerBlue
        Me.tvwFuOutputGroupList.Location = New System.Drawing.Point(48, 109)
        Me.tvwFuOutputGroupList.Name = "tvwFuOutputGroupList"
        Me.tvwFuOutputGroupList.Size = New System.Drawing.Size(249, 555)
        Me.tvwFuOutputGroupList.TabIndex = 239
        Me.tvwFuOutputGroupList.TabStop = False
    End Sub
End Class
