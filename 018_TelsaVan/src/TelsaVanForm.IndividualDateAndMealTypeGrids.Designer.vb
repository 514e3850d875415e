Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

    '''<summary>
    '''    GUI Builder will build it
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponentIndividualDateAndMealTypeGrids()
        Dim GridLevelNode18 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode19 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode20 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode21 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        '
        'gvMealReportByIndi_MealType3
        '
        Me.gvMealReportByIndi_MealType3.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_MealType3.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByIndi_MealType3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_MealType3.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByIndi_MealType3.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn64})
        Me.gvMealReportByIndi_MealType3.GridControl = Me.grdMealReportByIndi_MealType
        Me.gvMealReportByIndi_MealType3.Name = "gvMealReportByIndi_MealType3"
        Me.gvMealReportByIndi_MealType3.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByIndi_MealType3.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByIndi_MealType3.OptionsPrint.PrintDetails = True
        Me.gvMealReportByIndi_MealType3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "GridColumn20"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "GridColumn21"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 1
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 2
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "GridColumn23"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 3
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 4
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "GridColumn25"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 5
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 6
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 7
        '
        'GridColumn28
        '
        Me.GridColumn28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 8
        '
        'GridColumn64
        '
        Me.GridColumn64.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn64.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn64.Caption = "GridColumn64"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 9
        '
        'gvMealReportByIndi_Date2
        '
        Me.gvMealReportByIndi_Date2.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_Date2.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date2.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_Date2.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date2.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_Date2.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByIndi_Date2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_Date2.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByIndi_Date2.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date2.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByIndi_Date2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn66})
        Me.gvMealReportByIndi_Date2.GridControl = Me.grdMealReportByIndi_Date
        Me.gvMealReportByIndi_Date2.Name = "gvMealReportByIndi_Date2"
        Me.gvMealReportByIndi_Date2.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByIndi_Date2.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByIndi_Date2.OptionsPrint.PrintDetails = True
        Me.gvMealReportByIndi_Date2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "GridColumn42"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 0
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "GridColumn43"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 1
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "GridColumn44"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 2
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "GridColumn45"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 3
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "GridColumn46"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 4
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "GridColumn47"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 5
        '
        'GridColumn48
        '
        Me.GridColumn48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn48.Caption = "GridColumn48"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 6
        '
        'GridColumn66
        '
        Me.GridColumn66.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn66.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn66.Caption = "GridColumn66"
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 7
        '
        'grdMealReportByIndi_Date
        '
        Me.grdMealReportByIndi_Date.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode18.LevelTemplate = Me.gvMealReportByIndi_Date2
        GridLevelNode19.LevelTemplate = Me.gvMealReportByIndi_Date3
        GridLevelNode19.RelationName = "MRBI2"
        GridLevelNode18.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode19})
        GridLevelNode18.RelationName = "MRBI1"
        Me.grdMealReportByIndi_Date.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode18})
        Me.grdMealReportByIndi_Date.Location = New System.Drawing.Point(465, 331)
        Me.grdMealReportByIndi_Date.MainView = Me.gvMealReportByIndi_Date1
        Me.grdMealReportByIndi_Date.MenuManager = Me.barManager
        Me.grdMealReportByIndi_Date.Name = "grdMealReportByIndi_Date"
        Me.grdMealReportByIndi_Date.Size = New System.Drawing.Size(222, 398)
        Me.grdMealReportByIndi_Date.TabIndex = 55
        Me.grdMealReportByIndi_Date.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMealReportByIndi_Date1, Me.gvMealReportByIndi_Date3, Me.gvMealReportByIndi_Date2})
        '
        'gvMealReportByIndi_Date1
        '
        Me.gvMealReportByIndi_Date1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_Date1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date1.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_Date1.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_Date1.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByIndi_Date1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_Date1.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByIndi_Date1.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date1.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByIndi_Date1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn40, Me.GridColumn41, Me.GridColumn65})
        Me.gvMealReportByIndi_Date1.GridControl = Me.grdMealReportByIndi_Date
        Me.gvMealReportByIndi_Date1.Name = "gvMealReportByIndi_Date1"
        Me.gvMealReportByIndi_Date1.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByIndi_Date1.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByIndi_Date1.OptionsPrint.PrintDetails = True
        Me.gvMealReportByIndi_Date1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "GridColumn40"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 0
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn41.Caption = "GridColumn41"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 1
        '
        'GridColumn65
        '
        Me.GridColumn65.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn65.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn65.Caption = "GridColumn65"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 2
        '
        'gvMealReportByIndi_Date3
        '
        Me.gvMealReportByIndi_Date3.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_Date3.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date3.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_Date3.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date3.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_Date3.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByIndi_Date3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_Date3.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByIndi_Date3.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByIndi_Date3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_Date3.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByIndi_Date3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn67})
        Me.gvMealReportByIndi_Date3.GridControl = Me.grdMealReportByIndi_Date
        Me.gvMealReportByIndi_Date3.Name = "gvMealReportByIndi_Date3"
        Me.gvMealReportByIndi_Date3.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByIndi_Date3.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByIndi_Date3.OptionsPrint.PrintDetails = True
        Me.gvMealReportByIndi_Date3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "GridColumn49"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 0
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "GridColumn50"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 1
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "GridColumn51"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 2
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "GridColumn52"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 3
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "GridColumn53"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 4
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "GridColumn54"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 5
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "GridColumn55"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 6
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "GridColumn56"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 7
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "GridColumn57"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 8
        '
        'GridColumn58
        '
        Me.GridColumn58.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn58.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn58.Caption = "GridColumn58"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 9
        '
        'GridColumn67
        '
        Me.GridColumn67.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn67.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn67.Caption = "GridColumn67"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 10
        '
        'gvMealReportByMealType2
        '
        Me.gvMealReportByMealType2.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByMealType2.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByMealType2.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByMealType2.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByMealType2.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByMealType2.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByMealType2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByMealType2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByMealType2.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByMealType2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByMealType2.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByMealType2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByMealType2.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType2.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByMealType2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn69, Me.GridColumn71})
        Me.gvMealReportByMealType2.GridControl = Me.grdMealReportByMealType
        Me.gvMealReportByMealType2.Name = "gvMealReportByMealType2"
        Me.gvMealReportByMealType2.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByMealType2.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByMealType2.OptionsPrint.PrintDetails = True
        Me.gvMealReportByMealType2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "GridColumn31"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 0
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "GridColumn32"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 1
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "GridColumn33"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 2
        '
        'GridColumn34
        '
        Me.GridColumn34.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn34.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn34.Caption = "GridColumn34"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 3
        '
        'GridColumn69
        '
        Me.GridColumn69.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn69.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn69.Caption = "GridColumn69"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 4
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "GridColumn71"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 5
        '
        'grdMealReportByMealType
        '
        Me.grdMealReportByMealType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode20.LevelTemplate = Me.gvMealReportByMealType2
        GridLevelNode21.LevelTemplate = Me.gvMealReportByMealType3
        GridLevelNode21.RelationName = "MRBT2"
        GridLevelNode20.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode21})
        GridLevelNode20.RelationName = "MRBT1"
        Me.grdMealReportByMealType.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode20})
        Me.grdMealReportByMealType.Location = New System.Drawing.Point(691, 331)
        Me.grdMealReportByMealType.MainView = Me.gvMealReportByMealType1
        Me.grdMealReportByMealType.MenuManager = Me.barManager
        Me.grdMealReportByMealType.Name = "grdMealReportByMealType"
        Me.grdMealReportByMealType.Size = New System.Drawing.Size(654, 398)
        Me.grdMealReportByMealType.TabIndex = 56
        Me.grdMealReportByMealType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMealReportByMealType1, Me.gvMealReportByMealType3, Me.gvMealReportByMealType2})
        '
        'gvMealReportByMealType1
        '
        Me.gvMealReportByMealType1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByMealType1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByMealType1.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByMealType1.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByMealType1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByMealType1.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByMealType1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByMealType1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByMealType1.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByMealType1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByMealType1.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByMealType1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByMealType1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByMealType1.Appearance.ViewCaption.Options.UseFont = True
    End Sub
End Class
