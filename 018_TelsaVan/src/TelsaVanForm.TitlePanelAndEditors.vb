Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentTitlePanelAndEditors()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TelsaVanForm))
        Me.gvMealReportByMealType1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByMealType1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn29, Me.GridColumn30, Me.GridColumn68})
        Me.gvMealReportByMealType1.GridControl = Me.grdMealReportByMealType
        Me.gvMealReportByMealType1.Name = "gvMealReportByMealType1"
        Me.gvMealReportByMealType1.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByMealType1.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByMealType1.OptionsPrint.PrintDetails = True
        Me.gvMealReportByMealType1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn29"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 0
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn30.Caption = "GridColumn30"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 1
        '
        'GridColumn68
        '
        Me.GridColumn68.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn68.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn68.Caption = "GridColumn68"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 2
        '
        'gvMealReportByMealType3
        '
        Me.gvMealReportByMealType3.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByMealType3.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByMealType3.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByMealType3.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByMealType3.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByMealType3.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByMealType3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByMealType3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByMealType3.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByMealType3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByMealType3.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByMealType3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByMealType3.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType3.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByMealType3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn70, Me.GridColumn72})
        Me.gvMealReportByMealType3.GridControl = Me.grdMealReportByMealType
        Me.gvMealReportByMealType3.Name = "gvMealReportByMealType3"
        Me.gvMealReportByMealType3.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByMealType3.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByMealType3.OptionsPrint.PrintDetails = True
        Me.gvMealReportByMealType3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "GridColumn35"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 0
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "GridColumn36"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 1
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "GridColumn37"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "GridColumn38"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 3
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn39.Caption = "GridColumn39"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 4
        '
        'GridColumn70
        '
        Me.GridColumn70.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn70.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn70.Caption = "GridColumn70"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 5
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "GridColumn72"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 6
        '
        'PrintableComponentLink
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink})
        Me.PrintableComponentLink.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink.Owner = Nothing
        Me.PrintableComponentLink.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink.PrintingSystem = Me.PrintingSystem
        Me.PrintableComponentLink.PrintingSystemBase = Me.PrintingSystem
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbMealsTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1381, 56)
        Me.PanelControl1.TabIndex = 11
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1248, 33)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 6
        Me.lkLogout.Text = "Logout"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1318, 33)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lbMealsTitle
        '
        Me.lbMealsTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbMealsTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbMealsTitle.Name = "lbMealsTitle"
        Me.lbMealsTitle.Size = New System.Drawing.Size(171, 25)
        Me.lbMealsTitle.TabIndex = 4
        Me.lbMealsTitle.Text = "Meal Management"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.teMngtReaderUnitPrice)
        Me.LayoutControl1.Controls.Add(Me.teMngtReaderEndTime)
        Me.LayoutControl1.Controls.Add(Me.teMngtReaderStartTime)
        Me.LayoutControl1.Controls.Add(Me.grdMealReportByMealType)
        Me.LayoutControl1.Controls.Add(Me.grdMealReportByIndi_Date)
        Me.LayoutControl1.Controls.Add(Me.grdMealReportByIndi_MealType)
        Me.LayoutControl1.Controls.Add(Me.rgMealReportType)
        Me.LayoutControl1.Controls.Add(Me.DateEdit1)
        Me.LayoutControl1.Controls.Add(Me.grdMealReportByDate)
        Me.LayoutControl1.Controls.Add(Me.clbMealType)
        Me.LayoutControl1.Controls.Add(Me.clbMealCardHolder)
        Me.LayoutControl1.Controls.Add(Me.clbMealDepartment)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.grdMealMngtReader)
        Me.LayoutControl1.Controls.Add(Me.btMealMngtReaderRemove)
        Me.LayoutControl1.Controls.Add(Me.btMealMngtReaderAdd)
        Me.LayoutControl1.Controls.Add(Me.cbeMngtReaderMealType)
        Me.LayoutControl1.Controls.Add(Me.cbeMngtReaders)
        Me.LayoutControl1.Controls.Add(Me.cbeMngtReaderFloor)
        Me.LayoutControl1.Controls.Add(Me.cbeMngtReaderArea)
        Me.LayoutControl1.Controls.Add(Me.clbMealCompany)
        Me.LayoutControl1.Controls.Add(Me.btEvtReportReport)
        Me.LayoutControl1.Controls.Add(Me.btEvtReportPreview)
        Me.LayoutControl1.Controls.Add(Me.dtMealReportEndDate)
        Me.LayoutControl1.Controls.Add(Me.dtMealReportStartDate)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1432, 434, 607, 622)
        Me.LayoutControl1.Root = Me.LayoutControlMeals
        Me.LayoutControl1.Size = New System.Drawing.Size(1381, 765)
        Me.LayoutControl1.TabIndex = 12
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'teMngtReaderUnitPrice
        '
        Me.teMngtReaderUnitPrice.Location = New System.Drawing.Point(111, 209)
        Me.teMngtReaderUnitPrice.MenuManager = Me.barManager
        Me.teMngtReaderUnitPrice.Name = "teMngtReaderUnitPrice"
        Me.teMngtReaderUnitPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teMngtReaderUnitPrice.Properties.Appearance.Options.UseFont = True
        Me.teMngtReaderUnitPrice.Properties.DisplayFormat.FormatString = "c"
        Me.teMngtReaderUnitPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.teMngtReaderUnitPrice.Properties.EditFormat.FormatString = "c"
        Me.teMngtReaderUnitPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.teMngtReaderUnitPrice.Properties.Mask.EditMask = "c"
        Me.teMngtReaderUnitPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.teMngtReaderUnitPrice.Size = New System.Drawing.Size(551, 20)
        Me.teMngtReaderUnitPrice.StyleController = Me.LayoutControl1
        Me.teMngtReaderUnitPrice.TabIndex = 60
        '
        'teMngtReaderEndTime
        '
        Me.teMngtReaderEndTime.EditValue = New Date(2013, 9, 13, 12, 0, 0, 0)
        Me.teMngtReaderEndTime.Location = New System.Drawing.Point(111, 257)
        Me.teMngtReaderEndTime.MenuManager = Me.barManager
        Me.teMngtReaderEndTime.Name = "teMngtReaderEndTime"
        Me.teMngtReaderEndTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teMngtReaderEndTime.Properties.Appearance.Options.UseFont = True
        Me.teMngtReaderEndTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teMngtReaderEndTime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.teMngtReaderEndTime.Size = New System.Drawing.Size(551, 20)
        Me.teMngtReaderEndTime.StyleController = Me.LayoutControl1
        Me.teMngtReaderEndTime.TabIndex = 59
        '
        'teMngtReaderStartTime
        '
        Me.teMngtReaderStartTime.EditValue = New Date(2013, 9, 13, 0, 0, 0, 0)
        Me.teMngtReaderStartTime.Location = New System.Drawing.Point(111, 233)
        Me.teMngtReaderStartTime.MenuManager = Me.barManager
        Me.teMngtReaderStartTime.Name = "teMngtReaderStartTime"
        Me.teMngtReaderStartTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teMngtReaderStartTime.Properties.Appearance.Options.UseFont = True
        Me.teMngtReaderStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teMngtReaderStartTime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.teMngtReaderStartTime.Size = New System.Drawing.Size(551, 20)
        Me.teMngtReaderStartTime.StyleController = Me.LayoutControl1
        Me.teMngtReaderStartTime.TabIndex = 58
        '
        'rgMealReportType
        '
        Me.rgMealReportType.Location = New System.Drawing.Point(111, 137)
        Me.rgMealReportType.MenuManager = Me.barManager
        Me.rgMealReportType.Name = "rgMealReportType"
        Me.rgMealReportType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgMealReportType.Properties.Appearance.Options.UseFont = True
        Me.rgMealReportType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "by Date"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "by Individual(Meal Type)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "by Individual(Date)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "by Meal Type")})
        Me.rgMealReportType.Size = New System.Drawing.Size(282, 121)
        Me.rgMealReportType.StyleController = Me.LayoutControl1
        Me.rgMealReportType.TabIndex = 50
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.DateEdit1.Location = New System.Drawing.Point(99, 58)
        Me.DateEdit1.MenuManager = Me.barManager
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.DateEdit1.Properties.Appearance.Options.UseFont = True
        Me.DateEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(228, 20)
        Me.DateEdit1.StyleController = Me.LayoutControl1
        Me.DateEdit1.TabIndex = 48
        '
        'clbMealType
        '
        Me.clbMealType.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbMealType.Appearance.Options.UseFont = True
        Me.clbMealType.CheckOnClick = True
        Me.clbMealType.Location = New System.Drawing.Point(421, 89)
        Me.clbMealType.Name = "clbMealType"
        Me.clbMealType.Size = New System.Drawing.Size(177, 169)
        Me.clbMealType.StyleController = Me.LayoutControl1
        Me.clbMealType.TabIndex = 47
        '
        'clbMealCardHolder
        '
        Me.clbMealCardHolder.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbMealCardHolder.Appearance.Options.UseFont = True
        Me.clbMealCardHolder.CheckOnClick = True
        Me.clbMealCardHolder.Location = New System.Drawing.Point(1087, 89)
        Me.clbMealCardHolder.Name = "clbMealCardHolder"
        Me.clbMealCardHolder.Size = New System.Drawing.Size(246, 169)
        Me.clbMealCardHolder.StyleController = Me.LayoutControl1
        Me.clbMealCardHolder.TabIndex = 46
        '
        'clbMealDepartment
        '
        Me.clbMealDepartment.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbMealDepartment.Appearance.Options.UseFont = True
        Me.clbMealDepartment.CheckOnClick = True
        Me.clbMealDepartment.Location = New System.Drawing.Point(819, 89)
        Me.clbMealDepartment.Name = "clbMealDepartment"
        Me.clbMealDepartment.Size = New System.Drawing.Size(257, 169)
        Me.clbMealDepartment.StyleController = Me.LayoutControl1
        Me.clbMealDepartment.TabIndex = 44
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(409, 274)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(201, 22)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        Me.SimpleButton3.TabIndex = 43
        Me.SimpleButton3.Text = "Export"
        '
        'grdMealMngtReader
        '
        Me.grdMealMngtReader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMealMngtReader.Location = New System.Drawing.Point(36, 368)
        Me.grdMealMngtReader.MainView = Me.gvMealMngtReader
        Me.grdMealMngtReader.MenuManager = Me.barManager
        Me.grdMealMngtReader.Name = "grdMealMngtReader"
        Me.grdMealMngtReader.Size = New System.Drawing.Size(638, 361)
        Me.grdMealMngtReader.TabIndex = 39
        Me.grdMealMngtReader.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMealMngtReader})
        '
        'gvMealMngtReader
        '
        Me.gvMealMngtReader.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.Empty.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealMngtReader.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealMngtReader.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealMngtReader.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealMngtReader.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealMngtReader.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealMngtReader.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealMngtReader.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealMngtReader.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealMngtReader.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.OddRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealMngtReader.Appearance.Preview.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealMngtReader.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.Row.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.VertLine.Options.UseFont = True
        Me.gvMealMngtReader.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealMngtReader.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealMngtReader.GridControl = Me.grdMealMngtReader
        Me.gvMealMngtReader.Name = "gvMealMngtReader"
        Me.gvMealMngtReader.OptionsView.ShowGroupPanel = False
        '
        'btMealMngtReaderRemove
        '
        Me.btMealMngtReaderRemove.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMealMngtReaderRemove.Appearance.Options.UseFont = True
        Me.btMealMngtReaderRemove.Location = New System.Drawing.Point(357, 293)
        Me.btMealMngtReaderRemove.Name = "btMealMngtReaderRemove"
        Me.btMealMngtReaderRemove.Size = New System.Drawing.Size(317, 31)
        Me.btMealMngtReaderRemove.StyleController = Me.LayoutControl1
        Me.btMealMngtReaderRemove.TabIndex = 38
        Me.btMealMngtReaderRemove.Text = "Remove"
        '
        'btMealMngtReaderAdd
        '
        Me.btMealMngtReaderAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMealMngtReaderAdd.Appearance.Options.UseFont = True
        Me.btMealMngtReaderAdd.Location = New System.Drawing.Point(36, 293)
        Me.btMealMngtReaderAdd.Name = "btMealMngtReaderAdd"
        Me.btMealMngtReaderAdd.Size = New System.Drawing.Size(317, 31)
        Me.btMealMngtReaderAdd.StyleController = Me.LayoutControl1
        Me.btMealMngtReaderAdd.TabIndex = 37
        Me.btMealMngtReaderAdd.Text = "Add"
        '
        'cbeMngtReaderMealType
        '
        Me.cbeMngtReaderMealType.Location = New System.Drawing.Point(111, 185)
        Me.cbeMngtReaderMealType.MenuManager = Me.barManager
        Me.cbeMngtReaderMealType.Name = "cbeMngtReaderMealType"
        Me.cbeMngtReaderMealType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMngtReaderMealType.Properties.Appearance.Options.UseFont = True
        Me.cbeMngtReaderMealType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMngtReaderMealType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMngtReaderMealType.Size = New System.Drawing.Size(551, 20)
        Me.cbeMngtReaderMealType.StyleController = Me.LayoutControl1
        Me.cbeMngtReaderMealType.TabIndex = 36
        '
        'cbeMngtReaders
        '
        Me.cbeMngtReaders.Location = New System.Drawing.Point(111, 137)
        Me.cbeMngtReaders.MenuManager = Me.barManager
        Me.cbeMngtReaders.Name = "cbeMngtReaders"
        Me.cbeMngtReaders.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMngtReaders.Properties.Appearance.Options.UseFont = True
        Me.cbeMngtReaders.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMngtReaders.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMngtReaders.Size = New System.Drawing.Size(551, 20)
        Me.cbeMngtReaders.StyleController = Me.LayoutControl1
        Me.cbeMngtReaders.TabIndex = 35
        '
        'cbeMngtReaderFloor
        '
        Me.cbeMngtReaderFloor.Location = New System.Drawing.Point(111, 113)
        Me.cbeMngtReaderFloor.MenuManager = Me.barManager
        Me.cbeMngtReaderFloor.Name = "cbeMngtReaderFloor"
        Me.cbeMngtReaderFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMngtReaderFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeMngtReaderFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMngtReaderFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMngtReaderFloor.Size = New System.Drawing.Size(551, 20)
        Me.cbeMngtReaderFloor.StyleController = Me.LayoutControl1
        Me.cbeMngtReaderFloor.TabIndex = 34
        '
        'cbeMngtReaderArea
        '
        Me.cbeMngtReaderArea.Location = New System.Drawing.Point(111, 89)
        Me.cbeMngtReaderArea.MenuManager = Me.barManager
        Me.cbeMngtReaderArea.Name = "cbeMngtReaderArea"
        Me.cbeMngtReaderArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMngtReaderArea.Properties.Appearance.Options.UseFont = True
        Me.cbeMngtReaderArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMngtReaderArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeMngtReaderArea.Size = New System.Drawing.Size(551, 20)
        Me.cbeMngtReaderArea.StyleController = Me.LayoutControl1
        Me.cbeMngtReaderArea.TabIndex = 33
        '
        'clbMealCompany
        '
        Me.clbMealCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbMealCompany.Appearance.Options.UseFont = True
        Me.clbMealCompany.CheckOnClick = True
        Me.clbMealCompany.Location = New System.Drawing.Point(626, 89)
        Me.clbMealCompany.Name = "clbMealCompany"
        Me.clbMealCompany.Size = New System.Drawing.Size(182, 169)
        Me.clbMealCompany.StyleController = Me.LayoutControl1
        Me.clbMealCompany.TabIndex = 32
        '
        'btEvtReportReport
        '
        Me.btEvtReportReport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEvtReportReport.Appearance.Options.UseFont = True
        Me.btEvtReportReport.Location = New System.Drawing.Point(222, 274)
        Me.btEvtReportReport.Name = "btEvtReportReport"
        Me.btEvtReportReport.Size = New System.Drawing.Size(183, 22)
        Me.btEvtReportReport.StyleController = Me.LayoutControl1
        Me.btEvtReportReport.TabIndex = 17
        Me.btEvtReportReport.Text = "Report"
        '
        'btEvtReportPreview
        '
        Me.btEvtReportPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEvtReportPreview.Appearance.Options.UseFont = True
        Me.btEvtReportPreview.Location = New System.Drawing.Point(36, 274)
        Me.btEvtReportPreview.Name = "btEvtReportPreview"
        Me.btEvtReportPreview.Size = New System.Drawing.Size(182, 22)
        Me.btEvtReportPreview.StyleController = Me.LayoutControl1
        Me.btEvtReportPreview.TabIndex = 17
        Me.btEvtReportPreview.Text = "Preview"
        '
        'dtMealReportEndDate
        '
        Me.dtMealReportEndDate.EditValue = Nothing
        Me.dtMealReportEndDate.Location = New System.Drawing.Point(111, 113)
        Me.dtMealReportEndDate.MenuManager = Me.barManager
        Me.dtMealReportEndDate.Name = "dtMealReportEndDate"
        Me.dtMealReportEndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtMealReportEndDate.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.dtMealReportEndDate.Properties.Appearance.Options.UseFont = True
        Me.dtMealReportEndDate.Properties.Appearance.Options.UseForeColor = True
        Me.dtMealReportEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMealReportEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMealReportEndDate.Size = New System.Drawing.Size(282, 20)
        Me.dtMealReportEndDate.StyleController = Me.LayoutControl1
        Me.dtMealReportEndDate.TabIndex = 24
        '
        'dtMealReportStartDate
        '
        Me.dtMealReportStartDate.EditValue = Nothing
        Me.dtMealReportStartDate.Location = New System.Drawing.Point(111, 89)
        Me.dtMealReportStartDate.MenuManager = Me.barManager
    End Sub

End Class
