Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentFireArmDisarmAPBEditors()

        '
        'GridColumn67
        '
        Me.GridColumn67.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn67.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn67.AppearanceCell.Options.UseFont = True
        Me.GridColumn67.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn67.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn67.AppearanceHeader.Options.UseFont = True
        Me.GridColumn67.Caption = "GridColumn67"
        Me.GridColumn67.FieldName = "OutputName"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.OptionsColumn.AllowEdit = False
        Me.GridColumn67.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn67.OptionsColumn.ReadOnly = True
        Me.GridColumn67.OptionsFilter.AllowFilter = False
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 0
        '
        'GridColumn64
        '
        Me.GridColumn64.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn64.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn64.AppearanceCell.Options.UseFont = True
        Me.GridColumn64.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn64.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn64.AppearanceHeader.Options.UseFont = True
        Me.GridColumn64.Caption = "GridColumn8"
        Me.GridColumn64.FieldName = "OutputLocationArea"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.OptionsColumn.AllowEdit = False
        Me.GridColumn64.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn64.OptionsColumn.ReadOnly = True
        Me.GridColumn64.OptionsFilter.AllowFilter = False
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 1
        '
        'GridColumn65
        '
        Me.GridColumn65.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn65.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn65.AppearanceCell.Options.UseFont = True
        Me.GridColumn65.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn65.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn65.AppearanceHeader.Options.UseFont = True
        Me.GridColumn65.Caption = "GridColumn9"
        Me.GridColumn65.FieldName = "OutputLocationFloor"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.OptionsColumn.AllowEdit = False
        Me.GridColumn65.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn65.OptionsColumn.ReadOnly = True
        Me.GridColumn65.OptionsFilter.AllowFilter = False
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 2
        '
        'grdFuDoorLockListInFireDoorGroupSetting
        '
        Me.grdFuDoorLockListInFireDoorGroupSetting.Location = New System.Drawing.Point(343, 217)
        Me.grdFuDoorLockListInFireDoorGroupSetting.MainView = Me.gvFuDoorLockListInFireDoorGroupSetting
        Me.grdFuDoorLockListInFireDoorGroupSetting.Name = "grdFuDoorLockListInFireDoorGroupSetting"
        Me.grdFuDoorLockListInFireDoorGroupSetting.Size = New System.Drawing.Size(371, 459)
        Me.grdFuDoorLockListInFireDoorGroupSetting.TabIndex = 52
        Me.grdFuDoorLockListInFireDoorGroupSetting.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuDoorLockListInFireDoorGroupSetting})
        '
        'gvFuDoorLockListInFireDoorGroupSetting
        '
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Empty.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.OddRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Preview.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.Row.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.VertLine.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuDoorLockListInFireDoorGroupSetting.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuDoorLockListInFireDoorGroupSetting.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn66, Me.GridColumn61, Me.GridColumn62})
        Me.gvFuDoorLockListInFireDoorGroupSetting.GridControl = Me.grdFuDoorLockListInFireDoorGroupSetting
        Me.gvFuDoorLockListInFireDoorGroupSetting.Name = "gvFuDoorLockListInFireDoorGroupSetting"
        Me.gvFuDoorLockListInFireDoorGroupSetting.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuDoorLockListInFireDoorGroupSetting.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFuDoorLockListInFireDoorGroupSetting.OptionsView.ShowGroupPanel = False
        '
        'GridColumn66
        '
        Me.GridColumn66.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn66.AppearanceCell.Options.UseFont = True
        Me.GridColumn66.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn66.AppearanceHeader.Options.UseFont = True
        Me.GridColumn66.Caption = "GridColumn66"
        Me.GridColumn66.FieldName = "OutputName"
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 0
        '
        'GridColumn61
        '
        Me.GridColumn61.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn61.AppearanceCell.Options.UseFont = True
        Me.GridColumn61.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn61.AppearanceHeader.Options.UseFont = True
        Me.GridColumn61.Caption = "GridColumn7"
        Me.GridColumn61.FieldName = "OutputLocationArea"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.OptionsFilter.AllowFilter = False
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 1
        '
        'GridColumn62
        '
        Me.GridColumn62.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn62.AppearanceCell.Options.UseFont = True
        Me.GridColumn62.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn62.AppearanceHeader.Options.UseFont = True
        Me.GridColumn62.Caption = "GridColumn8"
        Me.GridColumn62.FieldName = "OutputLocationFloor"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn62.OptionsFilter.AllowFilter = False
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 2
        '
        'btnFireDoorLockGroupSave
        '
        Me.btnFireDoorLockGroupSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFireDoorLockGroupSave.Appearance.Options.UseFont = True
        Me.btnFireDoorLockGroupSave.Location = New System.Drawing.Point(764, 46)
        Me.btnFireDoorLockGroupSave.Name = "btnFireDoorLockGroupSave"
        Me.btnFireDoorLockGroupSave.Size = New System.Drawing.Size(196, 44)
        Me.btnFireDoorLockGroupSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btnFireDoorLockGroupSave.TabIndex = 27
        Me.btnFireDoorLockGroupSave.Text = "저장"
        '
        'txtFireDoorLockGroupName
        '
        Me.txtFireDoorLockGroupName.Location = New System.Drawing.Point(502, 116)
        Me.txtFireDoorLockGroupName.Name = "txtFireDoorLockGroupName"
        Me.txtFireDoorLockGroupName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFireDoorLockGroupName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtFireDoorLockGroupName.Properties.Appearance.Options.UseFont = True
        Me.txtFireDoorLockGroupName.Properties.Appearance.Options.UseForeColor = True
        Me.txtFireDoorLockGroupName.Properties.MaxLength = 50
        Me.txtFireDoorLockGroupName.Size = New System.Drawing.Size(646, 20)
        Me.txtFireDoorLockGroupName.StyleController = Me.LayoutControlDeviceManagement
        Me.txtFireDoorLockGroupName.TabIndex = 27
        '
        'cmbFireInputDevice
        '
        Me.cmbFireInputDevice.Location = New System.Drawing.Point(502, 140)
        Me.cmbFireInputDevice.Name = "cmbFireInputDevice"
        Me.cmbFireInputDevice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFireInputDevice.Properties.Appearance.Options.UseFont = True
        Me.cmbFireInputDevice.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFireInputDevice.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbFireInputDevice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFireInputDevice.Properties.DropDownRows = 12
        Me.cmbFireInputDevice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFireInputDevice.Size = New System.Drawing.Size(646, 20)
        Me.cmbFireInputDevice.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbFireInputDevice.TabIndex = 54
        '
        'cmbFireGroupCode
        '
        Me.cmbFireGroupCode.Location = New System.Drawing.Point(502, 58)
        Me.cmbFireGroupCode.Name = "cmbFireGroupCode"
        Me.cmbFireGroupCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFireGroupCode.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cmbFireGroupCode.Properties.Appearance.Options.UseFont = True
        Me.cmbFireGroupCode.Properties.Appearance.Options.UseForeColor = True
        Me.cmbFireGroupCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFireGroupCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbFireGroupCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFireGroupCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFireGroupCode.Size = New System.Drawing.Size(246, 20)
        Me.cmbFireGroupCode.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbFireGroupCode.TabIndex = 53
        '
        'tvwFuFireDoorLockGroupList
        '
        Me.tvwFuFireDoorLockGroupList.HideSelection = False
        Me.tvwFuFireDoorLockGroupList.Indent = 22
        Me.tvwFuFireDoorLockGroupList.ItemHeight = 19
        Me.tvwFuFireDoorLockGroupList.LineColor = System.Drawing.Color.DodgerBlue
        Me.tvwFuFireDoorLockGroupList.Location = New System.Drawing.Point(36, 75)
        Me.tvwFuFireDoorLockGroupList.Name = "tvwFuFireDoorLockGroupList"
        Me.tvwFuFireDoorLockGroupList.Size = New System.Drawing.Size(272, 537)
        Me.tvwFuFireDoorLockGroupList.TabIndex = 236
        Me.tvwFuFireDoorLockGroupList.TabStop = False
        '
        'cbeFuGADAGroup
        '
        Me.cbeFuGADAGroup.Location = New System.Drawing.Point(508, 58)
        Me.cbeFuGADAGroup.Name = "cbeFuGADAGroup"
        Me.cbeFuGADAGroup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cbeFuGADAGroup.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.cbeFuGADAGroup.Properties.Appearance.Options.UseFont = True
        Me.cbeFuGADAGroup.Properties.Appearance.Options.UseForeColor = True
        Me.cbeFuGADAGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeFuGADAGroup.Size = New System.Drawing.Size(248, 20)
        Me.cbeFuGADAGroup.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeFuGADAGroup.TabIndex = 232
        '
        'btFuGADAOutputRemove
        '
        Me.btFuGADAOutputRemove.Location = New System.Drawing.Point(662, 315)
        Me.btFuGADAOutputRemove.Name = "btFuGADAOutputRemove"
        Me.btFuGADAOutputRemove.Size = New System.Drawing.Size(46, 22)
        Me.btFuGADAOutputRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAOutputRemove.TabIndex = 252
        Me.btFuGADAOutputRemove.Text = "▲"
        '
        'btFuGADAOutputAdd
        '
        Me.btFuGADAOutputAdd.Location = New System.Drawing.Point(594, 315)
        Me.btFuGADAOutputAdd.Name = "btFuGADAOutputAdd"
        Me.btFuGADAOutputAdd.Size = New System.Drawing.Size(44, 22)
        Me.btFuGADAOutputAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAOutputAdd.TabIndex = 239
        Me.btFuGADAOutputAdd.Text = "▼"
        '
        'lblFuGADAOutputDesc
        '
        Me.lblFuGADAOutputDesc.Location = New System.Drawing.Point(349, 611)
        Me.lblFuGADAOutputDesc.Name = "lblFuGADAOutputDesc"
        Me.lblFuGADAOutputDesc.Size = New System.Drawing.Size(799, 65)
        Me.lblFuGADAOutputDesc.StyleController = Me.LayoutControlDeviceManagement
        Me.lblFuGADAOutputDesc.TabIndex = 240
        Me.lblFuGADAOutputDesc.Text = "LabelControl1"
        '
        'lblFuGADAInputDesc
        '
        Me.lblFuGADAInputDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuGADAInputDesc.Location = New System.Drawing.Point(349, 611)
        Me.lblFuGADAInputDesc.Name = "lblFuGADAInputDesc"
        Me.lblFuGADAInputDesc.Size = New System.Drawing.Size(799, 65)
        Me.lblFuGADAInputDesc.StyleController = Me.LayoutControlDeviceManagement
        Me.lblFuGADAInputDesc.TabIndex = 240
        Me.lblFuGADAInputDesc.Text = "LabelControl1"
        '
        'btFuGADAInputRemove
        '
        Me.btFuGADAInputRemove.Location = New System.Drawing.Point(662, 315)
        Me.btFuGADAInputRemove.Name = "btFuGADAInputRemove"
        Me.btFuGADAInputRemove.Size = New System.Drawing.Size(46, 22)
        Me.btFuGADAInputRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAInputRemove.TabIndex = 238
        Me.btFuGADAInputRemove.Text = "▲"
        '
        'btFuGADAInputAdd
        '
        Me.btFuGADAInputAdd.Location = New System.Drawing.Point(594, 315)
        Me.btFuGADAInputAdd.Name = "btFuGADAInputAdd"
        Me.btFuGADAInputAdd.Size = New System.Drawing.Size(44, 22)
        Me.btFuGADAInputAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAInputAdd.TabIndex = 238
        Me.btFuGADAInputAdd.Text = "▼"
        '
        'grdFuGADAOutputs
        '
        Me.grdFuGADAOutputs.Location = New System.Drawing.Point(361, 169)
        Me.grdFuGADAOutputs.MainView = Me.gvFuGADAOutputs
        Me.grdFuGADAOutputs.Name = "grdFuGADAOutputs"
        Me.grdFuGADAOutputs.Size = New System.Drawing.Size(775, 130)
        Me.grdFuGADAOutputs.TabIndex = 250
        Me.grdFuGADAOutputs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuGADAOutputs})
        '
        'gvFuGADAOutputs
        '
        Me.gvFuGADAOutputs.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.Empty.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADAOutputs.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuGADAOutputs.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADAOutputs.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuGADAOutputs.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADAOutputs.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuGADAOutputs.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuGADAOutputs.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADAOutputs.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuGADAOutputs.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.OddRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuGADAOutputs.Appearance.Preview.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuGADAOutputs.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.Row.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.VertLine.Options.UseFont = True
        Me.gvFuGADAOutputs.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAOutputs.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuGADAOutputs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn34, Me.GridColumn41})
        Me.gvFuGADAOutputs.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGADAOutputs.GridControl = Me.grdFuGADAOutputs
        Me.gvFuGADAOutputs.Name = "gvFuGADAOutputs"
        Me.gvFuGADAOutputs.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADAOutputs.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADAOutputs.OptionsBehavior.Editable = False
        Me.gvFuGADAOutputs.OptionsSelection.MultiSelect = True
        Me.gvFuGADAOutputs.OptionsView.ShowGroupPanel = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "System Work ID"
        Me.GridColumn21.FieldName = "SystemWorkID"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsFilter.AllowFilter = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 0
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Device ID"
        Me.GridColumn22.FieldName = "Device ID"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn22.OptionsFilter.AllowFilter = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 1
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Output ID"
        Me.GridColumn23.FieldName = "OutputID"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn23.OptionsFilter.AllowFilter = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 2
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Area"
        Me.GridColumn24.FieldName = "Area"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn24.OptionsFilter.AllowFilter = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Floor"
        Me.GridColumn34.FieldName = "Floor"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 4
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Output Device"
        Me.GridColumn41.FieldName = "OutputDevice"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 5
        '
        'btFuGADARegister
        '
        Me.btFuGADARegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFuGADARegister.Appearance.Options.UseFont = True
        Me.btFuGADARegister.Location = New System.Drawing.Point(851, 46)
        Me.btFuGADARegister.Name = "btFuGADARegister"
        Me.btFuGADARegister.Size = New System.Drawing.Size(75, 44)
        Me.btFuGADARegister.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADARegister.TabIndex = 248
        Me.btFuGADARegister.Text = "Register"
        '
        'btFuGADAUpload
        '
        Me.btFuGADAUpload.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFuGADAUpload.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btFuGADAUpload.Appearance.Options.UseFont = True
        Me.btFuGADAUpload.Appearance.Options.UseForeColor = True
        Me.btFuGADAUpload.Location = New System.Drawing.Point(36, 644)
        Me.btFuGADAUpload.Name = "btFuGADAUpload"
        Me.btFuGADAUpload.Size = New System.Drawing.Size(278, 32)
        Me.btFuGADAUpload.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAUpload.TabIndex = 244
        Me.btFuGADAUpload.Text = "Upload"
        '
        'grdFuGAPBDenyReaders
        '
        Me.grdFuGAPBDenyReaders.Location = New System.Drawing.Point(776, 417)
        Me.grdFuGAPBDenyReaders.MainView = Me.gvFuGAPBDenyReaders
        Me.grdFuGAPBDenyReaders.Name = "grdFuGAPBDenyReaders"
        Me.grdFuGAPBDenyReaders.Size = New System.Drawing.Size(372, 259)
        Me.grdFuGAPBDenyReaders.TabIndex = 242
        Me.grdFuGAPBDenyReaders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuGAPBDenyReaders})
        '
        'gvFuGAPBDenyReaders
        '
        Me.gvFuGAPBDenyReaders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.gvFuGAPBDenyReaders.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGAPBDenyReaders.GridControl = Me.grdFuGAPBDenyReaders
        Me.gvFuGAPBDenyReaders.Name = "gvFuGAPBDenyReaders"
        Me.gvFuGAPBDenyReaders.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGAPBDenyReaders.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGAPBDenyReaders.OptionsBehavior.Editable = False
        Me.gvFuGAPBDenyReaders.OptionsSelection.MultiSelect = True
        Me.gvFuGAPBDenyReaders.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn11.AppearanceCell.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridColumn11.AppearanceCell.Options.UseFont = True
        Me.GridColumn11.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn11.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn11.AppearanceHeader.Options.UseFont = True
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.FieldName = "DoorName"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsFilter.AllowFilter = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn12.AppearanceCell.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridColumn12.AppearanceCell.Options.UseFont = True
        Me.GridColumn12.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn12.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn12.AppearanceHeader.Options.UseFont = True
        Me.GridColumn12.Caption = "GridColumn12"
        Me.GridColumn12.FieldName = "ReaderName"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn13.AppearanceCell.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridColumn13.AppearanceCell.Options.UseFont = True
        Me.GridColumn13.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn13.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn13.AppearanceHeader.Options.UseFont = True
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.FieldName = "DoorLocationArea"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 2
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn14.AppearanceCell.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridColumn14.AppearanceCell.Options.UseFont = True
        Me.GridColumn14.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn14.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn14.AppearanceHeader.Options.UseFont = True
        Me.GridColumn14.Caption = "GridColumn14"
        Me.GridColumn14.FieldName = "DoorLocationFloor"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        '
        'grdFuGAPBReaders
        '
        Me.grdFuGAPBReaders.Location = New System.Drawing.Point(343, 135)
        Me.grdFuGAPBReaders.MainView = Me.gvFuGAPBReaders
        Me.grdFuGAPBReaders.Name = "grdFuGAPBReaders"
        Me.grdFuGAPBReaders.Size = New System.Drawing.Size(371, 541)
        Me.grdFuGAPBReaders.TabIndex = 241
        Me.grdFuGAPBReaders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuGAPBReaders})
        '
        'gvFuGAPBReaders
        '
        Me.gvFuGAPBReaders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn10})
        Me.gvFuGAPBReaders.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGAPBReaders.GridControl = Me.grdFuGAPBReaders
        Me.gvFuGAPBReaders.Name = "gvFuGAPBReaders"
        Me.gvFuGAPBReaders.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGAPBReaders.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGAPBReaders.OptionsBehavior.Editable = False
        Me.gvFuGAPBReaders.OptionsSelection.MultiSelect = True
        Me.gvFuGAPBReaders.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn1.AppearanceCell.Options.UseFont = True
        Me.GridColumn1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn1.AppearanceHeader.Options.UseFont = True
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "DoorName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsFilter.AllowFilter = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn2.AppearanceHeader.Options.UseFont = True
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "ReaderName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn3.AppearanceCell.Options.UseFont = True
        Me.GridColumn3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn3.AppearanceHeader.Options.UseFont = True
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "DoorLocationArea"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn10.AppearanceCell.Options.UseFont = True
        Me.GridColumn10.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn10.AppearanceHeader.Options.UseFont = True
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.FieldName = "DoorLocationFloor"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        '
        'lblFuGADAReaderDesc
        '
        Me.lblFuGADAReaderDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuGADAReaderDesc.Location = New System.Drawing.Point(349, 661)
        Me.lblFuGADAReaderDesc.Name = "lblFuGADAReaderDesc"
        Me.lblFuGADAReaderDesc.Size = New System.Drawing.Size(799, 15)
        Me.lblFuGADAReaderDesc.StyleController = Me.LayoutControlDeviceManagement
        Me.lblFuGADAReaderDesc.TabIndex = 239
        Me.lblFuGADAReaderDesc.Text = "LabelControl1"
        '
        'grdFuGADARelatedReaders
        '
        Me.grdFuGADARelatedReaders.Location = New System.Drawing.Point(361, 380)
        Me.grdFuGADARelatedReaders.MainView = Me.gvFuGADARelatedReaders
        Me.grdFuGADARelatedReaders.Name = "grdFuGADARelatedReaders"
        Me.grdFuGADARelatedReaders.Size = New System.Drawing.Size(775, 265)
        Me.grdFuGADARelatedReaders.TabIndex = 32
        Me.grdFuGADARelatedReaders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuGADARelatedReaders})
        '
        'gvFuGADARelatedReaders
        '
        Me.gvFuGADARelatedReaders.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.ColumnFilterButton.Options.UseFont = True

    End Sub
End Class
