Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentAccessGroupEditors()
        '
        'tbTimescheduleMemo
        '
        Me.tbTimescheduleMemo.Name = "tbTimescheduleMemo"
        Me.tbTimescheduleMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTimescheduleMemo.Properties.Appearance.Options.UseFont = True
        Me.tbTimescheduleMemo.Size = New System.Drawing.Size(1136, 44)
        Me.tbTimescheduleMemo.StyleController = Me.LayoutControlCardHolder
        Me.tbTimescheduleMemo.TabIndex = 98
        '
        'btTimescheduleRegister
        '
        Me.btTimescheduleRegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTimescheduleRegister.Appearance.Options.UseFont = True
        Me.btTimescheduleRegister.Location = New System.Drawing.Point(866, 47)
        Me.btTimescheduleRegister.Name = "btTimescheduleRegister"
        Me.btTimescheduleRegister.Size = New System.Drawing.Size(144, 44)
        Me.btTimescheduleRegister.StyleController = Me.LayoutControlCardHolder
        Me.btTimescheduleRegister.TabIndex = 54
        Me.btTimescheduleRegister.Text = "Save/Register"
        '
        'btTimescheduleNew
        '
        Me.btTimescheduleNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTimescheduleNew.Appearance.Options.UseFont = True
        Me.btTimescheduleNew.Location = New System.Drawing.Point(717, 47)
        Me.btTimescheduleNew.Name = "btTimescheduleNew"
        Me.btTimescheduleNew.Size = New System.Drawing.Size(145, 44)
        Me.btTimescheduleNew.StyleController = Me.LayoutControlCardHolder
        Me.btTimescheduleNew.TabIndex = 53
        Me.btTimescheduleNew.Text = "New"
        '
        'tbTimescheduleName
        '
        Me.tbTimescheduleName.Location = New System.Drawing.Point(134, 59)
        Me.tbTimescheduleName.Name = "tbTimescheduleName"
        Me.tbTimescheduleName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTimescheduleName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbTimescheduleName.Properties.Appearance.Options.UseFont = True
        Me.tbTimescheduleName.Properties.Appearance.Options.UseForeColor = True
        Me.tbTimescheduleName.Size = New System.Drawing.Size(567, 20)
        Me.tbTimescheduleName.StyleController = Me.LayoutControlCardHolder
        Me.tbTimescheduleName.TabIndex = 52
        '
        'tbAccessGroupMemo
        '
        Me.tbAccessGroupMemo.Location = New System.Drawing.Point(24, 653)
        Me.tbAccessGroupMemo.Name = "tbAccessGroupMemo"
        Me.tbAccessGroupMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAccessGroupMemo.Properties.Appearance.Options.UseFont = True
        Me.tbAccessGroupMemo.Size = New System.Drawing.Size(1136, 44)
        Me.tbAccessGroupMemo.StyleController = Me.LayoutControlCardHolder
        Me.tbAccessGroupMemo.TabIndex = 51
        '
        'grdAccessRightList
        '
        Me.grdAccessRightList.Location = New System.Drawing.Point(729, 126)
        Me.grdAccessRightList.MainView = Me.gvAccessRightList
        Me.grdAccessRightList.Name = "grdAccessRightList"
        Me.grdAccessRightList.Size = New System.Drawing.Size(419, 495)
        Me.grdAccessRightList.TabIndex = 50
        Me.grdAccessRightList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccessRightList})
        '
        'gvAccessRightList
        '
        Me.gvAccessRightList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAccessRightList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAccessRightList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAccessRightList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.DetailTip.Options.UseFont = True
        Me.gvAccessRightList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.Empty.Options.UseFont = True
        Me.gvAccessRightList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.EvenRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAccessRightList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.FixedLine.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.GroupButton.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccessRightList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAccessRightList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessRightList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.HorzLine.Options.UseFont = True
        Me.gvAccessRightList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.OddRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAccessRightList.Appearance.Preview.Options.UseFont = True
        Me.gvAccessRightList.Appearance.Preview.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.Row.Options.UseFont = True
        Me.gvAccessRightList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAccessRightList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvAccessRightList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvAccessRightList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.VertLine.Options.UseFont = True
        Me.gvAccessRightList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAccessRightList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessRightList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.gvAccessRightList.GridControl = Me.grdAccessRightList
        Me.gvAccessRightList.Name = "gvAccessRightList"
        Me.gvAccessRightList.OptionsView.ShowGroupPanel = False
        Me.gvAccessRightList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn6.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "DoorName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn7.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.FieldName = "TimescheduleName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn7.OptionsFilter.AllowFilter = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn8.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.FieldName = "DoorLocationArea"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn8.OptionsFilter.AllowFilter = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn9.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.FieldName = "DoorLocationFloor"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn9.OptionsFilter.AllowFilter = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        '
        'btAccessRightRemove
        '
        Me.btAccessRightRemove.Location = New System.Drawing.Point(679, 346)
        Me.btAccessRightRemove.Name = "btAccessRightRemove"
        Me.btAccessRightRemove.Size = New System.Drawing.Size(34, 32)
        Me.btAccessRightRemove.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightRemove.TabIndex = 48
        Me.btAccessRightRemove.Text = "◀"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Location = New System.Drawing.Point(36, 126)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdAccessRightDoorList)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdAccessRightTimezoneList)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(627, 495)
        Me.SplitContainerControl1.SplitterPosition = 462
        Me.SplitContainerControl1.TabIndex = 47
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grdAccessRightDoorList
        '
        Me.grdAccessRightDoorList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAccessRightDoorList.Location = New System.Drawing.Point(0, 0)
        Me.grdAccessRightDoorList.MainView = Me.gvDoorList
        Me.grdAccessRightDoorList.Name = "grdAccessRightDoorList"
        Me.grdAccessRightDoorList.Size = New System.Drawing.Size(462, 495)
        Me.grdAccessRightDoorList.TabIndex = 0
        Me.grdAccessRightDoorList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDoorList})
        '
        'gvDoorList
        '
        Me.gvDoorList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvDoorList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvDoorList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvDoorList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.DetailTip.Options.UseFont = True
        Me.gvDoorList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.Empty.Options.UseFont = True
        Me.gvDoorList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.EvenRow.Options.UseFont = True
        Me.gvDoorList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvDoorList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvDoorList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvDoorList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvDoorList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvDoorList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvDoorList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.FixedLine.Options.UseFont = True
        Me.gvDoorList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvDoorList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvDoorList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvDoorList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvDoorList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvDoorList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvDoorList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.GroupButton.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvDoorList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvDoorList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvDoorList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvDoorList.Appearance.GroupRow.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvDoorList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvDoorList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvDoorList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvDoorList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvDoorList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.HorzLine.Options.UseFont = True
        Me.gvDoorList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.OddRow.Options.UseFont = True
        Me.gvDoorList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvDoorList.Appearance.Preview.Options.UseFont = True
        Me.gvDoorList.Appearance.Preview.Options.UseForeColor = True
        Me.gvDoorList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.Row.Options.UseFont = True
        Me.gvDoorList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvDoorList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvDoorList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvDoorList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvDoorList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvDoorList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.VertLine.Options.UseFont = True
        Me.gvDoorList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvDoorList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.gvDoorList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvDoorList.GridControl = Me.grdAccessRightDoorList
        Me.gvDoorList.Name = "gvDoorList"
        Me.gvDoorList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvDoorList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvDoorList.OptionsSelection.MultiSelect = True
        Me.gvDoorList.OptionsView.ShowGroupPanel = False
        Me.gvDoorList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.FieldName = "DoorName"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn11.OptionsFilter.AllowFilter = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "GridColumn12"
        Me.GridColumn12.FieldName = "DoorLocationArea"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn12.OptionsFilter.AllowFilter = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.FieldName = "DoorLocationFloor"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn13.OptionsFilter.AllowFilter = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 2
        '
        'grdAccessRightTimezoneList
        '
        Me.grdAccessRightTimezoneList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAccessRightTimezoneList.Location = New System.Drawing.Point(0, 0)
        Me.grdAccessRightTimezoneList.MainView = Me.gvTimeList
        Me.grdAccessRightTimezoneList.Name = "grdAccessRightTimezoneList"
        Me.grdAccessRightTimezoneList.Size = New System.Drawing.Size(160, 495)
        Me.grdAccessRightTimezoneList.TabIndex = 0
        Me.grdAccessRightTimezoneList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTimeList})
        '
        'gvTimeList
        '
        Me.gvTimeList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvTimeList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvTimeList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvTimeList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.DetailTip.Options.UseFont = True
        Me.gvTimeList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.Empty.Options.UseFont = True
        Me.gvTimeList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.EvenRow.Options.UseFont = True
        Me.gvTimeList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvTimeList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvTimeList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvTimeList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvTimeList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvTimeList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvTimeList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.FixedLine.Options.UseFont = True
        Me.gvTimeList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvTimeList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvTimeList.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvTimeList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvTimeList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvTimeList.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvTimeList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvTimeList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.GroupButton.Options.UseFont = True
        Me.gvTimeList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvTimeList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvTimeList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvTimeList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvTimeList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTimeList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvTimeList.Appearance.GroupRow.Options.UseFont = True
        Me.gvTimeList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvTimeList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvTimeList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvTimeList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvTimeList.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvTimeList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.HorzLine.Options.UseFont = True
        Me.gvTimeList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.OddRow.Options.UseFont = True
        Me.gvTimeList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvTimeList.Appearance.Preview.Options.UseFont = True
        Me.gvTimeList.Appearance.Preview.Options.UseForeColor = True
        Me.gvTimeList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.Row.Options.UseFont = True
        Me.gvTimeList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvTimeList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvTimeList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvTimeList.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvTimeList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvTimeList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.VertLine.Options.UseFont = True
        Me.gvTimeList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvTimeList.GridControl = Me.grdAccessRightTimezoneList
        Me.gvTimeList.Name = "gvTimeList"
        Me.gvTimeList.OptionsView.ShowGroupPanel = False
        '
        'btAccessRightDelete
        '
        Me.btAccessRightDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAccessRightDelete.Appearance.Options.UseFont = True
        Me.btAccessRightDelete.Location = New System.Drawing.Point(1015, 47)
        Me.btAccessRightDelete.Name = "btAccessRightDelete"
        Me.btAccessRightDelete.Size = New System.Drawing.Size(145, 44)
        Me.btAccessRightDelete.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightDelete.TabIndex = 46
        Me.btAccessRightDelete.Text = "Delete"
        '
        'btAccessRightSave
        '
        Me.btAccessRightSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAccessRightSave.Appearance.Options.UseFont = True
        Me.btAccessRightSave.Location = New System.Drawing.Point(866, 47)
        Me.btAccessRightSave.Name = "btAccessRightSave"
        Me.btAccessRightSave.Size = New System.Drawing.Size(145, 44)
        Me.btAccessRightSave.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightSave.TabIndex = 45
        Me.btAccessRightSave.Text = "Save"
        '
        'btAccessRightAdd
        '
        Me.btAccessRightAdd.Location = New System.Drawing.Point(679, 297)
        Me.btAccessRightAdd.Name = "btAccessRightAdd"
        Me.btAccessRightAdd.Size = New System.Drawing.Size(34, 32)
        Me.btAccessRightAdd.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightAdd.TabIndex = 49
        Me.btAccessRightAdd.Text = "▶"
        '
        'btAccessRightNew
        '
        Me.btAccessRightNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAccessRightNew.Appearance.Options.UseFont = True
        Me.btAccessRightNew.Location = New System.Drawing.Point(717, 47)
        Me.btAccessRightNew.Name = "btAccessRightNew"
        Me.btAccessRightNew.Size = New System.Drawing.Size(145, 44)
        Me.btAccessRightNew.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightNew.TabIndex = 44
        Me.btAccessRightNew.Text = "New"
        '
        'tbAccessRightName
        '
        Me.tbAccessRightName.Location = New System.Drawing.Point(134, 59)
        Me.tbAccessRightName.Name = "tbAccessRightName"
        Me.tbAccessRightName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAccessRightName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbAccessRightName.Properties.Appearance.Options.UseFont = True
        Me.tbAccessRightName.Properties.Appearance.Options.UseForeColor = True
        Me.tbAccessRightName.Size = New System.Drawing.Size(529, 20)
        Me.tbAccessRightName.StyleController = Me.LayoutControlCardHolder
        Me.tbAccessRightName.TabIndex = 43
        '
        'cbPersonVisitorLevel
        '
        Me.cbPersonVisitorLevel.Location = New System.Drawing.Point(146, 263)
        Me.cbPersonVisitorLevel.Name = "cbPersonVisitorLevel"
        Me.cbPersonVisitorLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonVisitorLevel.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonVisitorLevel.Properties.Appearance.Options.UseFont = True
        Me.cbPersonVisitorLevel.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonVisitorLevel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonVisitorLevel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonVisitorLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonVisitorLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonVisitorLevel.Size = New System.Drawing.Size(555, 20)
        Me.cbPersonVisitorLevel.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonVisitorLevel.TabIndex = 42
        '
        'cbPersonArmDisarmLevel
        '
        Me.cbPersonArmDisarmLevel.Location = New System.Drawing.Point(146, 229)
        Me.cbPersonArmDisarmLevel.Name = "cbPersonArmDisarmLevel"
        Me.cbPersonArmDisarmLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonArmDisarmLevel.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonArmDisarmLevel.Properties.Appearance.Options.UseFont = True
        Me.cbPersonArmDisarmLevel.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonArmDisarmLevel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbPersonArmDisarmLevel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonArmDisarmLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonArmDisarmLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonArmDisarmLevel.Size = New System.Drawing.Size(555, 20)
        Me.cbPersonArmDisarmLevel.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonArmDisarmLevel.TabIndex = 41
        '
        'cbPersonAntipassbackLevel
        '
        Me.cbPersonAntipassbackLevel.Location = New System.Drawing.Point(146, 195)
        Me.cbPersonAntipassbackLevel.Name = "cbPersonAntipassbackLevel"
        Me.cbPersonAntipassbackLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAntipassbackLevel.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAntipassbackLevel.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAntipassbackLevel.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAntipassbackLevel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAntipassbackLevel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAntipassbackLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAntipassbackLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAntipassbackLevel.Size = New System.Drawing.Size(555, 20)
        Me.cbPersonAntipassbackLevel.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAntipassbackLevel.TabIndex = 40
        '
        'cbPersonAccessLevel
        '
        Me.cbPersonAccessLevel.Location = New System.Drawing.Point(146, 161)
        Me.cbPersonAccessLevel.Name = "cbPersonAccessLevel"
        Me.cbPersonAccessLevel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessLevel.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonAccessLevel.Properties.Appearance.Options.UseFont = True
        Me.cbPersonAccessLevel.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonAccessLevel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonAccessLevel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonAccessLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonAccessLevel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonAccessLevel.Size = New System.Drawing.Size(555, 20)
        Me.cbPersonAccessLevel.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonAccessLevel.TabIndex = 39
        '
        'deEnrollmentDate1
        '
        Me.deEnrollmentDate1.EditValue = Nothing
        Me.deEnrollmentDate1.Enabled = False
        Me.deEnrollmentDate1.Location = New System.Drawing.Point(827, 184)
        Me.deEnrollmentDate1.Name = "deEnrollmentDate1"
        Me.deEnrollmentDate1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate1.Properties.Appearance.Options.UseFont = True
        Me.deEnrollmentDate1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deEnrollmentDate1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deEnrollmentDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deEnrollmentDate1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deEnrollmentDate1.Size = New System.Drawing.Size(282, 20)
        Me.deEnrollmentDate1.StyleController = Me.LayoutControlCardHolder
        Me.deEnrollmentDate1.TabIndex = 35
        '
        'deExpirationDate1
        '
        Me.deExpirationDate1.EditValue = Nothing
        Me.deExpirationDate1.Enabled = False
        Me.deExpirationDate1.Location = New System.Drawing.Point(827, 208)
        Me.deExpirationDate1.Name = "deExpirationDate1"
        Me.deExpirationDate1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate1.Properties.Appearance.Options.UseFont = True
        Me.deExpirationDate1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deExpirationDate1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.deExpirationDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deExpirationDate1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deExpirationDate1.Size = New System.Drawing.Size(282, 20)
        Me.deExpirationDate1.StyleController = Me.LayoutControlCardHolder
        Me.deExpirationDate1.TabIndex = 34
        '
        'cbPersonCardMode1
        '
        Me.cbPersonCardMode1.Enabled = False
        Me.cbPersonCardMode1.Location = New System.Drawing.Point(827, 411)
        Me.cbPersonCardMode1.Name = "cbPersonCardMode1"
        Me.cbPersonCardMode1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonCardMode1.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
