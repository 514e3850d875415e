Partial Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentEditorsAndMonitoringTab()
        Me.gvMapDefDoorLock.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefDoorLock.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapDefDoorLock.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapDefDoorLock.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefDoorLock.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapDefDoorLock.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.OddRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapDefDoorLock.Appearance.Preview.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapDefDoorLock.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.Row.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.VertLine.Options.UseFont = True
        Me.gvMapDefDoorLock.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoorLock.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapDefDoorLock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32})
        Me.gvMapDefDoorLock.GridControl = Me.grdMapDefDoorLock
        Me.gvMapDefDoorLock.Name = "gvMapDefDoorLock"
        Me.gvMapDefDoorLock.OptionsBehavior.Editable = False
        Me.gvMapDefDoorLock.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn1"
        Me.GridColumn4.FieldName = "DeviceLocationArea"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn2"
        Me.GridColumn5.FieldName = "DeviceLocationFloor"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn3"
        Me.GridColumn6.FieldName = "DeviceName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn25"
        Me.GridColumn29.FieldName = "SystemWorkID"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 3
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn26"
        Me.GridColumn30.FieldName = "DeviceID"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 4
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "GridColumn27"
        Me.GridColumn31.FieldName = "ItemID"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 5
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "GridColumn28"
        Me.GridColumn32.FieldName = "ItemType"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 6
        '
        'lblMapMoFix
        '
        Me.lblMapMoFix.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoFix.Location = New System.Drawing.Point(36, 135)
        Me.lblMapMoFix.Name = "lblMapMoFix"
        Me.lblMapMoFix.Size = New System.Drawing.Size(285, 19)
        Me.lblMapMoFix.StyleController = Me.LayoutControl1
        Me.lblMapMoFix.TabIndex = 231
        Me.lblMapMoFix.Text = "Fix"
        '
        'peMapDef
        '
        Me.peMapDef.Location = New System.Drawing.Point(376, 77)
        Me.peMapDef.Name = "peMapDef"
        Me.peMapDef.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.peMapDef.Properties.Appearance.Options.UseFont = True
        Me.peMapDef.Properties.ShowMenu = False
        Me.peMapDef.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.peMapDef.Size = New System.Drawing.Size(981, 646)
        Me.peMapDef.StyleController = Me.LayoutControl1
        Me.peMapDef.TabIndex = 12
        '
        'peMapMo
        '
        Me.peMapMo.Location = New System.Drawing.Point(376, 77)
        Me.peMapMo.Name = "peMapMo"
        Me.peMapMo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.peMapMo.Properties.Appearance.Options.UseFont = True
        Me.peMapMo.Properties.ShowMenu = False
        Me.peMapMo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.peMapMo.Size = New System.Drawing.Size(981, 646)
        Me.peMapMo.StyleController = Me.LayoutControl1
        Me.peMapMo.TabIndex = 229
        '
        'grdMapDefDoor
        '
        Me.grdMapDefDoor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMapDefDoor.Location = New System.Drawing.Point(48, 360)
        Me.grdMapDefDoor.MainView = Me.gvMapDefDoor
        Me.grdMapDefDoor.Name = "grdMapDefDoor"
        Me.grdMapDefDoor.Size = New System.Drawing.Size(288, 351)
        Me.grdMapDefDoor.TabIndex = 102
        Me.grdMapDefDoor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapDefDoor})
        '
        'gvMapDefDoor
        '
        Me.gvMapDefDoor.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.Empty.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefDoor.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapDefDoor.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapDefDoor.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapDefDoor.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefDoor.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapDefDoor.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapDefDoor.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapDefDoor.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapDefDoor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.OddRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapDefDoor.Appearance.Preview.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapDefDoor.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.Row.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.VertLine.Options.UseFont = True
        Me.gvMapDefDoor.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapDefDoor.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapDefDoor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28})
        Me.gvMapDefDoor.GridControl = Me.grdMapDefDoor
        Me.gvMapDefDoor.Name = "gvMapDefDoor"
        Me.gvMapDefDoor.OptionsBehavior.Editable = False
        Me.gvMapDefDoor.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "DeviceLocationArea"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "DeviceLocationFloor"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "DeviceName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "GridColumn25"
        Me.GridColumn25.FieldName = "SystemWorkID"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 3
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "DeviceID"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 4
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "ItemID"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 5
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "ItemType"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 6
        '
        'cbeMapMoFloor
        '
        Me.cbeMapMoFloor.Location = New System.Drawing.Point(111, 101)
        Me.cbeMapMoFloor.Name = "cbeMapMoFloor"
        Me.cbeMapMoFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapMoFloor.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeMapMoFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeMapMoFloor.Properties.Appearance.Options.UseForeColor = True
        Me.cbeMapMoFloor.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapMoFloor.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapMoFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapMoFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMapMoFloor.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapMoFloor.StyleController = Me.LayoutControl1
        Me.cbeMapMoFloor.TabIndex = 227
        '
        'cbeMapMoArea
        '
        Me.cbeMapMoArea.Location = New System.Drawing.Point(111, 77)
        Me.cbeMapMoArea.Name = "cbeMapMoArea"
        Me.cbeMapMoArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapMoArea.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeMapMoArea.Properties.Appearance.Options.UseFont = True
        Me.cbeMapMoArea.Properties.Appearance.Options.UseForeColor = True
        Me.cbeMapMoArea.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapMoArea.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapMoArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapMoArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMapMoArea.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapMoArea.StyleController = Me.LayoutControl1
        Me.cbeMapMoArea.TabIndex = 226
        '
        'ceMapMoFix
        '
        Me.ceMapMoFix.Enabled = False
        Me.ceMapMoFix.Location = New System.Drawing.Point(325, 135)
        Me.ceMapMoFix.Name = "ceMapMoFix"
        Me.ceMapMoFix.Properties.Caption = ""
        Me.ceMapMoFix.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceMapMoFix.Size = New System.Drawing.Size(23, 19)
        Me.ceMapMoFix.StyleController = Me.LayoutControl1
        Me.ceMapMoFix.TabIndex = 228
        '
        'cbeMapDefFloor
        '
        Me.cbeMapDefFloor.Location = New System.Drawing.Point(111, 101)
        Me.cbeMapDefFloor.Name = "cbeMapDefFloor"
        Me.cbeMapDefFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefFloor.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeMapDefFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeMapDefFloor.Properties.Appearance.Options.UseForeColor = True
        Me.cbeMapDefFloor.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefFloor.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapDefFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapDefFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMapDefFloor.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapDefFloor.StyleController = Me.LayoutControl1
        Me.cbeMapDefFloor.TabIndex = 221
        '
        'cbeMapDefArea
        '
        Me.cbeMapDefArea.Location = New System.Drawing.Point(111, 77)
        Me.cbeMapDefArea.Name = "cbeMapDefArea"
        Me.cbeMapDefArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefArea.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbeMapDefArea.Properties.Appearance.Options.UseFont = True
        Me.cbeMapDefArea.Properties.Appearance.Options.UseForeColor = True
        Me.cbeMapDefArea.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefArea.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapDefArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapDefArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMapDefArea.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapDefArea.StyleController = Me.LayoutControl1
        Me.cbeMapDefArea.TabIndex = 220
        '
        'btMapDefSave
        '
        Me.btMapDefSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMapDefSave.Appearance.Options.UseFont = True
        Me.btMapDefSave.Enabled = False
        Me.btMapDefSave.Location = New System.Drawing.Point(194, 125)
        Me.btMapDefSave.Name = "btMapDefSave"
        Me.btMapDefSave.Size = New System.Drawing.Size(154, 29)
        Me.btMapDefSave.StyleController = Me.LayoutControl1
        Me.btMapDefSave.TabIndex = 208
        Me.btMapDefSave.Text = "Save"
        '
        'btMapDefOpenImage
        '
        Me.btMapDefOpenImage.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMapDefOpenImage.Appearance.Options.UseFont = True
        Me.btMapDefOpenImage.Enabled = False
        Me.btMapDefOpenImage.Location = New System.Drawing.Point(36, 125)
        Me.btMapDefOpenImage.Name = "btMapDefOpenImage"
        Me.btMapDefOpenImage.Size = New System.Drawing.Size(154, 29)
        Me.btMapDefOpenImage.StyleController = Me.LayoutControl1
        Me.btMapDefOpenImage.TabIndex = 207
        Me.btMapDefOpenImage.Text = "Open Image"
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "Root"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1393, 777)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup2.CustomizationFormText = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.tabMapMonitoring
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1373, 757)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMapMonitoring, Me.tabMapDefinition})
        Me.TabbedControlGroup2.Text = "TabbedControlGroup2"
        Me.TabbedControlGroup2.TextLocation = DevExpress.Utils.Locations.[Default]
        '
        'tabMapMonitoring
        '
        Me.tabMapMonitoring.CustomizationFormText = "Graphic Map Monitoring"
        Me.tabMapMonitoring.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpMapMoDetail, Me.grpMapMoInfo, Me.grpMapMoContents, Me.LayoutControlItem17, Me.grpMapMoEventStatus})
        Me.tabMapMonitoring.Location = New System.Drawing.Point(0, 0)
        Me.tabMapMonitoring.Name = "tabMapMonitoring"
        Me.tabMapMonitoring.Size = New System.Drawing.Size(1349, 711)
        Me.tabMapMonitoring.Text = "Graphic Map Monitoring"
        '
        'grpMapMoDetail
        '
        Me.grpMapMoDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapMoDetail.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpMapMoDetail.AppearanceGroup.Options.UseFont = True
        Me.grpMapMoDetail.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapMoDetail.CustomizationFormText = "LayoutControlGroup3"
        Me.grpMapMoDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.grpMapMoDetail.Location = New System.Drawing.Point(340, 0)
        Me.grpMapMoDetail.Name = "grpMapMoDetail"
        Me.grpMapMoDetail.Size = New System.Drawing.Size(1009, 693)
        Me.grpMapMoDetail.Text = " "
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.peMapMo
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(985, 650)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'grpMapMoInfo
        '
        Me.grpMapMoInfo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapMoInfo.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpMapMoInfo.AppearanceGroup.Options.UseFont = True
        Me.grpMapMoInfo.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapMoInfo.CustomizationFormText = "LayoutControlGroup2"
        Me.grpMapMoInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMapMoArea, Me.lblMapMoFloor, Me.LayoutControlItem8, Me.LayoutControlItem2, Me.EmptySpaceItem4})
        Me.grpMapMoInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpMapMoInfo.Name = "grpMapMoInfo"
        Me.grpMapMoInfo.Size = New System.Drawing.Size(340, 124)
        Me.grpMapMoInfo.Text = "Graphic Map Information"
        '
        'lblMapMoArea
        '
        Me.lblMapMoArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoArea.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoArea.Control = Me.cbeMapMoArea
        Me.lblMapMoArea.CustomizationFormText = "LayoutControlItem4"
        Me.lblMapMoArea.Location = New System.Drawing.Point(0, 0)
        Me.lblMapMoArea.MaxSize = New System.Drawing.Size(316, 24)
        Me.lblMapMoArea.MinSize = New System.Drawing.Size(316, 24)
        Me.lblMapMoArea.Name = "lblMapMoArea"
        Me.lblMapMoArea.Size = New System.Drawing.Size(316, 24)
        Me.lblMapMoArea.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblMapMoArea.Text = "Location(Area)"
        Me.lblMapMoArea.TextSize = New System.Drawing.Size(72, 13)
        '
        'lblMapMoFloor
        '
        Me.lblMapMoFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lblMapMoFloor.Control = Me.cbeMapMoFloor
        Me.lblMapMoFloor.CustomizationFormText = "LayoutControlItem7"
        Me.lblMapMoFloor.Location = New System.Drawing.Point(0, 24)
        Me.lblMapMoFloor.Name = "lblMapMoFloor"
        Me.lblMapMoFloor.Size = New System.Drawing.Size(316, 24)
        Me.lblMapMoFloor.Text = "Location(Floor)"
        Me.lblMapMoFloor.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ceMapMoFix
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(289, 58)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblMapMoFix
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(289, 23)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(289, 23)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(289, 23)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(316, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpMapMoContents
        '
        Me.grpMapMoContents.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMapMoContents.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpMapMoContents.AppearanceGroup.Options.UseFont = True
        Me.grpMapMoContents.AppearanceGroup.Options.UseForeColor = True
        Me.grpMapMoContents.CustomizationFormText = "LayoutControlGroup4"
        Me.grpMapMoContents.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMapMoDevice})
        Me.grpMapMoContents.Location = New System.Drawing.Point(0, 267)
        Me.grpMapMoContents.Name = "grpMapMoContents"
        Me.grpMapMoContents.Size = New System.Drawing.Size(340, 426)
        Me.grpMapMoContents.Text = "Contents"
        '
        'tabMapMoDevice
        '
        Me.tabMapMoDevice.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMapMoDevice.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabMapMoDevice.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMapMoDevice.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabMapMoDevice.CustomizationFormText = "TabbedControlGroup7"
        Me.tabMapMoDevice.Location = New System.Drawing.Point(0, 0)
        Me.tabMapMoDevice.Name = "tabMapMoDevice"
        Me.tabMapMoDevice.SelectedTabPage = Me.tabMapMoDoor
        Me.tabMapMoDevice.SelectedTabPageIndex = 0
        Me.tabMapMoDevice.Size = New System.Drawing.Size(316, 383)
        Me.tabMapMoDevice.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMapMoDoor, Me.tabMapMoDoorLock, Me.tabMapMoOutputDevice, Me.tabMapMoInputDevice})
        Me.tabMapMoDevice.Text = "tabMapMoDevice"
        '
        'tabMapMoDoor
        '
        Me.tabMapMoDoor.CustomizationFormText = "LayoutControlGroup21"
        Me.tabMapMoDoor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.tabMapMoDoor.Location = New System.Drawing.Point(0, 0)
        Me.tabMapMoDoor.Name = "tabMapMoDoor"
        Me.tabMapMoDoor.Size = New System.Drawing.Size(292, 337)
        Me.tabMapMoDoor.Text = "Doors"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdMapMoDoor
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(292, 337)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'tabMapMoDoorLock
        '
        Me.tabMapMoDoorLock.CustomizationFormText = "LayoutControlGroup22"
        Me.tabMapMoDoorLock.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.tabMapMoDoorLock.Location = New System.Drawing.Point(0, 0)
        Me.tabMapMoDoorLock.Name = "tabMapMoDoorLock"
        Me.tabMapMoDoorLock.Size = New System.Drawing.Size(292, 337)
        Me.tabMapMoDoorLock.Text = "Door Locks"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.grdMapMoDoorLock
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(292, 337)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'tabMapMoOutputDevice
        '
        Me.tabMapMoOutputDevice.CustomizationFormText = "LayoutControlGroup23"
        Me.tabMapMoOutputDevice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.tabMapMoOutputDevice.Location = New System.Drawing.Point(0, 0)
        Me.tabMapMoOutputDevice.Name = "tabMapMoOutputDevice"
        Me.tabMapMoOutputDevice.Size = New System.Drawing.Size(292, 337)
        Me.tabMapMoOutputDevice.Text = "Outputs"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.grdMapMoOutput
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(292, 337)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
    End Sub

End Class
