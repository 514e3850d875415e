Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentBatchReportGrids()
        Dim GridLevelNode12 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        CType(Me.EmptySpaceItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDetailInfoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTel1New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTel2New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonAddressNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonEmailNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonTel3New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonPlateNoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbSocialNoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbETCNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonMemoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbRegistrationDateNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabTimescheduleMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbTimescheduleMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbTimeIntervalList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHolidayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTSHoliday2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTSHoliday3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTSHoliday1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbTimescheduleName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessRightMngt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightDoorTSList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessRightMngtNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightNameNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightDoorTSListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightListNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRightMemoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBatchProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcgBatchProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBatchUploadCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCHRFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCHRCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCHRIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchCHRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCHRRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCHRCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCHRController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBatchModiCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchModiCHRCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchModiCHRFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchModiCHRCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchModiCHRIndividual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbBatchModiCHRCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchModiCHRRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchModiCHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiAccessRight3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiEnrollDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiExpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiAccessRight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiAccessRight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiAccessRight4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchModiAccessRight5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBatchImportCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchImportCHRFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchImportCHRFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchImportCHRAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchImportCHRImportPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBatchImportCHRImportPhotoFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvCardHolderCardList
        '
        Me.gvCardHolderCardList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.Empty.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderCardList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderCardList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardHolderCardList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderCardList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardHolderCardList.Appearance.Preview.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.Row.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardHolderCardList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25})
        Me.gvCardHolderCardList.GridControl = Me.grdCardReport
        Me.gvCardHolderCardList.Name = "gvCardHolderCardList"
        Me.gvCardHolderCardList.OptionsCustomization.AllowFilter = False
        Me.gvCardHolderCardList.OptionsPrint.PrintDetails = True
        Me.gvCardHolderCardList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "GridColumn16"
        Me.GridColumn16.Name = "GridColumn16"
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "GridColumn19"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "GridColumn20"
        Me.GridColumn20.Name = "GridColumn20"
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "GridColumn21"
        Me.GridColumn21.Name = "GridColumn21"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "GridColumn23"
        Me.GridColumn23.Name = "GridColumn23"
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "GridColumn25"
        Me.GridColumn25.Name = "GridColumn25"
        '
        'grdCardReport
        '
        GridLevelNode12.LevelTemplate = Me.gvCardHolderCardList
        GridLevelNode12.RelationName = "CardList"
        Me.grdCardReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode12})
        Me.grdCardReport.Location = New System.Drawing.Point(48, 390)
        Me.grdCardReport.MainView = Me.gvCardCardHolderList
        Me.grdCardReport.Name = "grdCardReport"
        Me.grdCardReport.Size = New System.Drawing.Size(1088, 266)
        Me.grdCardReport.TabIndex = 60
        Me.grdCardReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardCardHolderList, Me.gvCardHolderCardList})
        '
        'gvCardCardHolderList
        '
        Me.gvCardCardHolderList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.Empty.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardCardHolderList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardCardHolderList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardCardHolderList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardCardHolderList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardCardHolderList.Appearance.Preview.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.Row.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardCardHolderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn26})
        Me.gvCardCardHolderList.GridControl = Me.grdCardReport
        Me.gvCardCardHolderList.Name = "gvCardCardHolderList"
        Me.gvCardCardHolderList.OptionsBehavior.Editable = False
        Me.gvCardCardHolderList.OptionsCustomization.AllowFilter = False
        Me.gvCardCardHolderList.OptionsDetail.ShowDetailTabs = False
        Me.gvCardCardHolderList.OptionsPrint.PrintDetails = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "PersonID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "PersonLastName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "CompanyName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "DepartmentName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "TitleName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "PersonRegistrationDate"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 5
        '
        'gvCardHolderModiCardList
        '
        Me.gvCardHolderModiCardList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.Empty.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderModiCardList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardHolderModiCardList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderModiCardList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardHolderModiCardList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderModiCardList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardHolderModiCardList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardHolderModiCardList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderModiCardList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardHolderModiCardList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardHolderModiCardList.Appearance.Preview.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardHolderModiCardList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.Row.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardHolderModiCardList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderModiCardList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardHolderModiCardList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn14, Me.GridColumn15, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33})
        Me.gvCardHolderModiCardList.GridControl = Me.grdCardModiReport
        Me.gvCardHolderModiCardList.Name = "gvCardHolderModiCardList"
        Me.gvCardHolderModiCardList.OptionsPrint.PrintDetails = True
        Me.gvCardHolderModiCardList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "GridColumn16"
        Me.GridColumn10.Name = "GridColumn10"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "GridColumn17"
        Me.GridColumn14.Name = "GridColumn14"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "GridColumn18"
        Me.GridColumn15.Name = "GridColumn15"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn19"
        Me.GridColumn27.Name = "GridColumn27"
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn20"
        Me.GridColumn28.Name = "GridColumn28"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn21"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn22"
        Me.GridColumn30.Name = "GridColumn30"
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "GridColumn23"
        Me.GridColumn31.Name = "GridColumn31"
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "GridColumn24"
        Me.GridColumn32.Name = "GridColumn32"
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "GridColumn25"
        Me.GridColumn33.Name = "GridColumn33"
        '
        'grdCardModiReport
        '
        Me.grdCardModiReport.Location = New System.Drawing.Point(48, 438)
        Me.grdCardModiReport.MainView = Me.gvCardModiCardHolderList
        Me.grdCardModiReport.Name = "grdCardModiReport"
        Me.grdCardModiReport.Size = New System.Drawing.Size(1088, 218)
        Me.grdCardModiReport.TabIndex = 61
        Me.grdCardModiReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardModiCardHolderList, Me.gvCardHolderModiCardList})
        '
        'gvCardModiCardHolderList
        '
        Me.gvCardModiCardHolderList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.Empty.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardModiCardHolderList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardModiCardHolderList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardModiCardHolderList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardModiCardHolderList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardModiCardHolderList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardModiCardHolderList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardModiCardHolderList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardModiCardHolderList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardModiCardHolderList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardModiCardHolderList.Appearance.Preview.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardModiCardHolderList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.Row.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardModiCardHolderList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardModiCardHolderList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardModiCardHolderList.GridControl = Me.grdCardModiReport
        Me.gvCardModiCardHolderList.Name = "gvCardModiCardHolderList"
        Me.gvCardModiCardHolderList.OptionsDetail.ShowDetailTabs = False
        Me.gvCardModiCardHolderList.OptionsPrint.PrintDetails = True
        Me.gvCardModiCardHolderList.OptionsSelection.MultiSelect = True
        '
        'grdCardHolderImportList
        '
        Me.grdCardHolderImportList.Location = New System.Drawing.Point(48, 236)
        Me.grdCardHolderImportList.MainView = Me.gvCardHolderImportList
        Me.grdCardHolderImportList.Name = "grdCardHolderImportList"
        Me.grdCardHolderImportList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemTextEdit4, Me.RepositoryItemTextEdit5, Me.RepositoryItemTextEdit6, Me.RepositoryItemTextEdit7, Me.RepositoryItemTextEdit8, Me.RepositoryItemTextEdit9, Me.RepositoryItemTextEdit10, Me.RepositoryItemTextEdit11, Me.RepositoryItemTextEdit12})
        Me.grdCardHolderImportList.Size = New System.Drawing.Size(1088, 297)
        Me.grdCardHolderImportList.TabIndex = 61
        Me.grdCardHolderImportList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardHolderImportList})
        '
        'gvCardHolderImportList
        '
        Me.gvCardHolderImportList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.Empty.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderImportList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardHolderImportList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderImportList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardHolderImportList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
    End Sub
End Class
