Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentReportAndSetupTabLayout()
        Me.dtMealReportStartDate.Name = "dtMealReportStartDate"
        Me.dtMealReportStartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtMealReportStartDate.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.dtMealReportStartDate.Properties.Appearance.Options.UseFont = True
        Me.dtMealReportStartDate.Properties.Appearance.Options.UseForeColor = True
        Me.dtMealReportStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMealReportStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMealReportStartDate.Size = New System.Drawing.Size(282, 20)
        Me.dtMealReportStartDate.StyleController = Me.LayoutControl1
        Me.dtMealReportStartDate.TabIndex = 22
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(204, 325)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlMeals
        '
        Me.LayoutControlMeals.CustomizationFormText = "LayoutControlMeals"
        Me.LayoutControlMeals.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlMeals.GroupBordersVisible = False
        Me.LayoutControlMeals.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlMeals.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlMeals.Name = "Root"
        Me.LayoutControlMeals.Size = New System.Drawing.Size(1381, 765)
        Me.LayoutControlMeals.Text = "Root"
        Me.LayoutControlMeals.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DarkOrange
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabMealReport
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1361, 745)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMealReport, Me.tabMealManagementReader, Me.LayoutControlGroup2})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabMealReport
        '
        Me.tabMealReport.CustomizationFormText = "LayoutControlGroup1"
        Me.tabMealReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup10, Me.SplitterItem3})
        Me.tabMealReport.Location = New System.Drawing.Point(0, 0)
        Me.tabMealReport.Name = "tabMealReport"
        Me.tabMealReport.Size = New System.Drawing.Size(1337, 699)
        Me.tabMealReport.Text = "Report"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcMealReportByDateGrid, Me.lcMealReportByIndi_MealTypeGrid, Me.lcMealReportByIndi_DateGrid, Me.lcMealReportByMealTypeGrid})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 273)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1337, 426)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'lcMealReportByDateGrid
        '
        Me.lcMealReportByDateGrid.Control = Me.grdMealReportByDate
        Me.lcMealReportByDateGrid.CustomizationFormText = "lcMealReportByDateGrid"
        Me.lcMealReportByDateGrid.Location = New System.Drawing.Point(0, 0)
        Me.lcMealReportByDateGrid.Name = "lcMealReportByDateGrid"
        Me.lcMealReportByDateGrid.Size = New System.Drawing.Size(199, 402)
        Me.lcMealReportByDateGrid.Text = "lcMealReportByDateGrid"
        Me.lcMealReportByDateGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcMealReportByDateGrid.TextToControlDistance = 0
        Me.lcMealReportByDateGrid.TextVisible = False
        '
        'lcMealReportByIndi_MealTypeGrid
        '
        Me.lcMealReportByIndi_MealTypeGrid.Control = Me.grdMealReportByIndi_MealType
        Me.lcMealReportByIndi_MealTypeGrid.CustomizationFormText = "lcMealReportByIndi_MealTypeGrid"
        Me.lcMealReportByIndi_MealTypeGrid.Location = New System.Drawing.Point(199, 0)
        Me.lcMealReportByIndi_MealTypeGrid.Name = "lcMealReportByIndi_MealTypeGrid"
        Me.lcMealReportByIndi_MealTypeGrid.Size = New System.Drawing.Size(230, 402)
        Me.lcMealReportByIndi_MealTypeGrid.Text = "lcMealReportByIndi_MealTypeGrid"
        Me.lcMealReportByIndi_MealTypeGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcMealReportByIndi_MealTypeGrid.TextToControlDistance = 0
        Me.lcMealReportByIndi_MealTypeGrid.TextVisible = False
        Me.lcMealReportByIndi_MealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcMealReportByIndi_DateGrid
        '
        Me.lcMealReportByIndi_DateGrid.Control = Me.grdMealReportByIndi_Date
        Me.lcMealReportByIndi_DateGrid.CustomizationFormText = "lcMealReportByIndi_DateGrid"
        Me.lcMealReportByIndi_DateGrid.Location = New System.Drawing.Point(429, 0)
        Me.lcMealReportByIndi_DateGrid.Name = "lcMealReportByIndi_DateGrid"
        Me.lcMealReportByIndi_DateGrid.Size = New System.Drawing.Size(226, 402)
        Me.lcMealReportByIndi_DateGrid.Text = "lcMealReportByIndi_DateGrid"
        Me.lcMealReportByIndi_DateGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcMealReportByIndi_DateGrid.TextToControlDistance = 0
        Me.lcMealReportByIndi_DateGrid.TextVisible = False
        Me.lcMealReportByIndi_DateGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcMealReportByMealTypeGrid
        '
        Me.lcMealReportByMealTypeGrid.Control = Me.grdMealReportByMealType
        Me.lcMealReportByMealTypeGrid.CustomizationFormText = "lcMealReportByMealTypeGrid"
        Me.lcMealReportByMealTypeGrid.Location = New System.Drawing.Point(655, 0)
        Me.lcMealReportByMealTypeGrid.Name = "lcMealReportByMealTypeGrid"
        Me.lcMealReportByMealTypeGrid.Size = New System.Drawing.Size(658, 402)
        Me.lcMealReportByMealTypeGrid.Text = "lcMealReportByMealTypeGrid"
        Me.lcMealReportByMealTypeGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcMealReportByMealTypeGrid.TextToControlDistance = 0
        Me.lcMealReportByMealTypeGrid.TextVisible = False
        Me.lcMealReportByMealTypeGrid.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpSearchCriteria, Me.grpMealType, Me.lblCriteria, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem5, Me.LayoutControlItem2})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1337, 266)
        Me.LayoutControlGroup10.Text = "LayoutControlGroup10"
        Me.LayoutControlGroup10.TextVisible = False
        '
        'grpSearchCriteria
        '
        Me.grpSearchCriteria.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSearchCriteria.AppearanceGroup.Options.UseFont = True
        Me.grpSearchCriteria.CustomizationFormText = "LayoutControlGroup3"
        Me.grpSearchCriteria.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblStartDate, Me.lblEndDate, Me.lblReportType})
        Me.grpSearchCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpSearchCriteria.Name = "grpSearchCriteria"
        Me.grpSearchCriteria.Size = New System.Drawing.Size(373, 216)
        Me.grpSearchCriteria.Text = "Search Criteria"
        '
        'lblStartDate
        '
        Me.lblStartDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.AppearanceItemCaption.Options.UseFont = True
        Me.lblStartDate.Control = Me.dtMealReportStartDate
        Me.lblStartDate.CustomizationFormText = "LayoutControlItem1"
        Me.lblStartDate.Location = New System.Drawing.Point(0, 0)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(349, 24)
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblEndDate
        '
        Me.lblEndDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.AppearanceItemCaption.Options.UseFont = True
        Me.lblEndDate.Control = Me.dtMealReportEndDate
        Me.lblEndDate.CustomizationFormText = "LayoutControlItem3"
        Me.lblEndDate.Location = New System.Drawing.Point(0, 24)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(349, 24)
        Me.lblEndDate.Text = "End Date"
        Me.lblEndDate.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblReportType
        '
        Me.lblReportType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportType.AppearanceItemCaption.Options.UseFont = True
        Me.lblReportType.Control = Me.rgMealReportType
        Me.lblReportType.CustomizationFormText = "Report Type"
        Me.lblReportType.Location = New System.Drawing.Point(0, 48)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(349, 125)
        Me.lblReportType.Text = "Report Type"
        Me.lblReportType.TextSize = New System.Drawing.Size(60, 13)
        '
        'grpMealType
        '
        Me.grpMealType.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMealType.AppearanceGroup.Options.UseFont = True
        Me.grpMealType.CustomizationFormText = "LayoutControlGroup9"
        Me.grpMealType.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19})
        Me.grpMealType.Location = New System.Drawing.Point(373, 0)
        Me.grpMealType.Name = "grpMealType"
        Me.grpMealType.Size = New System.Drawing.Size(205, 216)
        Me.grpMealType.Text = "Meal Type"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.clbMealType
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(181, 173)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'lblCriteria
        '
        Me.lblCriteria.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria.AppearanceGroup.Options.UseFont = True
        Me.lblCriteria.CustomizationFormText = "LayoutControlGroup4"
        Me.lblCriteria.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem20, Me.LayoutControlItem7, Me.SplitterItem1, Me.SplitterItem2})
        Me.lblCriteria.Location = New System.Drawing.Point(578, 0)
        Me.lblCriteria.Name = "lblCriteria"
        Me.lblCriteria.Size = New System.Drawing.Size(735, 216)
        Me.lblCriteria.Text = "Criteria"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.clbMealDepartment
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(193, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(261, 173)
        Me.LayoutControlItem6.Text = "Department"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.clbMealCardHolder
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(461, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(250, 173)
        Me.LayoutControlItem20.Text = "Card Holder"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.clbMealCompany
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(186, 173)
        Me.LayoutControlItem7.Text = "Company"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(186, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(7, 173)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem2"
        Me.SplitterItem2.Location = New System.Drawing.Point(454, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(7, 173)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btEvtReportReport
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(186, 216)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(187, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton3
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(373, 216)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(205, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(578, 216)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(735, 26)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btEvtReportPreview
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(186, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.CustomizationFormText = "SplitterItem3"
        Me.SplitterItem3.Location = New System.Drawing.Point(0, 266)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(1337, 7)
        '
        'tabMealManagementReader
        '
        Me.tabMealManagementReader.CustomizationFormText = "LayoutControlGroup6"
        Me.tabMealManagementReader.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.grpMealMngtReader, Me.LayoutControlGroup3})
        Me.tabMealManagementReader.Location = New System.Drawing.Point(0, 0)
        Me.tabMealManagementReader.Name = "tabMealManagementReader"
        Me.tabMealManagementReader.Size = New System.Drawing.Size(1337, 699)
        Me.tabMealManagementReader.Text = "Management Readers"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(666, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(671, 699)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpMealMngtReader
        '
        Me.grpMealMngtReader.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMealMngtReader.AppearanceGroup.Options.UseFont = True
        Me.grpMealMngtReader.CustomizationFormText = "LayoutControlGroup7"
        Me.grpMealMngtReader.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlGroup4, Me.LayoutControlGroup6})
        Me.grpMealMngtReader.Location = New System.Drawing.Point(0, 0)
        Me.grpMealMngtReader.Name = "grpMealMngtReader"
        Me.grpMealMngtReader.Size = New System.Drawing.Size(666, 294)
        Me.grpMealMngtReader.Text = "Meal Management Readers"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btMealMngtReaderAdd
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 35)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(34, 35)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(321, 35)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btMealMngtReaderRemove
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(321, 216)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(321, 35)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = " "
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMngtReaderArea, Me.lblMngtReaderFloor, Me.lblMngtReader})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(642, 96)
        Me.LayoutControlGroup4.Text = " "
        Me.LayoutControlGroup4.TextVisible = False
        '
        'lblMngtReaderArea
        '
        Me.lblMngtReaderArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReaderArea.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReaderArea.Control = Me.cbeMngtReaderArea
        Me.lblMngtReaderArea.CustomizationFormText = "LayoutControlItem9"
        Me.lblMngtReaderArea.Location = New System.Drawing.Point(0, 0)
        Me.lblMngtReaderArea.Name = "lblMngtReaderArea"
        Me.lblMngtReaderArea.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReaderArea.Text = "Area"
        Me.lblMngtReaderArea.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblMngtReaderFloor
        '
        Me.lblMngtReaderFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReaderFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReaderFloor.Control = Me.cbeMngtReaderFloor
        Me.lblMngtReaderFloor.CustomizationFormText = "LayoutControlItem10"
        Me.lblMngtReaderFloor.Location = New System.Drawing.Point(0, 24)
        Me.lblMngtReaderFloor.Name = "lblMngtReaderFloor"
        Me.lblMngtReaderFloor.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReaderFloor.Text = "Floor"
        Me.lblMngtReaderFloor.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblMngtReader
        '
        Me.lblMngtReader.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReader.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReader.Control = Me.cbeMngtReaders
        Me.lblMngtReader.CustomizationFormText = "LayoutControlItem11"
        Me.lblMngtReader.Location = New System.Drawing.Point(0, 48)
        Me.lblMngtReader.Name = "lblMngtReader"
        Me.lblMngtReader.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReader.Text = "Reader"
        Me.lblMngtReader.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = " "
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMngtReaderMealType, Me.lblMngtReaderUnitPrice, Me.lblMngtReaderStartTime, Me.lblMngtReaderEndTime})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(642, 120)
        Me.LayoutControlGroup6.Text = " "
        Me.LayoutControlGroup6.TextVisible = False
        '
        'lblMngtReaderMealType
        '
        Me.lblMngtReaderMealType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReaderMealType.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReaderMealType.Control = Me.cbeMngtReaderMealType
        Me.lblMngtReaderMealType.CustomizationFormText = "LayoutControlItem12"
        Me.lblMngtReaderMealType.Location = New System.Drawing.Point(0, 0)
        Me.lblMngtReaderMealType.Name = "lblMngtReaderMealType"
        Me.lblMngtReaderMealType.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReaderMealType.Text = "Meal Type"
        Me.lblMngtReaderMealType.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblMngtReaderUnitPrice
        '
        Me.lblMngtReaderUnitPrice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReaderUnitPrice.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReaderUnitPrice.Control = Me.teMngtReaderUnitPrice
        Me.lblMngtReaderUnitPrice.CustomizationFormText = "Amount"
        Me.lblMngtReaderUnitPrice.Location = New System.Drawing.Point(0, 24)
        Me.lblMngtReaderUnitPrice.Name = "lblMngtReaderUnitPrice"
        Me.lblMngtReaderUnitPrice.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReaderUnitPrice.Text = "Unit Price"
        Me.lblMngtReaderUnitPrice.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblMngtReaderStartTime
        '
        Me.lblMngtReaderStartTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReaderStartTime.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReaderStartTime.Control = Me.teMngtReaderStartTime
        Me.lblMngtReaderStartTime.CustomizationFormText = "LayoutControlItem3"
        Me.lblMngtReaderStartTime.Location = New System.Drawing.Point(0, 48)
        Me.lblMngtReaderStartTime.Name = "lblMngtReaderStartTime"
        Me.lblMngtReaderStartTime.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReaderStartTime.Text = "Start Time"
        Me.lblMngtReaderStartTime.TextSize = New System.Drawing.Size(60, 13)
        '
        'lblMngtReaderEndTime
        '
        Me.lblMngtReaderEndTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMngtReaderEndTime.AppearanceItemCaption.Options.UseFont = True
        Me.lblMngtReaderEndTime.Control = Me.teMngtReaderEndTime
        Me.lblMngtReaderEndTime.CustomizationFormText = "LayoutControlItem9"
        Me.lblMngtReaderEndTime.Location = New System.Drawing.Point(0, 72)
        Me.lblMngtReaderEndTime.Name = "lblMngtReaderEndTime"
        Me.lblMngtReaderEndTime.Size = New System.Drawing.Size(618, 24)
        Me.lblMngtReaderEndTime.Text = "End Time"
        Me.lblMngtReaderEndTime.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMealManagementReaderList})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 294)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(666, 405)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lblMealManagementReaderList
        '
        Me.lblMealManagementReaderList.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMealManagementReaderList.AppearanceItemCaption.Options.UseFont = True
        Me.lblMealManagementReaderList.Control = Me.grdMealMngtReader
        Me.lblMealManagementReaderList.CustomizationFormText = "LayoutControlItem15"
        Me.lblMealManagementReaderList.Location = New System.Drawing.Point(0, 0)
        Me.lblMealManagementReaderList.Name = "lblMealManagementReaderList"
        Me.lblMealManagementReaderList.Size = New System.Drawing.Size(642, 381)
        Me.lblMealManagementReaderList.Text = "Readers"
        Me.lblMealManagementReaderList.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblMealManagementReaderList.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlGroup8, Me.LayoutControlGroup1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1337, 699)
        Me.LayoutControlGroup2.Text = "Monitoring"
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
    End Sub

End Class
