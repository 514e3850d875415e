Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentAccessRightGridsAndTopPanel()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        '
        'gvAllowedDoorList
        '
        Me.gvAllowedDoorList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.GroupButton.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAllowedDoorList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAllowedDoorList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAllowedDoorList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAllowedDoorList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAllowedDoorList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.HorzLine.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.OddRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAllowedDoorList.Appearance.Preview.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.Preview.Options.UseForeColor = True
        Me.gvAllowedDoorList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.Row.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.VertLine.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAllowedDoorList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58})
        Me.gvAllowedDoorList.GridControl = Me.grdAllowedCardHolderReport
        Me.gvAllowedDoorList.Name = "gvAllowedDoorList"
        Me.gvAllowedDoorList.OptionsDetail.ShowDetailTabs = False
        Me.gvAllowedDoorList.OptionsFind.AlwaysVisible = True
        Me.gvAllowedDoorList.OptionsPrint.ExpandAllDetails = True
        Me.gvAllowedDoorList.OptionsPrint.PrintDetails = True
        Me.gvAllowedDoorList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "GridColumn1"
        Me.GridColumn53.FieldName = "PersonID"
        Me.GridColumn53.Name = "GridColumn53"
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "GridColumn2"
        Me.GridColumn54.FieldName = "PersonLastName"
        Me.GridColumn54.Name = "GridColumn54"
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "GridColumn3"
        Me.GridColumn55.FieldName = "CompanyName"
        Me.GridColumn55.Name = "GridColumn55"
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "GridColumn4"
        Me.GridColumn56.FieldName = "DepartmentName"
        Me.GridColumn56.Name = "GridColumn56"
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "GridColumn5"
        Me.GridColumn57.FieldName = "TitleName"
        Me.GridColumn57.Name = "GridColumn57"
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "GridColumn26"
        Me.GridColumn58.FieldName = "PersonRegistrationDate"
        Me.GridColumn58.Name = "GridColumn58"
        '
        'gvAccessRightDetailReport
        '
        Me.gvAccessRightDetailReport.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.Empty.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightDetailReport.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessRightDetailReport.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightDetailReport.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessRightDetailReport.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightDetailReport.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessRightDetailReport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessRightDetailReport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightDetailReport.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessRightDetailReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessRightDetailReport.Appearance.Preview.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessRightDetailReport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.Row.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessRightDetailReport.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightDetailReport.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessRightDetailReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn74, Me.GridColumn75, Me.GridColumn76, Me.GridColumn77, Me.GridColumn78, Me.GridColumn79, Me.GridColumn80, Me.GridColumn81, Me.GridColumn82, Me.GridColumn83})
        Me.gvAccessRightDetailReport.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvAccessRightDetailReport.GridControl = Me.grdAccessRightDetailReport
        Me.gvAccessRightDetailReport.Name = "gvAccessRightDetailReport"
        Me.gvAccessRightDetailReport.OptionsPrint.ExpandAllDetails = True
        Me.gvAccessRightDetailReport.OptionsPrint.PrintDetails = True
        Me.gvAccessRightDetailReport.OptionsView.ShowGroupPanel = False
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "GridColumn16"
        Me.GridColumn74.Name = "GridColumn74"
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "GridColumn17"
        Me.GridColumn75.Name = "GridColumn75"
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "GridColumn18"
        Me.GridColumn76.Name = "GridColumn76"
        '
        'GridColumn77
        '
        Me.GridColumn77.Caption = "GridColumn19"
        Me.GridColumn77.Name = "GridColumn77"
        '
        'GridColumn78
        '
        Me.GridColumn78.Caption = "GridColumn20"
        Me.GridColumn78.Name = "GridColumn78"
        '
        'GridColumn79
        '
        Me.GridColumn79.Caption = "GridColumn21"
        Me.GridColumn79.Name = "GridColumn79"
        '
        'GridColumn80
        '
        Me.GridColumn80.Caption = "GridColumn22"
        Me.GridColumn80.Name = "GridColumn80"
        '
        'GridColumn81
        '
        Me.GridColumn81.Caption = "GridColumn23"
        Me.GridColumn81.Name = "GridColumn81"
        '
        'GridColumn82
        '
        Me.GridColumn82.Caption = "GridColumn24"
        Me.GridColumn82.Name = "GridColumn82"
        '
        'GridColumn83
        '
        Me.GridColumn83.Caption = "GridColumn25"
        Me.GridColumn83.Name = "GridColumn83"
        '
        'grdAccessRightDetailReport
        '
        Me.grdAccessRightDetailReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode7.LevelTemplate = Me.gvAccessRightDetailReport
        GridLevelNode7.RelationName = "AccessRightList"
        Me.grdAccessRightDetailReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode7})
        Me.grdAccessRightDetailReport.Location = New System.Drawing.Point(1085, 344)
        Me.grdAccessRightDetailReport.MainView = Me.gvAccessRightMasterReport
        Me.grdAccessRightDetailReport.MenuManager = Me.barManager
        Me.grdAccessRightDetailReport.Name = "grdAccessRightDetailReport"
        Me.grdAccessRightDetailReport.Size = New System.Drawing.Size(260, 385)
        Me.grdAccessRightDetailReport.TabIndex = 64
        Me.grdAccessRightDetailReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccessRightMasterReport, Me.gvAccessRightDetailReport})
        '
        'gvAccessRightMasterReport
        '
        Me.gvAccessRightMasterReport.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.Empty.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightMasterReport.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessRightMasterReport.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightMasterReport.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessRightMasterReport.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightMasterReport.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessRightMasterReport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessRightMasterReport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightMasterReport.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessRightMasterReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessRightMasterReport.Appearance.Preview.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessRightMasterReport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.Row.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessRightMasterReport.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightMasterReport.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessRightMasterReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn84, Me.GridColumn85, Me.GridColumn86, Me.GridColumn87, Me.GridColumn88, Me.GridColumn89})
        Me.gvAccessRightMasterReport.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvAccessRightMasterReport.GridControl = Me.grdAccessRightDetailReport
        Me.gvAccessRightMasterReport.Name = "gvAccessRightMasterReport"
        Me.gvAccessRightMasterReport.OptionsDetail.ShowDetailTabs = False
        Me.gvAccessRightMasterReport.OptionsFind.AlwaysVisible = True
        Me.gvAccessRightMasterReport.OptionsPrint.ExpandAllDetails = True
        Me.gvAccessRightMasterReport.OptionsPrint.PrintDetails = True
        '
        'GridColumn84
        '
        Me.GridColumn84.Caption = "GridColumn1"
        Me.GridColumn84.FieldName = "PersonID"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 0
        '
        'GridColumn85
        '
        Me.GridColumn85.Caption = "GridColumn2"
        Me.GridColumn85.FieldName = "PersonLastName"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.Visible = True
        Me.GridColumn85.VisibleIndex = 1
        '
        'GridColumn86
        '
        Me.GridColumn86.Caption = "GridColumn3"
        Me.GridColumn86.FieldName = "CompanyName"
        Me.GridColumn86.Name = "GridColumn86"
        Me.GridColumn86.Visible = True
        Me.GridColumn86.VisibleIndex = 2
        '
        'GridColumn87
        '
        Me.GridColumn87.Caption = "GridColumn4"
        Me.GridColumn87.FieldName = "DepartmentName"
        Me.GridColumn87.Name = "GridColumn87"
        Me.GridColumn87.Visible = True
        Me.GridColumn87.VisibleIndex = 3
        '
        'GridColumn88
        '
        Me.GridColumn88.Caption = "GridColumn5"
        Me.GridColumn88.FieldName = "TitleName"
        Me.GridColumn88.Name = "GridColumn88"
        Me.GridColumn88.Visible = True
        Me.GridColumn88.VisibleIndex = 4
        '
        'GridColumn89
        '
        Me.GridColumn89.Caption = "GridColumn26"
        Me.GridColumn89.FieldName = "PersonRegistrationDate"
        Me.GridColumn89.Name = "GridColumn89"
        Me.GridColumn89.Visible = True
        Me.GridColumn89.VisibleIndex = 5
        '
        'gvAccessibleDoorList
        '
        Me.gvAccessibleDoorList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.Empty.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessibleDoorList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessibleDoorList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessibleDoorList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessibleDoorList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessibleDoorList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessibleDoorList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessibleDoorList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessibleDoorList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessibleDoorList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessibleDoorList.Appearance.Preview.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessibleDoorList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.Row.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessibleDoorList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleDoorList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessibleDoorList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn36, Me.GridColumn42, Me.GridColumn59, Me.GridColumn60, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.GridColumn65, Me.GridColumn66})
        Me.gvAccessibleDoorList.GridControl = Me.grdAccessibleDoorReport
        Me.gvAccessibleDoorList.Name = "gvAccessibleDoorList"
        Me.gvAccessibleDoorList.OptionsDetail.ShowDetailTabs = False
        Me.gvAccessibleDoorList.OptionsPrint.PrintDetails = True
        Me.gvAccessibleDoorList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn36
        '
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 0
        '
        'GridColumn42
        '
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 1
        '
        'GridColumn59
        '
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 2
        '
        'GridColumn60
        '
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 3
        '
        'GridColumn62
        '
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 4
        '
        'GridColumn63
        '
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 5
        '
        'GridColumn64
        '
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 6
        '
        'GridColumn65
        '
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 7
        '
        'GridColumn66
        '
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 8
        '
        'grdAccessibleDoorReport
        '
        Me.grdAccessibleDoorReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode8.LevelTemplate = Me.gvAccessibleDoorList
        GridLevelNode8.RelationName = "DoorList"
        Me.grdAccessibleDoorReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode8})
        Me.grdAccessibleDoorReport.Location = New System.Drawing.Point(36, 344)
        Me.grdAccessibleDoorReport.MainView = Me.gvAccessibleCardHolderList
        Me.grdAccessibleDoorReport.MenuManager = Me.barManager
        Me.grdAccessibleDoorReport.Name = "grdAccessibleDoorReport"
        Me.grdAccessibleDoorReport.Size = New System.Drawing.Size(652, 385)
        Me.grdAccessibleDoorReport.TabIndex = 69
        Me.grdAccessibleDoorReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccessibleCardHolderList, Me.gvAccessibleCardList, Me.gvAccessibleDoorList})
        '
        'gvAccessibleCardHolderList
        '
        Me.gvAccessibleCardHolderList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.Empty.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessibleCardHolderList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessibleCardHolderList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessibleCardHolderList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessibleCardHolderList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessibleCardHolderList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessibleCardHolderList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessibleCardHolderList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessibleCardHolderList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessibleCardHolderList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessibleCardHolderList.Appearance.Preview.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessibleCardHolderList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.Row.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardHolderList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessibleCardHolderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn37})
        Me.gvAccessibleCardHolderList.GridControl = Me.grdAccessibleDoorReport
        Me.gvAccessibleCardHolderList.Name = "gvAccessibleCardHolderList"
        Me.gvAccessibleCardHolderList.OptionsDetail.ShowDetailTabs = False
        Me.gvAccessibleCardHolderList.OptionsFind.AlwaysVisible = True
        Me.gvAccessibleCardHolderList.OptionsPrint.PrintDetails = True
        Me.gvAccessibleCardHolderList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn29"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn30"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 3
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "GridColumn31"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 4
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "GridColumn32"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 5
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "GridColumn33"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 6
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "GridColumn34"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 7
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "GridColumn35"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 8
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "GridColumn37"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 9
        '
        'gvAccessibleCardList
        '
        Me.gvAccessibleCardList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.Empty.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessibleCardList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessibleCardList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessibleCardList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessibleCardList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessibleCardList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessibleCardList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessibleCardList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessibleCardList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessibleCardList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessibleCardList.Appearance.Preview.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessibleCardList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.Row.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessibleCardList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessibleCardList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessibleCardList.GridControl = Me.grdAccessibleDoorReport
        Me.gvAccessibleCardList.Name = "gvAccessibleCardList"
        Me.gvAccessibleCardList.OptionsDetail.ShowDetailTabs = False
        Me.gvAccessibleCardList.OptionsPrint.PrintDetails = True
        Me.gvAccessibleCardList.OptionsView.ShowGroupPanel = False
        '
        'Bar
        '
        Me.Bar.BarName = "MainMenu"
        Me.Bar.DockCol = 0
        Me.Bar.DockRow = 0
        Me.Bar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar.OptionsBar.DrawDragBorder = False
        Me.Bar.OptionsBar.MultiLine = True
        Me.Bar.OptionsBar.UseWholeRow = True
        Me.Bar.Text = "MainMenu"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbReportTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1381, 56)
        Me.PanelControl1.TabIndex = 10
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

    End Sub

End Class
