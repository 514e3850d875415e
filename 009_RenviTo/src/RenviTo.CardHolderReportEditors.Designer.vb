Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentCardHolderReportEditors()
        '
        'rgpAAReportOption
        '
        Me.rgpAAReportOption.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "11111"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "22222")})
        Me.rgpAAReportOption.Size = New System.Drawing.Size(411, 64)
        Me.rgpAAReportOption.StyleController = Me.LayoutControl1
        Me.rgpAAReportOption.TabIndex = 56
        '
        'btAAReportReport
        '
        Me.btAAReportReport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btAAReportReport.Appearance.Options.UseFont = True
        Me.btAAReportReport.Location = New System.Drawing.Point(255, 285)
        Me.btAAReportReport.Name = "btAAReportReport"
        Me.btAAReportReport.Size = New System.Drawing.Size(216, 26)
        Me.btAAReportReport.StyleController = Me.LayoutControl1
        Me.btAAReportReport.TabIndex = 43
        Me.btAAReportReport.Text = "Report"
        '
        'btAAReportPreview
        '
        Me.btAAReportPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btAAReportPreview.Appearance.Options.UseFont = True
        Me.btAAReportPreview.Location = New System.Drawing.Point(36, 285)
        Me.btAAReportPreview.Name = "btAAReportPreview"
        Me.btAAReportPreview.Size = New System.Drawing.Size(215, 26)
        Me.btAAReportPreview.StyleController = Me.LayoutControl1
        Me.btAAReportPreview.TabIndex = 42
        Me.btAAReportPreview.Text = "Preview"
        '
        'grdCardDetailReport
        '
        Me.grdCardDetailReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdCardDetailReport.Location = New System.Drawing.Point(823, 344)
        Me.grdCardDetailReport.MainView = Me.gvCardDetailReport
        Me.grdCardDetailReport.MenuManager = Me.barManager
        Me.grdCardDetailReport.Name = "grdCardDetailReport"
        Me.grdCardDetailReport.Size = New System.Drawing.Size(258, 385)
        Me.grdCardDetailReport.TabIndex = 58
        Me.grdCardDetailReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardDetailReport})
        '
        'gvCardDetailReport
        '
        Me.gvCardDetailReport.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.Empty.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardDetailReport.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardDetailReport.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardDetailReport.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardDetailReport.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardDetailReport.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardDetailReport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardDetailReport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardDetailReport.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardDetailReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.OddRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardDetailReport.Appearance.Preview.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardDetailReport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.Row.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.VertLine.Options.UseFont = True
        Me.gvCardDetailReport.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardDetailReport.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardDetailReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn105, Me.GridColumn106, Me.GridColumn107, Me.GridColumn108, Me.GridColumn109, Me.GridColumn110, Me.GridColumn111, Me.GridColumn112, Me.GridColumn113, Me.GridColumn114, Me.GridColumn115, Me.GridColumn116, Me.GridColumn117, Me.GridColumn118, Me.GridColumn119, Me.GridColumn120, Me.GridColumn121})
        Me.gvCardDetailReport.GridControl = Me.grdCardDetailReport
        Me.gvCardDetailReport.Name = "gvCardDetailReport"
        Me.gvCardDetailReport.OptionsFind.AlwaysVisible = True
        Me.gvCardDetailReport.OptionsPrint.ExpandAllDetails = True
        '
        'GridColumn105
        '
        Me.GridColumn105.Caption = "GridColumn105"
        Me.GridColumn105.Name = "GridColumn105"
        Me.GridColumn105.Visible = True
        Me.GridColumn105.VisibleIndex = 0
        '
        'GridColumn106
        '
        Me.GridColumn106.Caption = "GridColumn106"
        Me.GridColumn106.Name = "GridColumn106"
        Me.GridColumn106.Visible = True
        Me.GridColumn106.VisibleIndex = 1
        '
        'GridColumn107
        '
        Me.GridColumn107.Caption = "GridColumn107"
        Me.GridColumn107.Name = "GridColumn107"
        Me.GridColumn107.Visible = True
        Me.GridColumn107.VisibleIndex = 2
        '
        'GridColumn108
        '
        Me.GridColumn108.Caption = "GridColumn108"
        Me.GridColumn108.Name = "GridColumn108"
        Me.GridColumn108.Visible = True
        Me.GridColumn108.VisibleIndex = 3
        '
        'GridColumn109
        '
        Me.GridColumn109.Caption = "GridColumn109"
        Me.GridColumn109.Name = "GridColumn109"
        Me.GridColumn109.Visible = True
        Me.GridColumn109.VisibleIndex = 4
        '
        'GridColumn110
        '
        Me.GridColumn110.Caption = "GridColumn110"
        Me.GridColumn110.Name = "GridColumn110"
        Me.GridColumn110.Visible = True
        Me.GridColumn110.VisibleIndex = 5
        '
        'GridColumn111
        '
        Me.GridColumn111.Caption = "GridColumn111"
        Me.GridColumn111.Name = "GridColumn111"
        Me.GridColumn111.Visible = True
        Me.GridColumn111.VisibleIndex = 6
        '
        'GridColumn112
        '
        Me.GridColumn112.Caption = "GridColumn112"
        Me.GridColumn112.Name = "GridColumn112"
        Me.GridColumn112.Visible = True
        Me.GridColumn112.VisibleIndex = 7
        '
        'GridColumn113
        '
        Me.GridColumn113.Caption = "GridColumn113"
        Me.GridColumn113.Name = "GridColumn113"
        Me.GridColumn113.Visible = True
        Me.GridColumn113.VisibleIndex = 8
        '
        'GridColumn114
        '
        Me.GridColumn114.Caption = "GridColumn114"
        Me.GridColumn114.Name = "GridColumn114"
        Me.GridColumn114.Visible = True
        Me.GridColumn114.VisibleIndex = 9
        '
        'GridColumn115
        '
        Me.GridColumn115.Caption = "GridColumn115"
        Me.GridColumn115.Name = "GridColumn115"
        Me.GridColumn115.Visible = True
        Me.GridColumn115.VisibleIndex = 10
        '
        'GridColumn116
        '
        Me.GridColumn116.Caption = "GridColumn116"
        Me.GridColumn116.Name = "GridColumn116"
        Me.GridColumn116.Visible = True
        Me.GridColumn116.VisibleIndex = 11
        '
        'GridColumn117
        '
        Me.GridColumn117.Caption = "GridColumn117"
        Me.GridColumn117.Name = "GridColumn117"
        Me.GridColumn117.Visible = True
        Me.GridColumn117.VisibleIndex = 12
        '
        'GridColumn118
        '
        Me.GridColumn118.Caption = "GridColumn118"
        Me.GridColumn118.Name = "GridColumn118"
        Me.GridColumn118.Visible = True
        Me.GridColumn118.VisibleIndex = 13
        '
        'GridColumn119
        '
        Me.GridColumn119.Caption = "GridColumn119"
        Me.GridColumn119.Name = "GridColumn119"
        Me.GridColumn119.Visible = True
        Me.GridColumn119.VisibleIndex = 14
        '
        'GridColumn120
        '
        Me.GridColumn120.Caption = "GridColumn120"
        Me.GridColumn120.Name = "GridColumn120"
        Me.GridColumn120.Visible = True
        Me.GridColumn120.VisibleIndex = 15
        '
        'GridColumn121
        '
        Me.GridColumn121.Caption = "GridColumn121"
        Me.GridColumn121.Name = "GridColumn121"
        Me.GridColumn121.Visible = True
        Me.GridColumn121.VisibleIndex = 16
        '
        'grdCardHolderDeatilReport
        '
        Me.grdCardHolderDeatilReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdCardHolderDeatilReport.Location = New System.Drawing.Point(298, 344)
        Me.grdCardHolderDeatilReport.MainView = Me.gvCardHolderDeatilReport
        Me.grdCardHolderDeatilReport.MenuManager = Me.barManager
        Me.grdCardHolderDeatilReport.Name = "grdCardHolderDeatilReport"
        Me.grdCardHolderDeatilReport.Size = New System.Drawing.Size(258, 385)
        Me.grdCardHolderDeatilReport.TabIndex = 56
        Me.grdCardHolderDeatilReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardHolderDeatilReport, Me.gvCardCardList})
        '
        'gvCardHolderDeatilReport
        '
        Me.gvCardHolderDeatilReport.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.Empty.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderDeatilReport.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardHolderDeatilReport.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderDeatilReport.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardHolderDeatilReport.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderDeatilReport.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardHolderDeatilReport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardHolderDeatilReport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderDeatilReport.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardHolderDeatilReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.OddRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardHolderDeatilReport.Appearance.Preview.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardHolderDeatilReport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.Row.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.VertLine.Options.UseFont = True
        Me.gvCardHolderDeatilReport.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderDeatilReport.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardHolderDeatilReport.GridControl = Me.grdCardHolderDeatilReport
        Me.gvCardHolderDeatilReport.Name = "gvCardHolderDeatilReport"
        Me.gvCardHolderDeatilReport.OptionsFind.AlwaysVisible = True
        Me.gvCardHolderDeatilReport.OptionsPrint.ExpandAllDetails = True
        '
        'gvCardCardList
        '
        Me.gvCardCardList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardCardList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardCardList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardCardList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardCardList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.Empty.Options.UseFont = True
        Me.gvCardCardList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardCardList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardCardList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardCardList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardCardList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardCardList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardCardList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardCardList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardCardList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardCardList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardCardList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardCardList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardCardList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardCardList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardCardList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardCardList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardCardList.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardCardList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardCardList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardCardList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardCardList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardCardList.Appearance.Preview.Options.UseFont = True
        Me.gvCardCardList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardCardList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.Row.Options.UseFont = True
        Me.gvCardCardList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardCardList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardCardList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardCardList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardCardList.GridControl = Me.grdCardHolderDeatilReport
        Me.gvCardCardList.Name = "gvCardCardList"
        '
        'rgpCHReportOption
        '
        Me.rgpCHReportOption.Location = New System.Drawing.Point(48, 90)
        Me.rgpCHReportOption.MenuManager = Me.barManager
        Me.rgpCHReportOption.Name = "rgpCHReportOption"
        Me.rgpCHReportOption.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgpCHReportOption.Properties.Appearance.Options.UseFont = True
        Me.rgpCHReportOption.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "11111"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "22222"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "33333")})
        Me.rgpCHReportOption.Size = New System.Drawing.Size(411, 64)
        Me.rgpCHReportOption.StyleController = Me.LayoutControl1
        Me.rgpCHReportOption.TabIndex = 55
        '
        'deCHReportExpEnd
        '
        Me.deCHReportExpEnd.EditValue = New Date(2012, 1, 17, 21, 19, 27, 0)
        Me.deCHReportExpEnd.Location = New System.Drawing.Point(1180, 249)
        Me.deCHReportExpEnd.MenuManager = Me.barManager
        Me.deCHReportExpEnd.Name = "deCHReportExpEnd"
        Me.deCHReportExpEnd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deCHReportExpEnd.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.deCHReportExpEnd.Properties.Appearance.Options.UseFont = True
        Me.deCHReportExpEnd.Properties.Appearance.Options.UseForeColor = True
        Me.deCHReportExpEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deCHReportExpEnd.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deCHReportExpEnd.Size = New System.Drawing.Size(153, 20)
        Me.deCHReportExpEnd.StyleController = Me.LayoutControl1
        Me.deCHReportExpEnd.TabIndex = 45
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(1167, 249)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(9, 14)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 54
        Me.LabelControl2.Text = "~"
        '
        'deCHReportExpStart
        '
        Me.deCHReportExpStart.EditValue = New Date(2012, 1, 17, 21, 19, 17, 0)
        Me.deCHReportExpStart.Location = New System.Drawing.Point(1013, 249)
        Me.deCHReportExpStart.MenuManager = Me.barManager
        Me.deCHReportExpStart.Name = "deCHReportExpStart"
        Me.deCHReportExpStart.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deCHReportExpStart.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.deCHReportExpStart.Properties.Appearance.Options.UseFont = True
        Me.deCHReportExpStart.Properties.Appearance.Options.UseForeColor = True
        Me.deCHReportExpStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deCHReportExpStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deCHReportExpStart.Size = New System.Drawing.Size(150, 20)
        Me.deCHReportExpStart.StyleController = Me.LayoutControl1
        Me.deCHReportExpStart.TabIndex = 44
        '
        'ceCHReportExpiration
        '
        Me.ceCHReportExpiration.Location = New System.Drawing.Point(974, 249)
        Me.ceCHReportExpiration.MenuManager = Me.barManager
        Me.ceCHReportExpiration.Name = "ceCHReportExpiration"
        Me.ceCHReportExpiration.Properties.Caption = ""
        Me.ceCHReportExpiration.Size = New System.Drawing.Size(35, 19)
        Me.ceCHReportExpiration.StyleController = Me.LayoutControl1
        Me.ceCHReportExpiration.TabIndex = 46
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(1167, 182)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(9, 14)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 53
        Me.LabelControl1.Text = "~"
        '
        'cbeCHReportDepartment
        '
        Me.cbeCHReportDepartment.Location = New System.Drawing.Point(572, 114)
        Me.cbeCHReportDepartment.MenuManager = Me.barManager
        Me.cbeCHReportDepartment.Name = "cbeCHReportDepartment"
        Me.cbeCHReportDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCHReportDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeCHReportDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCHReportDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCHReportDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCHReportDepartment.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cbeCHReportDepartment.Size = New System.Drawing.Size(374, 20)
        Me.cbeCHReportDepartment.StyleController = Me.LayoutControl1
        Me.cbeCHReportDepartment.TabIndex = 52
        '
        'cbeCHReportCompany
        '
        Me.cbeCHReportCompany.Location = New System.Drawing.Point(572, 90)
        Me.cbeCHReportCompany.MenuManager = Me.barManager
        Me.cbeCHReportCompany.Name = "cbeCHReportCompany"
        Me.cbeCHReportCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCHReportCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeCHReportCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeCHReportCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeCHReportCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCHReportCompany.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cbeCHReportCompany.Size = New System.Drawing.Size(374, 20)
        Me.cbeCHReportCompany.StyleController = Me.LayoutControl1
        Me.cbeCHReportCompany.TabIndex = 51
        '
        'deCHReportRegEnd
        '
        Me.deCHReportRegEnd.EditValue = New Date(2012, 1, 17, 21, 19, 27, 0)
        Me.deCHReportRegEnd.Location = New System.Drawing.Point(1180, 182)
        Me.deCHReportRegEnd.MenuManager = Me.barManager
        Me.deCHReportRegEnd.Name = "deCHReportRegEnd"
        Me.deCHReportRegEnd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deCHReportRegEnd.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.deCHReportRegEnd.Properties.Appearance.Options.UseFont = True
        Me.deCHReportRegEnd.Properties.Appearance.Options.UseForeColor = True
        Me.deCHReportRegEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deCHReportRegEnd.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deCHReportRegEnd.Size = New System.Drawing.Size(153, 20)
        Me.deCHReportRegEnd.StyleController = Me.LayoutControl1
        Me.deCHReportRegEnd.TabIndex = 44
        '
        'clbCHReportCardHolderList
        '
        Me.clbCHReportCardHolderList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbCHReportCardHolderList.Appearance.Options.UseFont = True
        Me.clbCHReportCardHolderList.CheckOnClick = True
        Me.clbCHReportCardHolderList.Location = New System.Drawing.Point(572, 138)
        Me.clbCHReportCardHolderList.Name = "clbCHReportCardHolderList"
        Me.clbCHReportCardHolderList.Size = New System.Drawing.Size(374, 131)
        Me.clbCHReportCardHolderList.StyleController = Me.LayoutControl1
        Me.clbCHReportCardHolderList.TabIndex = 51
        '
        'ceCHReportRegistration
        '
        Me.ceCHReportRegistration.Location = New System.Drawing.Point(974, 182)
        Me.ceCHReportRegistration.MenuManager = Me.barManager
        Me.ceCHReportRegistration.Name = "ceCHReportRegistration"
        Me.ceCHReportRegistration.Properties.Caption = ""
        Me.ceCHReportRegistration.Size = New System.Drawing.Size(35, 19)
        Me.ceCHReportRegistration.StyleController = Me.LayoutControl1
        Me.ceCHReportRegistration.TabIndex = 45
        '
        'deCHReportRegStart
        '
        Me.deCHReportRegStart.EditValue = New Date(2012, 1, 17, 21, 19, 17, 0)
        Me.deCHReportRegStart.Location = New System.Drawing.Point(1013, 182)
        Me.deCHReportRegStart.MenuManager = Me.barManager
        Me.deCHReportRegStart.Name = "deCHReportRegStart"
        Me.deCHReportRegStart.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deCHReportRegStart.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.deCHReportRegStart.Properties.Appearance.Options.UseFont = True
        Me.deCHReportRegStart.Properties.Appearance.Options.UseForeColor = True
        Me.deCHReportRegStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deCHReportRegStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deCHReportRegStart.Size = New System.Drawing.Size(150, 20)
        Me.deCHReportRegStart.StyleController = Me.LayoutControl1
        Me.deCHReportRegStart.TabIndex = 43
        '
        'btCHReportReport
        '
        Me.btCHReportReport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btCHReportReport.Appearance.Options.UseFont = True
        Me.btCHReportReport.Location = New System.Drawing.Point(255, 285)
        Me.btCHReportReport.Name = "btCHReportReport"
        Me.btCHReportReport.Size = New System.Drawing.Size(216, 26)
        Me.btCHReportReport.StyleController = Me.LayoutControl1
        Me.btCHReportReport.TabIndex = 42
        Me.btCHReportReport.Text = "Report"
        '
        'btCHReportPreview
        '
        Me.btCHReportPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btCHReportPreview.Appearance.Options.UseFont = True
        Me.btCHReportPreview.Location = New System.Drawing.Point(36, 285)
        Me.btCHReportPreview.Name = "btCHReportPreview"
        Me.btCHReportPreview.Size = New System.Drawing.Size(215, 26)
        Me.btCHReportPreview.StyleController = Me.LayoutControl1
        Me.btCHReportPreview.TabIndex = 41
        Me.btCHReportPreview.Text = "Preview"
        '
        'clbCHReportAccessRight
        '
        Me.clbCHReportAccessRight.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbCHReportAccessRight.Appearance.Options.UseFont = True
        Me.clbCHReportAccessRight.CheckOnClick = True
        Me.clbCHReportAccessRight.Location = New System.Drawing.Point(974, 90)
        Me.clbCHReportAccessRight.Name = "clbCHReportAccessRight"
        Me.clbCHReportAccessRight.Size = New System.Drawing.Size(359, 45)
        Me.clbCHReportAccessRight.StyleController = Me.LayoutControl1
        Me.clbCHReportAccessRight.TabIndex = 37
        '
        'teCHReportCardNo
        '
        Me.teCHReportCardNo.Location = New System.Drawing.Point(133, 249)
        Me.teCHReportCardNo.MenuManager = Me.barManager
        Me.teCHReportCardNo.Name = "teCHReportCardNo"
        Me.teCHReportCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCHReportCardNo.Properties.Appearance.Options.UseFont = True
        Me.teCHReportCardNo.Size = New System.Drawing.Size(326, 20)
        Me.teCHReportCardNo.StyleController = Me.LayoutControl1
        Me.teCHReportCardNo.TabIndex = 36
        '
        'teCHReportName
        '
        Me.teCHReportName.Location = New System.Drawing.Point(133, 225)
        Me.teCHReportName.MenuManager = Me.barManager
        Me.teCHReportName.Name = "teCHReportName"
        Me.teCHReportName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCHReportName.Properties.Appearance.Options.UseFont = True
        Me.teCHReportName.Size = New System.Drawing.Size(326, 20)
        Me.teCHReportName.StyleController = Me.LayoutControl1
        Me.teCHReportName.TabIndex = 35
        '
        'teCHReportID
        '
        Me.teCHReportID.Location = New System.Drawing.Point(133, 201)
        Me.teCHReportID.MenuManager = Me.barManager
        Me.teCHReportID.Name = "teCHReportID"
        Me.teCHReportID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teCHReportID.Properties.Appearance.Options.UseFont = True
        Me.teCHReportID.Size = New System.Drawing.Size(326, 20)
        Me.teCHReportID.StyleController = Me.LayoutControl1
        Me.teCHReportID.TabIndex = 34
        '
        'grdCardHolderReport
        '
        Me.grdCardHolderReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdCardHolderReport.Location = New System.Drawing.Point(36, 344)
        Me.grdCardHolderReport.MainView = Me.gvCardHolderReport
        Me.grdCardHolderReport.MenuManager = Me.barManager
        Me.grdCardHolderReport.Name = "grdCardHolderReport"
        Me.grdCardHolderReport.Size = New System.Drawing.Size(258, 385)
    End Sub

End Class
