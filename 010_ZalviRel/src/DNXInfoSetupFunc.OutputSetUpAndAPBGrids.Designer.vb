Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: 次のプロシージャは Windows フォーム デザイナーで必要です
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentOutputSetUpAndAPBGrids()

        'lblFuOutputSetUpList
        '
        Me.lblFuOutputSetUpList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.lblFuOutputSetUpList.Location = New System.Drawing.Point(48, 92)
        Me.lblFuOutputSetUpList.Name = "lblFuOutputSetUpList"
        Me.lblFuOutputSetUpList.Size = New System.Drawing.Size(249, 13)
        Me.lblFuOutputSetUpList.StyleController = Me.LayoutControlDeviceManagement
        Me.lblFuOutputSetUpList.TabIndex = 259
        Me.lblFuOutputSetUpList.Text = "Output Set Up List"
        '
        'grdFuOutputSetUpOutputListOfOutputSetUpGlobal
        '
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.Location = New System.Drawing.Point(765, 474)
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.MainView = Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.Name = "grdFuOutputSetUpOutputListOfOutputSetUpGlobal"
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riOSGOutputMode, Me.riOSGOutputONTime, Me.riOSGOutputOFFTime, Me.riOSGOutputOperationCount})
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.Size = New System.Drawing.Size(371, 190)
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.TabIndex = 257
        Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal})
        '
        'gvFuOutputSetUpOutputListOfOutputSetUpGlobal
        '
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Empty.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.OddRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Preview.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.Row.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.VertLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn89, Me.GridColumn90, Me.GridColumn91, Me.GridColumn92, Me.GridColumn93, Me.GridColumn94, Me.GridColumn95})
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.GridControl = Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.Name = "gvFuOutputSetUpOutputListOfOutputSetUpGlobal"
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal.OptionsView.ShowGroupPanel = False
        '
        'GridColumn89
        '
        Me.GridColumn89.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn89.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn89.AppearanceCell.Options.UseFont = True
        Me.GridColumn89.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn89.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn89.AppearanceHeader.Options.UseFont = True
        Me.GridColumn89.Caption = "GridColumn67"
        Me.GridColumn89.FieldName = "OutputName"
        Me.GridColumn89.Name = "GridColumn89"
        Me.GridColumn89.OptionsColumn.AllowEdit = False
        Me.GridColumn89.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn89.OptionsColumn.ReadOnly = True
        Me.GridColumn89.OptionsFilter.AllowFilter = False
        Me.GridColumn89.Visible = True
        Me.GridColumn89.VisibleIndex = 0
        '
        'GridColumn90
        '
        Me.GridColumn90.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn90.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn90.AppearanceCell.Options.UseFont = True
        Me.GridColumn90.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn90.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn90.AppearanceHeader.Options.UseFont = True
        Me.GridColumn90.Caption = "GridColumn8"
        Me.GridColumn90.FieldName = "OutputLocationArea"
        Me.GridColumn90.Name = "GridColumn90"
        Me.GridColumn90.OptionsColumn.AllowEdit = False
        Me.GridColumn90.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn90.OptionsColumn.ReadOnly = True
        Me.GridColumn90.OptionsFilter.AllowFilter = False
        Me.GridColumn90.Visible = True
        Me.GridColumn90.VisibleIndex = 1
        '
        'GridColumn91
        '
        Me.GridColumn91.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn91.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn91.AppearanceCell.Options.UseFont = True
        Me.GridColumn91.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn91.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn91.AppearanceHeader.Options.UseFont = True
        Me.GridColumn91.Caption = "GridColumn71"
        Me.GridColumn91.FieldName = "OutputLocationFloor"
        Me.GridColumn91.Name = "GridColumn91"
        Me.GridColumn91.OptionsColumn.AllowEdit = False
        Me.GridColumn91.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn91.OptionsColumn.ReadOnly = True
        Me.GridColumn91.OptionsFilter.AllowFilter = False
        Me.GridColumn91.Visible = True
        Me.GridColumn91.VisibleIndex = 2
        '
        'GridColumn92
        '
        Me.GridColumn92.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn92.AppearanceCell.Options.UseFont = True
        Me.GridColumn92.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn92.AppearanceHeader.Options.UseFont = True
        Me.GridColumn92.Caption = "GridColumn72"
        Me.GridColumn92.FieldName = "OutputMode"
        Me.GridColumn92.Name = "GridColumn92"
        Me.GridColumn92.Visible = True
        Me.GridColumn92.VisibleIndex = 3
        '
        'GridColumn93
        '
        Me.GridColumn93.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn93.AppearanceCell.Options.UseFont = True
        Me.GridColumn93.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn93.AppearanceHeader.Options.UseFont = True
        Me.GridColumn93.Caption = "GridColumn73"
        Me.GridColumn93.FieldName = "OutputONTime"
        Me.GridColumn93.Name = "GridColumn93"
        Me.GridColumn93.Visible = True
        Me.GridColumn93.VisibleIndex = 4
        '
        'GridColumn94
        '
        Me.GridColumn94.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn94.AppearanceCell.Options.UseFont = True
        Me.GridColumn94.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn94.AppearanceHeader.Options.UseFont = True
        Me.GridColumn94.Caption = "GridColumn74"
        Me.GridColumn94.FieldName = "OutputOFFTime"
        Me.GridColumn94.Name = "GridColumn94"
        Me.GridColumn94.Visible = True
        Me.GridColumn94.VisibleIndex = 5
        '
        'GridColumn95
        '
        Me.GridColumn95.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn95.AppearanceCell.Options.UseFont = True
        Me.GridColumn95.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn95.AppearanceHeader.Options.UseFont = True
        Me.GridColumn95.Caption = "GridColumn75"
        Me.GridColumn95.FieldName = "OutputOperationCount"
        Me.GridColumn95.Name = "GridColumn95"
        Me.GridColumn95.Visible = True
        Me.GridColumn95.VisibleIndex = 6
        '
        'riOSGOutputMode
        '
        Me.riOSGOutputMode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputMode.Appearance.Options.UseFont = True
        Me.riOSGOutputMode.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputMode.AppearanceDropDown.Options.UseFont = True
        Me.riOSGOutputMode.AutoHeight = False
        Me.riOSGOutputMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSGOutputMode.Name = "riOSGOutputMode"
        '
        'riOSGOutputONTime
        '
        Me.riOSGOutputONTime.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputONTime.Appearance.Options.UseFont = True
        Me.riOSGOutputONTime.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputONTime.AppearanceDropDown.Options.UseFont = True
        Me.riOSGOutputONTime.AutoHeight = False
        Me.riOSGOutputONTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSGOutputONTime.Name = "riOSGOutputONTime"
        '
        'riOSGOutputOFFTime
        '
        Me.riOSGOutputOFFTime.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputOFFTime.Appearance.Options.UseFont = True
        Me.riOSGOutputOFFTime.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputOFFTime.AppearanceDropDown.Options.UseFont = True
        Me.riOSGOutputOFFTime.AutoHeight = False
        Me.riOSGOutputOFFTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSGOutputOFFTime.Name = "riOSGOutputOFFTime"
        '
        'riOSGOutputOperationCount
        '
        Me.riOSGOutputOperationCount.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputOperationCount.Appearance.Options.UseFont = True
        Me.riOSGOutputOperationCount.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.riOSGOutputOperationCount.AppearanceDropDown.Options.UseFont = True
        Me.riOSGOutputOperationCount.AutoHeight = False
        Me.riOSGOutputOperationCount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riOSGOutputOperationCount.Name = "riOSGOutputOperationCount"
        '
        'grdFuOutputSetUpOutputList
        '
        Me.grdFuOutputSetUpOutputList.Location = New System.Drawing.Point(332, 227)
        Me.grdFuOutputSetUpOutputList.MainView = Me.gvFuOutputSetUpOutputList
        Me.grdFuOutputSetUpOutputList.Name = "grdFuOutputSetUpOutputList"
        Me.grdFuOutputSetUpOutputList.Size = New System.Drawing.Size(371, 437)
        Me.grdFuOutputSetUpOutputList.TabIndex = 54
        Me.grdFuOutputSetUpOutputList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuOutputSetUpOutputList})
        '
        'gvFuOutputSetUpOutputList
        '
        Me.gvFuOutputSetUpOutputList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.Empty.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputSetUpOutputList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputSetUpOutputList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputSetUpOutputList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuOutputSetUpOutputList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputSetUpOutputList.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.OddRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuOutputSetUpOutputList.Appearance.Preview.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.Row.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputSetUpOutputList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFuOutputSetUpOutputList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.VertLine.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputSetUpOutputList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuOutputSetUpOutputList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn86, Me.GridColumn87, Me.GridColumn88})
        Me.gvFuOutputSetUpOutputList.GridControl = Me.grdFuOutputSetUpOutputList
        Me.gvFuOutputSetUpOutputList.Name = "gvFuOutputSetUpOutputList"
        Me.gvFuOutputSetUpOutputList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuOutputSetUpOutputList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn86
        '
        Me.GridColumn86.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn86.AppearanceCell.Options.UseFont = True
        Me.GridColumn86.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn86.AppearanceHeader.Options.UseFont = True
        Me.GridColumn86.Caption = "GridColumn66"
        Me.GridColumn86.FieldName = "OutputName"
        Me.GridColumn86.Name = "GridColumn86"
        Me.GridColumn86.Visible = True
        Me.GridColumn86.VisibleIndex = 0
        '
        'GridColumn87
        '
        Me.GridColumn87.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn87.AppearanceCell.Options.UseFont = True
        Me.GridColumn87.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn87.AppearanceHeader.Options.UseFont = True
        Me.GridColumn87.Caption = "GridColumn7"
        Me.GridColumn87.FieldName = "OutputLocationArea"
        Me.GridColumn87.Name = "GridColumn87"
        Me.GridColumn87.OptionsFilter.AllowFilter = False
        Me.GridColumn87.Visible = True
        Me.GridColumn87.VisibleIndex = 1
        '
        'GridColumn88
        '
        Me.GridColumn88.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn88.AppearanceCell.Options.UseFont = True
        Me.GridColumn88.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn88.AppearanceHeader.Options.UseFont = True
        Me.GridColumn88.Caption = "GridColumn8"
        Me.GridColumn88.FieldName = "OutputLocationFloor"
        Me.GridColumn88.Name = "GridColumn88"
        Me.GridColumn88.OptionsFilter.AllowFilter = False
        Me.GridColumn88.Visible = True
        Me.GridColumn88.VisibleIndex = 2
        '
        'btFuOutputSetUpOutputRemove
        '
        Me.btFuOutputSetUpOutputRemove.Enabled = False
        Me.btFuOutputSetUpOutputRemove.Location = New System.Drawing.Point(719, 569)
        Me.btFuOutputSetUpOutputRemove.Name = "btFuOutputSetUpOutputRemove"
        Me.btFuOutputSetUpOutputRemove.Size = New System.Drawing.Size(30, 26)
        Me.btFuOutputSetUpOutputRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuOutputSetUpOutputRemove.TabIndex = 237
        Me.btFuOutputSetUpOutputRemove.Text = "◀"
        '
        'btFuOutputSetUpOutputAdd
        '
        Me.btFuOutputSetUpOutputAdd.Enabled = False
        Me.btFuOutputSetUpOutputAdd.Location = New System.Drawing.Point(719, 515)
        Me.btFuOutputSetUpOutputAdd.Name = "btFuOutputSetUpOutputAdd"
        Me.btFuOutputSetUpOutputAdd.Size = New System.Drawing.Size(30, 26)
        Me.btFuOutputSetUpOutputAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuOutputSetUpOutputAdd.TabIndex = 236
        Me.btFuOutputSetUpOutputAdd.Text = "▶"
        '
        'txtFuOutputSetUpName
        '
        Me.txtFuOutputSetUpName.Location = New System.Drawing.Point(912, 150)
        Me.txtFuOutputSetUpName.Name = "txtFuOutputSetUpName"
        Me.txtFuOutputSetUpName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuOutputSetUpName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtFuOutputSetUpName.Properties.Appearance.Options.UseFont = True
        Me.txtFuOutputSetUpName.Properties.Appearance.Options.UseForeColor = True
        Me.txtFuOutputSetUpName.Properties.MaxLength = 50
        Me.txtFuOutputSetUpName.Size = New System.Drawing.Size(224, 20)
        Me.txtFuOutputSetUpName.StyleController = Me.LayoutControlDeviceManagement
        Me.txtFuOutputSetUpName.TabIndex = 29
        '
        'btnFuOutputSetUpDelete
        '
        Me.btnFuOutputSetUpDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFuOutputSetUpDelete.Appearance.Options.UseFont = True
        Me.btnFuOutputSetUpDelete.Location = New System.Drawing.Point(953, 80)
        Me.btnFuOutputSetUpDelete.Name = "btnFuOutputSetUpDelete"
        Me.btnFuOutputSetUpDelete.Size = New System.Drawing.Size(195, 44)
        Me.btnFuOutputSetUpDelete.StyleController = Me.LayoutControlDeviceManagement
        Me.btnFuOutputSetUpDelete.TabIndex = 234
        Me.btnFuOutputSetUpDelete.Text = "Delete"
        '
        'btnFuOutputSetUpSave
        '
        Me.btnFuOutputSetUpSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFuOutputSetUpSave.Appearance.Options.UseFont = True
        Me.btnFuOutputSetUpSave.Location = New System.Drawing.Point(753, 80)
        Me.btnFuOutputSetUpSave.Name = "btnFuOutputSetUpSave"
        Me.btnFuOutputSetUpSave.Size = New System.Drawing.Size(196, 44)
        Me.btnFuOutputSetUpSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btnFuOutputSetUpSave.TabIndex = 233
        Me.btnFuOutputSetUpSave.Text = "Save"
        '
        'cmbFuOutputSetUpCode
        '
        Me.cmbFuOutputSetUpCode.Enabled = False
        Me.cmbFuOutputSetUpCode.Location = New System.Drawing.Point(491, 150)
        Me.cmbFuOutputSetUpCode.Name = "cmbFuOutputSetUpCode"
        Me.cmbFuOutputSetUpCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFuOutputSetUpCode.Properties.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.cmbFuOutputSetUpCode.Properties.Appearance.Options.UseFont = True
        Me.cmbFuOutputSetUpCode.Properties.Appearance.Options.UseForeColor = True
        Me.cmbFuOutputSetUpCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFuOutputSetUpCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbFuOutputSetUpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFuOutputSetUpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFuOutputSetUpCode.Size = New System.Drawing.Size(246, 20)
        Me.cmbFuOutputSetUpCode.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbFuOutputSetUpCode.TabIndex = 232
        '
        'tvwFuOutputSetUpList
        '
        Me.tvwFuOutputSetUpList.HideSelection = False
        Me.tvwFuOutputSetUpList.Indent = 22
        Me.tvwFuOutputSetUpList.ItemHeight = 19
        Me.tvwFuOutputSetUpList.LineColor = System.Drawing.Color.DodgerBlue
        Me.tvwFuOutputSetUpList.Location = New System.Drawing.Point(48, 109)
        Me.tvwFuOutputSetUpList.Name = "tvwFuOutputSetUpList"
        Me.tvwFuOutputSetUpList.Size = New System.Drawing.Size(249, 555)
        Me.tvwFuOutputSetUpList.TabIndex = 238
        Me.tvwFuOutputSetUpList.TabStop = False
        '
        'btFuGAPBDenyReaderRemove
        '
        Me.btFuGAPBDenyReaderRemove.Location = New System.Drawing.Point(730, 541)
        Me.btFuGAPBDenyReaderRemove.Name = "btFuGAPBDenyReaderRemove"
        Me.btFuGAPBDenyReaderRemove.Size = New System.Drawing.Size(30, 26)
        Me.btFuGAPBDenyReaderRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGAPBDenyReaderRemove.TabIndex = 235
        Me.btFuGAPBDenyReaderRemove.Text = "◀"
        '
        'btFuGAPBDenyReaderAdd
        '
        Me.btFuGAPBDenyReaderAdd.Location = New System.Drawing.Point(730, 487)
        Me.btFuGAPBDenyReaderAdd.Name = "btFuGAPBDenyReaderAdd"
        Me.btFuGAPBDenyReaderAdd.Size = New System.Drawing.Size(30, 26)
        Me.btFuGAPBDenyReaderAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGAPBDenyReaderAdd.TabIndex = 234
        Me.btFuGAPBDenyReaderAdd.Text = "▶"
        '
        'grdFuGAPBPermitReaders
        '
        Me.grdFuGAPBPermitReaders.Location = New System.Drawing.Point(776, 135)
        Me.grdFuGAPBPermitReaders.MainView = Me.gvFuGAPBPermitReaders
        Me.grdFuGAPBPermitReaders.Name = "grdFuGAPBPermitReaders"
        Me.grdFuGAPBPermitReaders.Size = New System.Drawing.Size(372, 235)
        Me.grdFuGAPBPermitReaders.TabIndex = 243
        Me.grdFuGAPBPermitReaders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuGAPBPermitReaders})
        '
        'gvFuGAPBPermitReaders
        '
        Me.gvFuGAPBPermitReaders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn77, Me.GridColumn78, Me.GridColumn79, Me.GridColumn80})
        Me.gvFuGAPBPermitReaders.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGAPBPermitReaders.GridControl = Me.grdFuGAPBPermitReaders
        Me.gvFuGAPBPermitReaders.Name = "gvFuGAPBPermitReaders"
        Me.gvFuGAPBPermitReaders.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGAPBPermitReaders.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGAPBPermitReaders.OptionsBehavior.Editable = False
        Me.gvFuGAPBPermitReaders.OptionsSelection.MultiSelect = True
        Me.gvFuGAPBPermitReaders.OptionsView.ShowGroupPanel = False
        '
        'GridColumn77
        '
        Me.GridColumn77.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn77.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn77.AppearanceCell.Options.UseFont = True
        Me.GridColumn77.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn77.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn77.AppearanceHeader.Options.UseFont = True
        Me.GridColumn77.Caption = "GridColumn11"
        Me.GridColumn77.FieldName = "DoorName"
        Me.GridColumn77.Name = "GridColumn77"
        Me.GridColumn77.OptionsFilter.AllowFilter = False
        Me.GridColumn77.Visible = True
        Me.GridColumn77.VisibleIndex = 0
        '
        'GridColumn78
        '
        Me.GridColumn78.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn78.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn78.AppearanceCell.Options.UseFont = True
        Me.GridColumn78.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn78.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn78.AppearanceHeader.Options.UseFont = True
        Me.GridColumn78.Caption = "GridColumn12"
        Me.GridColumn78.FieldName = "ReaderName"
        Me.GridColumn78.Name = "GridColumn78"
        Me.GridColumn78.Visible = True
        Me.GridColumn78.VisibleIndex = 1
        '
        'GridColumn79
        '
        Me.GridColumn79.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn79.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn79.AppearanceCell.Options.UseFont = True
        Me.GridColumn79.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn79.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn79.AppearanceHeader.Options.UseFont = True
        Me.GridColumn79.Caption = "GridColumn13"
        Me.GridColumn79.FieldName = "DoorLocationArea"
        Me.GridColumn79.Name = "GridColumn79"
        Me.GridColumn79.Visible = True
        Me.GridColumn79.VisibleIndex = 2
        '
        'GridColumn80
        '
        Me.GridColumn80.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn80.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn80.AppearanceCell.Options.UseFont = True
        Me.GridColumn80.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn80.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn80.AppearanceHeader.Options.UseFont = True
        Me.GridColumn80.Caption = "GridColumn14"
        Me.GridColumn80.FieldName = "DoorLocationFloor"
        Me.GridColumn80.Name = "GridColumn80"
        Me.GridColumn80.Visible = True
        Me.GridColumn80.VisibleIndex = 3
        '
        'btInputRelationOutputRemove
        '
        Me.btInputRelationOutputRemove.Location = New System.Drawing.Point(730, 373)
        Me.btInputRelationOutputRemove.Name = "btInputRelationOutputRemove"
        Me.btInputRelationOutputRemove.Size = New System.Drawing.Size(30, 26)
        Me.btInputRelationOutputRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btInputRelationOutputRemove.TabIndex = 236
        Me.btInputRelationOutputRemove.Text = "◀"
        '
        'btInputRelationOutputAdd
        '
        Me.btInputRelationOutputAdd.Location = New System.Drawing.Point(730, 319)
        Me.btInputRelationOutputAdd.Name = "btInputRelationOutputAdd"
        Me.btInputRelationOutputAdd.Size = New System.Drawing.Size(30, 26)
        Me.btInputRelationOutputAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btInputRelationOutputAdd.TabIndex = 235
        Me.btInputRelationOutputAdd.Text = "▶"
        '
        'grdFuInputRelationOutputListOfOutputGroup
        '
        Me.grdFuInputRelationOutputListOfOutputGroup.Location = New System.Drawing.Point(776, 217)
        Me.grdFuInputRelationOutputListOfOutputGroup.MainView = Me.gvFuInputRelationOutputListOfOutputGroup
        Me.grdFuInputRelationOutputListOfOutputGroup.Name = "grdFuInputRelationOutputListOfOutputGroup"
        Me.grdFuInputRelationOutputListOfOutputGroup.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riIROutputMode, Me.riIROutputONTime, Me.riIROutputOFFTime, Me.riIROutputOperationCount})
        Me.grdFuInputRelationOutputListOfOutputGroup.Size = New System.Drawing.Size(372, 459)
        Me.grdFuInputRelationOutputListOfOutputGroup.TabIndex = 52
        Me.grdFuInputRelationOutputListOfOutputGroup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuInputRelationOutputListOfOutputGroup})
        '
        'gvFuInputRelationOutputListOfOutputGroup
        '
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuInputRelationOutputListOfOutputGroup.Appearance.CustomizationFormHint.Options.UseFont = True
    End Sub

End Class
