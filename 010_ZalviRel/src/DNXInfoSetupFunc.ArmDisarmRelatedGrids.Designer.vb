Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentArmDisarmRelatedGrids()
        Dim LevelNode21 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode22 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GridView5.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.GridView5.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.GridView5.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.DetailTip.Options.UseFont = True
        Me.GridView5.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.Empty.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView5.Appearance.FilterCloseButton.Options.UseFont = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView5.Appearance.FilterPanel.Options.UseFont = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.FixedLine.Options.UseFont = True
        Me.GridView5.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView5.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView5.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView5.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.GroupButton.Options.UseFont = True
        Me.GridView5.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView5.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.GridView5.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView5.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.HorzLine.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GridView5.Appearance.Preview.Options.UseFont = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.RowSeparator.Options.UseFont = True
        Me.GridView5.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView5.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView5.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.VertLine.Options.UseFont = True
        Me.GridView5.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView5.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn43, Me.GridColumn44, Me.GridColumn47, Me.GridColumn48})
        Me.GridView5.GridControl = Me.grdFuGADARelatedOutputs
        Me.GridView5.Name = "GridView5"
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Operating Mode"
        Me.GridColumn43.FieldName = "OperatingMode"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 0
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Operating Time-ON"
        Me.GridColumn44.FieldName = "OperatingTimeON"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 1
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Operating Time-OFF"
        Me.GridColumn47.FieldName = "OperatingTimeOFF"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 2
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Operating Count"
        Me.GridColumn48.FieldName = "OperatingCount"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 3
        '
        'LevelNode21
        '
        LevelNode21.LevelTemplate = Me.GridView5
        LevelNode21.RelationName = "Level1"
        '
        'LevelNode22
        '
        LevelNode22.LevelTemplate = Me.GridView6
        LevelNode22.RelationName = "Level2"
        '
        'grdFuGADARelatedOutputs
        '
        Me.grdFuGADARelatedOutputs.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode21, LevelNode22})
        Me.grdFuGADARelatedOutputs.Location = New System.Drawing.Point(361, 372)
        Me.grdFuGADARelatedOutputs.MainView = Me.gvFuGADARelatedOutputs
        Me.grdFuGADARelatedOutputs.Name = "grdFuGADARelatedOutputs"
        Me.grdFuGADARelatedOutputs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckedComboBoxEdit1})
        Me.grdFuGADARelatedOutputs.Size = New System.Drawing.Size(775, 223)
        Me.grdFuGADARelatedOutputs.TabIndex = 251
        Me.grdFuGADARelatedOutputs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6, Me.gvFuGADARelatedOutputs, Me.GridView5})
        '
        'GridView6
        '
        Me.GridView6.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView6.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.GridView6.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.GridView6.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.DetailTip.Options.UseFont = True
        Me.GridView6.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.Empty.Options.UseFont = True
        Me.GridView6.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.EvenRow.Options.UseFont = True
        Me.GridView6.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView6.Appearance.FilterCloseButton.Options.UseFont = True
        Me.GridView6.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView6.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView6.Appearance.FilterPanel.Options.UseFont = True
        Me.GridView6.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView6.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.FixedLine.Options.UseFont = True
        Me.GridView6.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView6.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView6.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView6.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.GroupButton.Options.UseFont = True
        Me.GridView6.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView6.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.GridView6.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView6.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView6.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView6.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.GridView6.Appearance.GroupRow.Options.UseFont = True
        Me.GridView6.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView6.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView6.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView6.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.HorzLine.Options.UseFont = True
        Me.GridView6.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.OddRow.Options.UseFont = True
        Me.GridView6.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GridView6.Appearance.Preview.Options.UseFont = True
        Me.GridView6.Appearance.Preview.Options.UseForeColor = True
        Me.GridView6.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.Row.Options.UseFont = True
        Me.GridView6.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.RowSeparator.Options.UseFont = True
        Me.GridView6.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView6.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView6.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.VertLine.Options.UseFont = True
        Me.GridView6.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView6.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52})
        Me.GridView6.GridControl = Me.grdFuGADARelatedOutputs
        Me.GridView6.Name = "GridView6"
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Operating Mode"
        Me.GridColumn49.FieldName = "OperatingMode"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 0
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Operaing Time-ON"
        Me.GridColumn50.FieldName = "OperatingTimeON"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 1
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Operating Time-OFF"
        Me.GridColumn51.FieldName = "OperatingTimeOFF"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 2
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Operating Count"
        Me.GridColumn52.FieldName = "OperatingCount"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 3
        '
        'gvFuGADARelatedOutputs
        '
        Me.gvFuGADARelatedOutputs.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.Empty.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADARelatedOutputs.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuGADARelatedOutputs.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADARelatedOutputs.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuGADARelatedOutputs.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADARelatedOutputs.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuGADARelatedOutputs.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuGADARelatedOutputs.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADARelatedOutputs.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuGADARelatedOutputs.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.OddRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuGADARelatedOutputs.Appearance.Preview.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuGADARelatedOutputs.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.Row.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.VertLine.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedOutputs.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuGADARelatedOutputs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn42})
        Me.gvFuGADARelatedOutputs.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.gvFuGADARelatedOutputs.GridControl = Me.grdFuGADARelatedOutputs
        Me.gvFuGADARelatedOutputs.Name = "gvFuGADARelatedOutputs"
        Me.gvFuGADARelatedOutputs.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADARelatedOutputs.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADARelatedOutputs.OptionsBehavior.Editable = False
        Me.gvFuGADARelatedOutputs.OptionsSelection.MultiSelect = True
        Me.gvFuGADARelatedOutputs.OptionsView.ShowGroupPanel = False
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "System Work ID"
        Me.GridColumn29.FieldName = "SystemWorkID"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsFilter.AllowFilter = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 0
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Device ID"
        Me.GridColumn30.FieldName = "DeviceID"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn30.OptionsFilter.AllowFilter = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 1
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Output ID"
        Me.GridColumn31.FieldName = "OutputID"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn31.OptionsFilter.AllowFilter = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 2
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Area"
        Me.GridColumn32.FieldName = "Area"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn32.OptionsFilter.AllowFilter = False
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 3
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Floor"
        Me.GridColumn33.FieldName = "Floor"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 4
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Output Device"
        Me.GridColumn42.FieldName = "OutputDevice"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 5
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'GridView3
        '
        Me.GridView3.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView3.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.GridView3.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.GridView3.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.DetailTip.Options.UseFont = True
        Me.GridView3.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.Empty.Options.UseFont = True
        Me.GridView3.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.EvenRow.Options.UseFont = True
        Me.GridView3.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView3.Appearance.FilterCloseButton.Options.UseFont = True
        Me.GridView3.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView3.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView3.Appearance.FilterPanel.Options.UseFont = True
        Me.GridView3.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.FixedLine.Options.UseFont = True
        Me.GridView3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView3.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.GroupButton.Options.UseFont = True
        Me.GridView3.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView3.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.GridView3.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView3.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.GridView3.Appearance.GroupRow.Options.UseFont = True
        Me.GridView3.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView3.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.HorzLine.Options.UseFont = True
        Me.GridView3.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.OddRow.Options.UseFont = True
        Me.GridView3.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GridView3.Appearance.Preview.Options.UseFont = True
        Me.GridView3.Appearance.Preview.Options.UseForeColor = True
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.RowSeparator.Options.UseFont = True
        Me.GridView3.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView3.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView3.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.VertLine.Options.UseFont = True
        Me.GridView3.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView3.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn45})
        Me.GridView3.GridControl = Me.grdFuGADARelatedInputs
        Me.GridView3.Name = "GridView3"
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Operating Mode"
        Me.GridColumn45.FieldName = "OperatingMode"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 0
        '
        'LevelNode3
        '
        LevelNode3.LevelTemplate = Me.GridView3
        LevelNode3.RelationName = "Level1"
        '
        'LevelNode4
        '
        LevelNode4.LevelTemplate = Me.GridView4
        LevelNode4.RelationName = "Level2"
        '
        'grdFuGADARelatedInputs
        '
        Me.grdFuGADARelatedInputs.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode3, LevelNode4})
        Me.grdFuGADARelatedInputs.Location = New System.Drawing.Point(361, 372)
        Me.grdFuGADARelatedInputs.MainView = Me.gvFuGADARelatedInputs
        Me.grdFuGADARelatedInputs.Name = "grdFuGADARelatedInputs"
        Me.grdFuGADARelatedInputs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.grdFuGADARelatedInputs.Size = New System.Drawing.Size(775, 223)
        Me.grdFuGADARelatedInputs.TabIndex = 250
        Me.grdFuGADARelatedInputs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4, Me.gvFuGADARelatedInputs, Me.GridView3})
        '
        'GridView4
        '
        Me.GridView4.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.GridView4.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.GridView4.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.DetailTip.Options.UseFont = True
        Me.GridView4.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.Empty.Options.UseFont = True
        Me.GridView4.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.EvenRow.Options.UseFont = True
        Me.GridView4.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView4.Appearance.FilterCloseButton.Options.UseFont = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView4.Appearance.FilterPanel.Options.UseFont = True
        Me.GridView4.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.FixedLine.Options.UseFont = True
        Me.GridView4.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView4.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView4.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView4.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.GroupButton.Options.UseFont = True
        Me.GridView4.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView4.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.GridView4.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView4.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.GridView4.Appearance.GroupRow.Options.UseFont = True
        Me.GridView4.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView4.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.HorzLine.Options.UseFont = True
        Me.GridView4.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.OddRow.Options.UseFont = True
        Me.GridView4.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GridView4.Appearance.Preview.Options.UseFont = True
        Me.GridView4.Appearance.Preview.Options.UseForeColor = True
        Me.GridView4.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.Row.Options.UseFont = True
        Me.GridView4.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.RowSeparator.Options.UseFont = True
        Me.GridView4.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView4.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView4.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.VertLine.Options.UseFont = True
        Me.GridView4.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView4.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn46})
        Me.GridView4.GridControl = Me.grdFuGADARelatedInputs
        Me.GridView4.Name = "GridView4"
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Operating Mode"
        Me.GridColumn46.FieldName = "OperatingMode"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 0
        '
        'gvFuGADARelatedInputs
        '
        Me.gvFuGADARelatedInputs.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.Empty.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADARelatedInputs.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuGADARelatedInputs.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADARelatedInputs.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuGADARelatedInputs.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADARelatedInputs.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuGADARelatedInputs.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuGADARelatedInputs.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADARelatedInputs.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuGADARelatedInputs.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.OddRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuGADARelatedInputs.Appearance.Preview.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuGADARelatedInputs.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.Row.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.VertLine.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedInputs.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuGADARelatedInputs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn35, Me.GridColumn36, Me.GridColumn53})
        Me.gvFuGADARelatedInputs.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.gvFuGADARelatedInputs.GridControl = Me.grdFuGADARelatedInputs
        Me.gvFuGADARelatedInputs.Name = "gvFuGADARelatedInputs"
        Me.gvFuGADARelatedInputs.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADARelatedInputs.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADARelatedInputs.OptionsBehavior.Editable = False
        Me.gvFuGADARelatedInputs.OptionsSelection.MultiSelect = True
        Me.gvFuGADARelatedInputs.OptionsView.ShowGroupPanel = False
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "System Work ID"
        Me.GridColumn25.FieldName = "SystemWorkID"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsFilter.AllowFilter = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 0
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Device ID"
        Me.GridColumn26.FieldName = "DeviceID"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn26.OptionsFilter.AllowFilter = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 1
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Input Status Type"
        Me.GridColumn27.FieldName = "InputStatusType"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn27.OptionsFilter.AllowFilter = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 2
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Input ID"
        Me.GridColumn28.FieldName = "InputID"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn28.OptionsFilter.AllowFilter = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 3
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Area"
        Me.GridColumn35.FieldName = "Area"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 4
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Floor"
        Me.GridColumn36.FieldName = "Floor"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 5
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Input Device"
        Me.GridColumn53.FieldName = "InputDevice"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 6
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"0-OFF", "1-ON", "2-IGNORE"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.GridView1.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.GridView1.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.DetailTip.Options.UseFont = True
        Me.GridView1.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.Empty.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
    End Sub
End Class
