Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentHeaderAndOutputSetUpGrids()
        Dim LevelNode31 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode32 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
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
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView1.Appearance.FilterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.FixedLine.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.GroupButton.Options.UseFont = True
        Me.GridView1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView1.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.HorzLine.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GridView1.Appearance.Preview.Options.UseFont = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.RowSeparator.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView1.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.VertLine.Options.UseFont = True
        Me.GridView1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView1.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn38})
        Me.GridView1.GridControl = Me.grdFuGADAInputs
        Me.GridView1.Name = "GridView1"
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "GridColumn38"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 0
        '
        'LevelNode31
        '
        LevelNode31.LevelTemplate = Me.GridView1
        LevelNode31.RelationName = "Level1"
        '
        'LevelNode32
        '
        LevelNode32.LevelTemplate = Me.GridView2
        LevelNode32.RelationName = "Level2"
        Me.grdFuGADAInputs.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode31, LevelNode32})
        Me.grdFuGADAInputs.Location = New System.Drawing.Point(361, 169)
        Me.grdFuGADAInputs.MainView = Me.gvFuGADAInputs
        Me.grdFuGADAInputs.Name = "grdFuGADAInputs"
        Me.grdFuGADAInputs.Size = New System.Drawing.Size(775, 130)
        Me.grdFuGADAInputs.TabIndex = 249
        Me.grdFuGADAInputs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.gvFuGADAInputs, Me.GridView1})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.GridView2.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.GridView2.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.DetailTip.Options.UseFont = True
        Me.GridView2.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.Empty.Options.UseFont = True
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
        Me.GridView2.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView2.Appearance.FilterCloseButton.Options.UseFont = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.GridView2.Appearance.FilterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.FixedLine.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.GroupButton.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView2.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.HorzLine.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GridView2.Appearance.Preview.Options.UseFont = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.RowSeparator.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.TopNewRow.Options.UseFont = True
        Me.GridView2.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.VertLine.Options.UseFont = True
        Me.GridView2.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GridView2.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn37})
        Me.GridView2.GridControl = Me.grdFuGADAInputs
        Me.GridView2.Name = "GridView2"
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "GridColumn37"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 0
        '
        'gvFuGADAInputs
        '
        Me.gvFuGADAInputs.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.Empty.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADAInputs.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuGADAInputs.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADAInputs.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuGADAInputs.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADAInputs.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuGADAInputs.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuGADAInputs.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADAInputs.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuGADAInputs.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.OddRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuGADAInputs.Appearance.Preview.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuGADAInputs.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.Row.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.VertLine.Options.UseFont = True
        Me.gvFuGADAInputs.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAInputs.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuGADAInputs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn39, Me.GridColumn40})
        Me.gvFuGADAInputs.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGADAInputs.GridControl = Me.grdFuGADAInputs
        Me.gvFuGADAInputs.Name = "gvFuGADAInputs"
        Me.gvFuGADAInputs.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADAInputs.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADAInputs.OptionsBehavior.Editable = False
        Me.gvFuGADAInputs.OptionsSelection.MultiSelect = True
        Me.gvFuGADAInputs.OptionsView.ShowGroupPanel = False
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "System Work ID"
        Me.GridColumn17.FieldName = "DoorName"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsFilter.AllowFilter = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Device ID"
        Me.GridColumn18.FieldName = "ReaderName"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn18.OptionsFilter.AllowFilter = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 1
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Input ID"
        Me.GridColumn19.FieldName = "DoorLocationArea"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn19.OptionsFilter.AllowFilter = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 2
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Area"
        Me.GridColumn20.FieldName = "DoorLocationFloor"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn20.OptionsFilter.AllowFilter = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 3
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Floor"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 4
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Input Device"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 5
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lbSetupTitle)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1184, 50)
        Me.PanelControl1.TabIndex = 8
        '
        'lbSetupTitle
        '
        Me.lbSetupTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetupTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbSetupTitle.Name = "lbSetupTitle"
        Me.lbSetupTitle.Size = New System.Drawing.Size(306, 25)
        Me.lbSetupTitle.TabIndex = 6
        Me.lbSetupTitle.Text = "Device Information Management"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1128, 30)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1064, 30)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 4
        Me.lkLogout.Text = "Logout"
        '
        'LayoutControlDeviceManagement
        '
        Me.LayoutControlDeviceManagement.AllowCustomizationMenu = False
        Me.LayoutControlDeviceManagement.Controls.Add(Me.GridControl1)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuOutputGroupOutputSetUpList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbFuOutputSetUpController)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuOutputGroupOutputSetUpRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuOutputGroupOutputSetUpAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuOutputGroupList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuOutputGroupReaderList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.txtFuOutputGroupName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnFuOutputGroupDelete)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnFuOutputGroupSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbFuOutputGroupCode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblFuOutputGroupList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwFuOutputGroupList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblFuOutputSetUpList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuOutputSetUpOutputList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuOutputSetUpOutputRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuOutputSetUpOutputAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.txtFuOutputSetUpName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnFuOutputSetUpDelete)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnFuOutputSetUpSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbFuOutputSetUpCode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwFuOutputSetUpList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGAPBDenyReaderRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGAPBDenyReaderAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGAPBPermitReaders)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btInputRelationOutputRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btInputRelationOutputAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuInputRelationOutputListOfOutputGroup)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuInputRelationOutputList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbInputRelationOutputGroupInputDevice)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.txtInputRelationOutputGroupName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnInputRelationOutputGroupDelete)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnInputRelationOutputGroupSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbInputRelationOutputGroupCode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblInputRelationGroupCodeList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwFuInputRelationOutputGroupList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblFireGroupCodeList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btEnableFireOutputOP)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btDisableFireOutputOP)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFireDoorLockRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFireDoorLockAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnFireDoorLockGroupDelete)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuDoorLockListOfFireDoorGroup)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuDoorLockListInFireDoorGroupSetting)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btnFireDoorLockGroupSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.txtFireDoorLockGroupName)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbFireInputDevice)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cmbFireGroupCode)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwFuFireDoorLockGroupList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeFuGADAGroup)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAOutputRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGADARelatedOutputs)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAOutputAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblFuGADAOutputDesc)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblFuGADAInputDesc)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAInputRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAInputAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGADARelatedInputs)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGADAOutputs)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGADAInputs)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADARegister)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAUpload)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGAPBDenyReaders)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGAPBReaders)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.lblFuGADAReaderDesc)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGADARelatedReaders)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.grdFuGADAReaders)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAReaderRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAReaderAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADAUnregister)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGADANew)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwFuGADAReaderList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.tvwFuGAPBReaderList)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGAPBPermitReaderRemove)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btFuGAPBPermitReaderAdd)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btGlobalAPBDelete)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.btGlobalAPBSave)
        Me.LayoutControlDeviceManagement.Controls.Add(Me.cbeFuGAPBReader)
        Me.LayoutControlDeviceManagement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlDeviceManagement.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem53})
        Me.LayoutControlDeviceManagement.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlDeviceManagement.Name = "LayoutControlDeviceManagement"
        Me.LayoutControlDeviceManagement.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(943, 290, 544, 694)
        Me.LayoutControlDeviceManagement.Root = Me.LayoutControlGroup
        Me.LayoutControlDeviceManagement.Size = New System.Drawing.Size(1184, 712)
        Me.LayoutControlDeviceManagement.TabIndex = 26
        Me.LayoutControlDeviceManagement.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(382, 205)
        Me.GridControl1.MainView = Me.GridView7
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(445, 483)
        Me.GridControl1.TabIndex = 54
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn76, Me.GridColumn81, Me.GridColumn82})
        Me.GridView7.GridControl = Me.GridControl1
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "GridColumn66"
        Me.GridColumn76.FieldName = "OutputName"
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.Visible = True
        Me.GridColumn76.VisibleIndex = 0
        '
        'GridColumn81
        '
        Me.GridColumn81.Caption = "GridColumn7"
        Me.GridColumn81.FieldName = "OutputLocationArea"
        Me.GridColumn81.Name = "GridColumn81"
        Me.GridColumn81.OptionsFilter.AllowFilter = False
        Me.GridColumn81.Visible = True
        Me.GridColumn81.VisibleIndex = 1
        '
        'GridColumn82
        '
        Me.GridColumn82.Caption = "GridColumn8"
        Me.GridColumn82.FieldName = "OutputLocationFloor"
        Me.GridColumn82.Name = "GridColumn82"
        Me.GridColumn82.OptionsFilter.AllowFilter = False
        Me.GridColumn82.Visible = True
        Me.GridColumn82.VisibleIndex = 2
        '
        'grdFuOutputGroupOutputSetUpList
        '
        Me.grdFuOutputGroupOutputSetUpList.Location = New System.Drawing.Point(526, 227)
        Me.grdFuOutputGroupOutputSetUpList.MainView = Me.gvFuOutputGroupOutputSetUpList
        Me.grdFuOutputGroupOutputSetUpList.Name = "grdFuOutputGroupOutputSetUpList"
        Me.grdFuOutputGroupOutputSetUpList.Size = New System.Drawing.Size(177, 437)
        Me.grdFuOutputGroupOutputSetUpList.TabIndex = 263
        Me.grdFuOutputGroupOutputSetUpList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuOutputGroupOutputSetUpList})
        '
        'gvFuOutputGroupOutputSetUpList
        '
        Me.gvFuOutputGroupOutputSetUpList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Empty.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.OddRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Preview.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.Row.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvFuOutputGroupOutputSetUpList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.VertLine.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuOutputGroupOutputSetUpList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuOutputGroupOutputSetUpList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn106, Me.GridColumn97, Me.GridColumn107, Me.GridColumn109})
        Me.gvFuOutputGroupOutputSetUpList.GridControl = Me.grdFuOutputGroupOutputSetUpList
        Me.gvFuOutputGroupOutputSetUpList.Name = "gvFuOutputGroupOutputSetUpList"
        Me.gvFuOutputGroupOutputSetUpList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvFuOutputGroupOutputSetUpList.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvFuOutputGroupOutputSetUpList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn106
        '
        Me.GridColumn106.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn106.AppearanceCell.Options.UseFont = True
        Me.GridColumn106.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn106.AppearanceHeader.Options.UseFont = True
        Me.GridColumn106.Caption = "GridColumn66"
        Me.GridColumn106.Name = "GridColumn106"
        Me.GridColumn106.Visible = True
        Me.GridColumn106.VisibleIndex = 0
        '
        'GridColumn97
        '
        Me.GridColumn97.Caption = "GridColumn97"
        Me.GridColumn97.Name = "GridColumn97"
        Me.GridColumn97.Visible = True
        Me.GridColumn97.VisibleIndex = 1
        '
        'GridColumn107
        '
        Me.GridColumn107.Caption = "GridColumn107"
        Me.GridColumn107.Name = "GridColumn107"
        Me.GridColumn107.Visible = True
        Me.GridColumn107.VisibleIndex = 2
        '
        'GridColumn109
        '
        Me.GridColumn109.Caption = "GridColumn109"
        Me.GridColumn109.Name = "GridColumn109"
        Me.GridColumn109.Visible = True
        Me.GridColumn109.VisibleIndex = 3
        '
        'cmbFuOutputSetUpController
        '
        Me.cmbFuOutputSetUpController.Enabled = False
        Me.cmbFuOutputSetUpController.Location = New System.Drawing.Point(491, 92)
        Me.cmbFuOutputSetUpController.Name = "cmbFuOutputSetUpController"
        Me.cmbFuOutputSetUpController.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFuOutputSetUpController.Properties.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.cmbFuOutputSetUpController.Properties.Appearance.Options.UseFont = True
        Me.cmbFuOutputSetUpController.Properties.Appearance.Options.UseForeColor = True
        Me.cmbFuOutputSetUpController.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFuOutputSetUpController.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbFuOutputSetUpController.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFuOutputSetUpController.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFuOutputSetUpController.Size = New System.Drawing.Size(246, 20)
        Me.cmbFuOutputSetUpController.StyleController = Me.LayoutControlDeviceManagement
        Me.cmbFuOutputSetUpController.TabIndex = 262
        '
        'grdFuOutputSetUpOutputListOfOutputSetUpLocal
        '
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.Location = New System.Drawing.Point(765, 227)
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.MainView = Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal
        Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal.Name = "grdFuOutputSetUpOutputListOfOutputSetUpLocal"
    End Sub

End Class
