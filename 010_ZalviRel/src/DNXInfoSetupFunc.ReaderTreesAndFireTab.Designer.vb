Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentReaderTreesAndFireTab()

        Me.gvFuGADARelatedReaders.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.Empty.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADARelatedReaders.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuGADARelatedReaders.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADARelatedReaders.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuGADARelatedReaders.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADARelatedReaders.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuGADARelatedReaders.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuGADARelatedReaders.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADARelatedReaders.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuGADARelatedReaders.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.OddRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuGADARelatedReaders.Appearance.Preview.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuGADARelatedReaders.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.Row.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.VertLine.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADARelatedReaders.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuGADARelatedReaders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn16, Me.GridColumn56, Me.GridColumn57, Me.GridColumn59})
        Me.gvFuGADARelatedReaders.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGADARelatedReaders.GridControl = Me.grdFuGADARelatedReaders
        Me.gvFuGADARelatedReaders.Name = "gvFuGADARelatedReaders"
        Me.gvFuGADARelatedReaders.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADARelatedReaders.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADARelatedReaders.OptionsBehavior.Editable = False
        Me.gvFuGADARelatedReaders.OptionsSelection.MultiSelect = True
        Me.gvFuGADARelatedReaders.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "GridColumn16"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "GridColumn56"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 4
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "GridColumn57"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 5
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "GridColumn59"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 6
        '
        'grdFuGADAReaders
        '
        Me.grdFuGADAReaders.Location = New System.Drawing.Point(361, 169)
        Me.grdFuGADAReaders.MainView = Me.gvFuGADAReaders
        Me.grdFuGADAReaders.Name = "grdFuGADAReaders"
        Me.grdFuGADAReaders.Size = New System.Drawing.Size(775, 138)
        Me.grdFuGADAReaders.TabIndex = 32
        Me.grdFuGADAReaders.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFuGADAReaders})
        '
        'gvFuGADAReaders
        '
        Me.gvFuGADAReaders.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.DetailTip.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.Empty.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.EvenRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADAReaders.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvFuGADAReaders.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvFuGADAReaders.Appearance.FilterPanel.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvFuGADAReaders.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.FixedLine.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.FocusedCell.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.FocusedRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.FooterPanel.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.GroupButton.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.GroupFooter.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADAReaders.Appearance.GroupPanel.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvFuGADAReaders.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFuGADAReaders.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvFuGADAReaders.Appearance.GroupRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvFuGADAReaders.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.HorzLine.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.OddRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvFuGADAReaders.Appearance.Preview.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.Preview.Options.UseForeColor = True
        Me.gvFuGADAReaders.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.Row.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.RowSeparator.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.SelectedRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.TopNewRow.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.VertLine.Options.UseFont = True
        Me.gvFuGADAReaders.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvFuGADAReaders.Appearance.ViewCaption.Options.UseFont = True
        Me.gvFuGADAReaders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn15, Me.GridColumn54, Me.GridColumn55, Me.GridColumn58})
        Me.gvFuGADAReaders.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvFuGADAReaders.GridControl = Me.grdFuGADAReaders
        Me.gvFuGADAReaders.Name = "gvFuGADAReaders"
        Me.gvFuGADAReaders.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADAReaders.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvFuGADAReaders.OptionsBehavior.Editable = False
        Me.gvFuGADAReaders.OptionsSelection.MultiSelect = True
        Me.gvFuGADAReaders.OptionsView.ShowGroupPanel = False
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "GridColumn15"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 3
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "GridColumn54"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 4
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "GridColumn55"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 5
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "GridColumn58"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 6
        '
        'btFuGADAReaderRemove
        '
        Me.btFuGADAReaderRemove.Location = New System.Drawing.Point(662, 323)
        Me.btFuGADAReaderRemove.Name = "btFuGADAReaderRemove"
        Me.btFuGADAReaderRemove.Size = New System.Drawing.Size(46, 22)
        Me.btFuGADAReaderRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAReaderRemove.TabIndex = 237
        Me.btFuGADAReaderRemove.Text = "▲"
        '
        'btFuGADAReaderAdd
        '
        Me.btFuGADAReaderAdd.Location = New System.Drawing.Point(594, 323)
        Me.btFuGADAReaderAdd.Name = "btFuGADAReaderAdd"
        Me.btFuGADAReaderAdd.Size = New System.Drawing.Size(44, 22)
        Me.btFuGADAReaderAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAReaderAdd.TabIndex = 237
        Me.btFuGADAReaderAdd.Text = "▼"
        '
        'btFuGADAUnregister
        '
        Me.btFuGADAUnregister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFuGADAUnregister.Appearance.Options.UseFont = True
        Me.btFuGADAUnregister.Location = New System.Drawing.Point(930, 46)
        Me.btFuGADAUnregister.Name = "btFuGADAUnregister"
        Me.btFuGADAUnregister.Size = New System.Drawing.Size(230, 44)
        Me.btFuGADAUnregister.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADAUnregister.TabIndex = 237
        Me.btFuGADAUnregister.Text = "Unregister"
        '
        'btFuGADANew
        '
        Me.btFuGADANew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFuGADANew.Appearance.Options.UseFont = True
        Me.btFuGADANew.Location = New System.Drawing.Point(772, 46)
        Me.btFuGADANew.Name = "btFuGADANew"
        Me.btFuGADANew.Size = New System.Drawing.Size(75, 44)
        Me.btFuGADANew.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGADANew.TabIndex = 236
        Me.btFuGADANew.Text = "New"
        '
        'tvwFuGADAReaderList
        '
        Me.tvwFuGADAReaderList.HideSelection = False
        Me.tvwFuGADAReaderList.Location = New System.Drawing.Point(36, 74)
        Me.tvwFuGADAReaderList.Name = "tvwFuGADAReaderList"
        Me.tvwFuGADAReaderList.Size = New System.Drawing.Size(278, 566)
        Me.tvwFuGADAReaderList.TabIndex = 114
        Me.tvwFuGADAReaderList.TabStop = False
        '
        'tvwFuGAPBReaderList
        '
        Me.tvwFuGAPBReaderList.HideSelection = False
        Me.tvwFuGAPBReaderList.Location = New System.Drawing.Point(36, 74)
        Me.tvwFuGAPBReaderList.Name = "tvwFuGAPBReaderList"
        Me.tvwFuGAPBReaderList.Size = New System.Drawing.Size(272, 602)
        Me.tvwFuGAPBReaderList.TabIndex = 235
        Me.tvwFuGAPBReaderList.TabStop = False
        '
        'btFuGAPBPermitReaderRemove
        '
        Me.btFuGAPBPermitReaderRemove.Location = New System.Drawing.Point(730, 259)
        Me.btFuGAPBPermitReaderRemove.Name = "btFuGAPBPermitReaderRemove"
        Me.btFuGAPBPermitReaderRemove.Size = New System.Drawing.Size(30, 26)
        Me.btFuGAPBPermitReaderRemove.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGAPBPermitReaderRemove.TabIndex = 234
        Me.btFuGAPBPermitReaderRemove.Text = "◀"
        '
        'btFuGAPBPermitReaderAdd
        '
        Me.btFuGAPBPermitReaderAdd.Location = New System.Drawing.Point(730, 205)
        Me.btFuGAPBPermitReaderAdd.Name = "btFuGAPBPermitReaderAdd"
        Me.btFuGAPBPermitReaderAdd.Size = New System.Drawing.Size(30, 26)
        Me.btFuGAPBPermitReaderAdd.StyleController = Me.LayoutControlDeviceManagement
        Me.btFuGAPBPermitReaderAdd.TabIndex = 233
        Me.btFuGAPBPermitReaderAdd.Text = "▶"
        '
        'btGlobalAPBDelete
        '
        Me.btGlobalAPBDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGlobalAPBDelete.Appearance.Options.UseFont = True
        Me.btGlobalAPBDelete.Location = New System.Drawing.Point(964, 46)
        Me.btGlobalAPBDelete.Name = "btGlobalAPBDelete"
        Me.btGlobalAPBDelete.Size = New System.Drawing.Size(196, 44)
        Me.btGlobalAPBDelete.StyleController = Me.LayoutControlDeviceManagement
        Me.btGlobalAPBDelete.TabIndex = 233
        Me.btGlobalAPBDelete.Text = "Delete"
        '
        'btGlobalAPBSave
        '
        Me.btGlobalAPBSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btGlobalAPBSave.Appearance.Options.UseFont = True
        Me.btGlobalAPBSave.Location = New System.Drawing.Point(764, 46)
        Me.btGlobalAPBSave.Name = "btGlobalAPBSave"
        Me.btGlobalAPBSave.Size = New System.Drawing.Size(196, 44)
        Me.btGlobalAPBSave.StyleController = Me.LayoutControlDeviceManagement
        Me.btGlobalAPBSave.TabIndex = 232
        Me.btGlobalAPBSave.Text = "Save"
        '
        'cbeFuGAPBReader
        '
        Me.cbeFuGAPBReader.Location = New System.Drawing.Point(502, 58)
        Me.cbeFuGAPBReader.Name = "cbeFuGAPBReader"
        Me.cbeFuGAPBReader.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cbeFuGAPBReader.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.cbeFuGAPBReader.Properties.Appearance.Options.UseFont = True
        Me.cbeFuGAPBReader.Properties.Appearance.Options.UseForeColor = True
        Me.cbeFuGAPBReader.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeFuGAPBReader.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeFuGAPBReader.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeFuGAPBReader.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeFuGAPBReader.Size = New System.Drawing.Size(246, 20)
        Me.cbeFuGAPBReader.StyleController = Me.LayoutControlDeviceManagement
        Me.cbeFuGAPBReader.TabIndex = 231
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.GridControl1
        Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(358, 159)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(449, 487)
        Me.LayoutControlItem53.Text = "LayoutControlItem53"
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextToControlDistance = 0
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup3})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1184, 712)
        Me.LayoutControlGroup.Text = "Root"
        Me.LayoutControlGroup.TextVisible = False
        '
        'TabbedControlGroup3
        '
        Me.TabbedControlGroup3.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup3.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup3.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup3.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DarkOrange
        Me.TabbedControlGroup3.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup3.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup3.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup3.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup3.CustomizationFormText = "TabbedControlGroup3"
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.tabDoorLockGroupUnlockOnFire
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(1164, 692)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabDoorLockGroupUnlockOnFire, Me.tabOutputGroupOnInputEvent, Me.tabGlobalAntipassback, Me.tabOutputGroup, Me.tabFuGlobalArmDisarm})
        Me.TabbedControlGroup3.Text = "TabbedControlGroup3"
        '
        'tabDoorLockGroupUnlockOnFire
        '
        Me.tabDoorLockGroupUnlockOnFire.CustomizationFormText = "Door Lock Group to Unlock on Fire"
        Me.tabDoorLockGroupUnlockOnFire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.grpFireDoorLockList, Me.LayoutControlItem22, Me.SplitterItem5, Me.LayoutControlGroup8, Me.EmptySpaceItem9, Me.grpFireDoorLockGroupList, Me.LayoutControlItem23, Me.EmptySpaceItem8, Me.LayoutControlItem24, Me.EmptySpaceItem11, Me.EmptySpaceItem7, Me.LayoutControlGroup6, Me.LayoutControlGroup1, Me.EmptySpaceItem12})
        Me.tabDoorLockGroupUnlockOnFire.Location = New System.Drawing.Point(0, 0)
        Me.tabDoorLockGroupUnlockOnFire.Name = "tabDoorLockGroupUnlockOnFire"
        Me.tabDoorLockGroupUnlockOnFire.Size = New System.Drawing.Size(1140, 646)
        Me.tabDoorLockGroupUnlockOnFire.Text = "Door Group to Unlock on Fire"
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnFireDoorLockGroupSave
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(740, 0)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(37, 26)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'grpFireDoorLockList
        '
        Me.grpFireDoorLockList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFireDoorLockList.AppearanceGroup.Options.UseFont = True
        Me.grpFireDoorLockList.CustomizationFormText = "LayoutControlGroup6"
        Me.grpFireDoorLockList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.grpFireDoorLockList.Location = New System.Drawing.Point(307, 140)
        Me.grpFireDoorLockList.Name = "grpFireDoorLockList"
        Me.grpFireDoorLockList.Size = New System.Drawing.Size(399, 506)
        Me.grpFireDoorLockList.Text = "Door List"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.grdFuDoorLockListInFireDoorGroupSetting
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(375, 463)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnFireDoorLockGroupDelete
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(940, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(37, 26)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'SplitterItem5
        '
        Me.SplitterItem5.AllowHotTrack = True
        Me.SplitterItem5.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem5.Location = New System.Drawing.Point(300, 0)
        Me.SplitterItem5.Name = "SplitterItem5"
        Me.SplitterItem5.Size = New System.Drawing.Size(7, 646)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFireGroupCode})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(307, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(433, 48)
        Me.LayoutControlGroup8.Text = "LayoutControlGroup8"
        Me.LayoutControlGroup8.TextVisible = False
        '
        'lblFireGroupCode
        '
        Me.lblFireGroupCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFireGroupCode.AppearanceItemCaption.Options.UseFont = True
        Me.lblFireGroupCode.Control = Me.cmbFireGroupCode
        Me.lblFireGroupCode.CustomizationFormText = "LayoutControlItem15"
        Me.lblFireGroupCode.Location = New System.Drawing.Point(0, 0)
        Me.lblFireGroupCode.Name = "lblFireGroupCode"
        Me.lblFireGroupCode.Size = New System.Drawing.Size(409, 24)
        Me.lblFireGroupCode.Text = "Group Code"
        Me.lblFireGroupCode.TextSize = New System.Drawing.Size(156, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(706, 140)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(34, 133)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpFireDoorLockGroupList
        '
        Me.grpFireDoorLockGroupList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFireDoorLockGroupList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpFireDoorLockGroupList.AppearanceGroup.Options.UseFont = True
        Me.grpFireDoorLockGroupList.AppearanceGroup.Options.UseForeColor = True
        Me.grpFireDoorLockGroupList.CustomizationFormText = "LayoutControlGroup7"
        Me.grpFireDoorLockGroupList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.grpFireDoorLockGroupList.Location = New System.Drawing.Point(740, 140)
        Me.grpFireDoorLockGroupList.Name = "grpFireDoorLockGroupList"
        Me.grpFireDoorLockGroupList.Size = New System.Drawing.Size(400, 506)
        Me.grpFireDoorLockGroupList.Text = "Door Lock List to Unlock on Fire"
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.grdFuDoorLockListOfFireDoorGroup
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(376, 463)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btFireDoorLockAdd
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(706, 273)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(706, 303)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btFireDoorLockRemove
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(706, 327)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(706, 357)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(34, 289)
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(307, 48)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(833, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFireGroupCodeList1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(300, 646)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'lblFireGroupCodeList1
        '
        Me.lblFireGroupCodeList1.Control = Me.tvwFuFireDoorLockGroupList
        Me.lblFireGroupCodeList1.CustomizationFormText = "LayoutControlItem3"
        Me.lblFireGroupCodeList1.Location = New System.Drawing.Point(0, 17)
        Me.lblFireGroupCodeList1.Name = "lblFireGroupCodeList1"
    End Sub
End Class
