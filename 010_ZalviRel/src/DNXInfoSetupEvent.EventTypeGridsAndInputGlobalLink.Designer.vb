Partial Class DNXInfoSetupEvent
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentEventTypeGridsAndInputGlobalLink()
        '
        'grdInputEventType
        '
        Me.grdInputEventType.Location = New System.Drawing.Point(474, 90)
        Me.grdInputEventType.MainView = Me.gvInputEventType
        Me.grdInputEventType.Name = "grdInputEventType"
        Me.grdInputEventType.Size = New System.Drawing.Size(686, 139)
        Me.grdInputEventType.TabIndex = 225
        Me.grdInputEventType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInputEventType})
        '
        'gvInputEventType
        '
        Me.gvInputEventType.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvInputEventType.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvInputEventType.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvInputEventType.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.DetailTip.Options.UseFont = True
        Me.gvInputEventType.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.Empty.Options.UseFont = True
        Me.gvInputEventType.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.EvenRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInputEventType.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvInputEventType.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvInputEventType.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInputEventType.Appearance.FilterPanel.Options.UseFont = True
        Me.gvInputEventType.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvInputEventType.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.FixedLine.Options.UseFont = True
        Me.gvInputEventType.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.FocusedCell.Options.UseFont = True
        Me.gvInputEventType.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.FocusedRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.FooterPanel.Options.UseFont = True
        Me.gvInputEventType.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.GroupButton.Options.UseFont = True
        Me.gvInputEventType.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.GroupFooter.Options.UseFont = True
        Me.gvInputEventType.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvInputEventType.Appearance.GroupPanel.Options.UseFont = True
        Me.gvInputEventType.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvInputEventType.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInputEventType.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvInputEventType.Appearance.GroupRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvInputEventType.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvInputEventType.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.HorzLine.Options.UseFont = True
        Me.gvInputEventType.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.OddRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvInputEventType.Appearance.Preview.Options.UseFont = True
        Me.gvInputEventType.Appearance.Preview.Options.UseForeColor = True
        Me.gvInputEventType.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.Row.Options.UseFont = True
        Me.gvInputEventType.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.RowSeparator.Options.UseFont = True
        Me.gvInputEventType.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.SelectedRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.TopNewRow.Options.UseFont = True
        Me.gvInputEventType.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.VertLine.Options.UseFont = True
        Me.gvInputEventType.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputEventType.Appearance.ViewCaption.Options.UseFont = True
        Me.gvInputEventType.GridControl = Me.grdInputEventType
        Me.gvInputEventType.Name = "gvInputEventType"
        Me.gvInputEventType.OptionsBehavior.Editable = False
        Me.gvInputEventType.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvInputEventType.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvInputEventType.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvInputEventType.OptionsView.ShowColumnHeaders = False
        Me.gvInputEventType.OptionsView.ShowGroupPanel = False
        '
        'grdReaderEventType
        '
        Me.grdReaderEventType.Location = New System.Drawing.Point(474, 90)
        Me.grdReaderEventType.MainView = Me.gvReaderEventType
        Me.grdReaderEventType.Name = "grdReaderEventType"
        Me.grdReaderEventType.Size = New System.Drawing.Size(686, 147)
        Me.grdReaderEventType.TabIndex = 224
        Me.grdReaderEventType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvReaderEventType})
        '
        'gvReaderEventType
        '
        Me.gvReaderEventType.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvReaderEventType.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvReaderEventType.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvReaderEventType.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.DetailTip.Options.UseFont = True
        Me.gvReaderEventType.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.Empty.Options.UseFont = True
        Me.gvReaderEventType.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.EvenRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvReaderEventType.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvReaderEventType.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvReaderEventType.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvReaderEventType.Appearance.FilterPanel.Options.UseFont = True
        Me.gvReaderEventType.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvReaderEventType.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.FixedLine.Options.UseFont = True
        Me.gvReaderEventType.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.FocusedCell.Options.UseFont = True
        Me.gvReaderEventType.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.FocusedRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.FooterPanel.Options.UseFont = True
        Me.gvReaderEventType.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.GroupButton.Options.UseFont = True
        Me.gvReaderEventType.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.GroupFooter.Options.UseFont = True
        Me.gvReaderEventType.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvReaderEventType.Appearance.GroupPanel.Options.UseFont = True
        Me.gvReaderEventType.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvReaderEventType.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvReaderEventType.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvReaderEventType.Appearance.GroupRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvReaderEventType.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvReaderEventType.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.HorzLine.Options.UseFont = True
        Me.gvReaderEventType.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.OddRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvReaderEventType.Appearance.Preview.Options.UseFont = True
        Me.gvReaderEventType.Appearance.Preview.Options.UseForeColor = True
        Me.gvReaderEventType.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.Row.Options.UseFont = True
        Me.gvReaderEventType.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.RowSeparator.Options.UseFont = True
        Me.gvReaderEventType.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.SelectedRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.TopNewRow.Options.UseFont = True
        Me.gvReaderEventType.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.VertLine.Options.UseFont = True
        Me.gvReaderEventType.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvReaderEventType.Appearance.ViewCaption.Options.UseFont = True
        Me.gvReaderEventType.GridControl = Me.grdReaderEventType
        Me.gvReaderEventType.Name = "gvReaderEventType"
        Me.gvReaderEventType.OptionsBehavior.Editable = False
        Me.gvReaderEventType.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvReaderEventType.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvReaderEventType.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvReaderEventType.OptionsView.ShowColumnHeaders = False
        Me.gvReaderEventType.OptionsView.ShowGroupPanel = False
        '
        'grdSystemEventType
        '
        Me.grdSystemEventType.Location = New System.Drawing.Point(474, 90)
        Me.grdSystemEventType.MainView = Me.gvSystemEventType
        Me.grdSystemEventType.Name = "grdSystemEventType"
        Me.grdSystemEventType.Size = New System.Drawing.Size(686, 139)
        Me.grdSystemEventType.TabIndex = 223
        Me.grdSystemEventType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSystemEventType})
        '
        'gvSystemEventType
        '
        Me.gvSystemEventType.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvSystemEventType.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvSystemEventType.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvSystemEventType.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.DetailTip.Options.UseFont = True
        Me.gvSystemEventType.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.Empty.Options.UseFont = True
        Me.gvSystemEventType.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.EvenRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSystemEventType.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvSystemEventType.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvSystemEventType.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSystemEventType.Appearance.FilterPanel.Options.UseFont = True
        Me.gvSystemEventType.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvSystemEventType.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.FixedLine.Options.UseFont = True
        Me.gvSystemEventType.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.FocusedCell.Options.UseFont = True
        Me.gvSystemEventType.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.FocusedRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.FooterPanel.Options.UseFont = True
        Me.gvSystemEventType.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSystemEventType.Appearance.GroupButton.Options.UseFont = True
        Me.gvSystemEventType.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.GroupFooter.Options.UseFont = True
        Me.gvSystemEventType.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvSystemEventType.Appearance.GroupPanel.Options.UseFont = True
        Me.gvSystemEventType.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvSystemEventType.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSystemEventType.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvSystemEventType.Appearance.GroupRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvSystemEventType.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvSystemEventType.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.HorzLine.Options.UseFont = True
        Me.gvSystemEventType.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.OddRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvSystemEventType.Appearance.Preview.Options.UseFont = True
        Me.gvSystemEventType.Appearance.Preview.Options.UseForeColor = True
        Me.gvSystemEventType.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.Row.Options.UseFont = True
        Me.gvSystemEventType.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.RowSeparator.Options.UseFont = True
        Me.gvSystemEventType.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.SelectedRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.TopNewRow.Options.UseFont = True
        Me.gvSystemEventType.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.VertLine.Options.UseFont = True
        Me.gvSystemEventType.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSystemEventType.Appearance.ViewCaption.Options.UseFont = True
        Me.gvSystemEventType.GridControl = Me.grdSystemEventType
        Me.gvSystemEventType.Name = "gvSystemEventType"
        Me.gvSystemEventType.OptionsBehavior.Editable = False
        Me.gvSystemEventType.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvSystemEventType.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvSystemEventType.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvSystemEventType.OptionsView.ShowColumnHeaders = False
        Me.gvSystemEventType.OptionsView.ShowGroupPanel = False
        '
        'btCoUpload
        '
        Me.btCoUpload.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCoUpload.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btCoUpload.Appearance.Options.UseFont = True
        Me.btCoUpload.Appearance.Options.UseForeColor = True
        Me.btCoUpload.Location = New System.Drawing.Point(737, 636)
        Me.btCoUpload.Name = "btCoUpload"
        Me.btCoUpload.Size = New System.Drawing.Size(399, 28)
        Me.btCoUpload.StyleController = Me.LayoutControlDeviceEventOP
        Me.btCoUpload.TabIndex = 222
        Me.btCoUpload.Text = "Upload"
        '
        'btRdGlobalOPRemove
        '
        Me.btRdGlobalOPRemove.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRdGlobalOPRemove.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btRdGlobalOPRemove.Appearance.Options.UseFont = True
        Me.btRdGlobalOPRemove.Appearance.Options.UseForeColor = True
        Me.btRdGlobalOPRemove.Location = New System.Drawing.Point(751, 636)
        Me.btRdGlobalOPRemove.Name = "btRdGlobalOPRemove"
        Me.btRdGlobalOPRemove.Size = New System.Drawing.Size(385, 28)
        Me.btRdGlobalOPRemove.StyleController = Me.LayoutControlDeviceEventOP
        Me.btRdGlobalOPRemove.TabIndex = 221
        Me.btRdGlobalOPRemove.Text = "Remove"
        '
        'btInGlobalLinkOPRemove
        '
        Me.btInGlobalLinkOPRemove.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInGlobalLinkOPRemove.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btInGlobalLinkOPRemove.Appearance.Options.UseFont = True
        Me.btInGlobalLinkOPRemove.Appearance.Options.UseForeColor = True
        Me.btInGlobalLinkOPRemove.Location = New System.Drawing.Point(751, 636)
        Me.btInGlobalLinkOPRemove.Name = "btInGlobalLinkOPRemove"
        Me.btInGlobalLinkOPRemove.Size = New System.Drawing.Size(385, 28)
        Me.btInGlobalLinkOPRemove.StyleController = Me.LayoutControlDeviceEventOP
        Me.btInGlobalLinkOPRemove.TabIndex = 220
        Me.btInGlobalLinkOPRemove.Text = "Remove"
        '
        'btInGlobalOPRemove
        '
        Me.btInGlobalOPRemove.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInGlobalOPRemove.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btInGlobalOPRemove.Appearance.Options.UseFont = True
        Me.btInGlobalOPRemove.Appearance.Options.UseForeColor = True
        Me.btInGlobalOPRemove.Location = New System.Drawing.Point(751, 636)
        Me.btInGlobalOPRemove.Name = "btInGlobalOPRemove"
        Me.btInGlobalOPRemove.Size = New System.Drawing.Size(385, 28)
        Me.btInGlobalOPRemove.StyleController = Me.LayoutControlDeviceEventOP
        Me.btInGlobalOPRemove.TabIndex = 219
        Me.btInGlobalOPRemove.Text = "Remove"
        '
        'btCoGlobalOpRemove
        '
        Me.btCoGlobalOpRemove.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCoGlobalOpRemove.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btCoGlobalOpRemove.Appearance.Options.UseFont = True
        Me.btCoGlobalOpRemove.Appearance.Options.UseForeColor = True
        Me.btCoGlobalOpRemove.Location = New System.Drawing.Point(751, 636)
        Me.btCoGlobalOpRemove.Name = "btCoGlobalOpRemove"
        Me.btCoGlobalOpRemove.Size = New System.Drawing.Size(385, 28)
        Me.btCoGlobalOpRemove.StyleController = Me.LayoutControlDeviceEventOP
        Me.btCoGlobalOpRemove.TabIndex = 218
        Me.btCoGlobalOpRemove.Text = "Remove"
        '
        'grdInGlobalLinkOP
        '
        Me.grdInGlobalLinkOP.Location = New System.Drawing.Point(375, 298)
        Me.grdInGlobalLinkOP.MainView = Me.gvInGlobalLinkOP
        Me.grdInGlobalLinkOP.Name = "grdInGlobalLinkOP"
        Me.grdInGlobalLinkOP.Size = New System.Drawing.Size(761, 204)
        Me.grdInGlobalLinkOP.TabIndex = 214
        Me.grdInGlobalLinkOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInGlobalLinkOP})
        '
        'gvInGlobalLinkOP
        '
        Me.gvInGlobalLinkOP.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.DetailTip.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.Empty.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.EvenRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInGlobalLinkOP.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvInGlobalLinkOP.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInGlobalLinkOP.Appearance.FilterPanel.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvInGlobalLinkOP.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.FixedLine.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.FocusedCell.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.FocusedRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.FooterPanel.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.GroupButton.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.GroupFooter.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvInGlobalLinkOP.Appearance.GroupPanel.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvInGlobalLinkOP.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInGlobalLinkOP.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvInGlobalLinkOP.Appearance.GroupRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvInGlobalLinkOP.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.HorzLine.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.OddRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvInGlobalLinkOP.Appearance.Preview.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.Preview.Options.UseForeColor = True
        Me.gvInGlobalLinkOP.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.Row.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.RowSeparator.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.SelectedRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.TopNewRow.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.VertLine.Options.UseFont = True
        Me.gvInGlobalLinkOP.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInGlobalLinkOP.Appearance.ViewCaption.Options.UseFont = True
        Me.gvInGlobalLinkOP.GridControl = Me.grdInGlobalLinkOP
        Me.gvInGlobalLinkOP.Name = "gvInGlobalLinkOP"
        Me.gvInGlobalLinkOP.OptionsBehavior.Editable = False
        Me.gvInGlobalLinkOP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvInGlobalLinkOP.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvInGlobalLinkOP.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvInGlobalLinkOP.OptionsView.ShowGroupPanel = False
        '
        'btInGlobalLinkOPApply
        '
        Me.btInGlobalLinkOPApply.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btInGlobalLinkOPApply.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btInGlobalLinkOPApply.Appearance.Options.UseFont = True
        Me.btInGlobalLinkOPApply.Appearance.Options.UseForeColor = True
        Me.btInGlobalLinkOPApply.Location = New System.Drawing.Point(375, 636)
        Me.btInGlobalLinkOPApply.Name = "btInGlobalLinkOPApply"
        Me.btInGlobalLinkOPApply.Size = New System.Drawing.Size(372, 28)
        Me.btInGlobalLinkOPApply.StyleController = Me.LayoutControlDeviceEventOP
        Me.btInGlobalLinkOPApply.TabIndex = 212
        Me.btInGlobalLinkOPApply.Text = "Apply"
        '
        'cbeInGlobalLinkOPCount
        '
        Me.cbeInGlobalLinkOPCount.Location = New System.Drawing.Point(498, 612)
        Me.cbeInGlobalLinkOPCount.Name = "cbeInGlobalLinkOPCount"
        Me.cbeInGlobalLinkOPCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPCount.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalLinkOPCount.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPCount.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalLinkOPCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalLinkOPCount.Properties.DropDownRows = 8
        Me.cbeInGlobalLinkOPCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalLinkOPCount.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalLinkOPCount.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalLinkOPCount.TabIndex = 211
        '
        'lbAreaList
        '
        Me.lbAreaList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAreaList.Location = New System.Drawing.Point(24, 46)
        Me.lbAreaList.Name = "lbAreaList"
        Me.lbAreaList.Size = New System.Drawing.Size(292, 13)
        Me.lbAreaList.StyleController = Me.LayoutControlDeviceEventOP
        Me.lbAreaList.TabIndex = 216
        Me.lbAreaList.Text = "Area List"
        '
        'cbeInGlobalLinkOPTimeOFF
        '
        Me.cbeInGlobalLinkOPTimeOFF.Location = New System.Drawing.Point(498, 588)
        Me.cbeInGlobalLinkOPTimeOFF.Name = "cbeInGlobalLinkOPTimeOFF"
        Me.cbeInGlobalLinkOPTimeOFF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPTimeOFF.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalLinkOPTimeOFF.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPTimeOFF.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalLinkOPTimeOFF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalLinkOPTimeOFF.Properties.DropDownRows = 8
        Me.cbeInGlobalLinkOPTimeOFF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalLinkOPTimeOFF.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalLinkOPTimeOFF.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalLinkOPTimeOFF.TabIndex = 209
        '
        'cbeInGlobalLinkOPTimeON
        '
        Me.cbeInGlobalLinkOPTimeON.Location = New System.Drawing.Point(498, 564)
        Me.cbeInGlobalLinkOPTimeON.Name = "cbeInGlobalLinkOPTimeON"
        Me.cbeInGlobalLinkOPTimeON.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPTimeON.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalLinkOPTimeON.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPTimeON.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalLinkOPTimeON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalLinkOPTimeON.Properties.DropDownRows = 8
        Me.cbeInGlobalLinkOPTimeON.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalLinkOPTimeON.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalLinkOPTimeON.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalLinkOPTimeON.TabIndex = 208
        '
        'cbeInGlobalLinkOPMode
        '
        Me.cbeInGlobalLinkOPMode.Location = New System.Drawing.Point(498, 540)
        Me.cbeInGlobalLinkOPMode.Name = "cbeInGlobalLinkOPMode"
        Me.cbeInGlobalLinkOPMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPMode.Properties.Appearance.Options.UseFont = True
        Me.cbeInGlobalLinkOPMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeInGlobalLinkOPMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeInGlobalLinkOPMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInGlobalLinkOPMode.Properties.DropDownRows = 8
        Me.cbeInGlobalLinkOPMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInGlobalLinkOPMode.Size = New System.Drawing.Size(638, 20)
        Me.cbeInGlobalLinkOPMode.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInGlobalLinkOPMode.TabIndex = 207
        '
        'lbDeviceList
        '
        Me.lbDeviceList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDeviceList.Location = New System.Drawing.Point(24, 46)
        Me.lbDeviceList.Name = "lbDeviceList"
        Me.lbDeviceList.Size = New System.Drawing.Size(292, 13)
        Me.lbDeviceList.StyleController = Me.LayoutControlDeviceEventOP
        Me.lbDeviceList.TabIndex = 215
        Me.lbDeviceList.Text = "Device List"
        '
        'btReaderNew
        '
        Me.btReaderNew.Location = New System.Drawing.Point(649, 54)
        Me.btReaderNew.Name = "btReaderNew"
        Me.btReaderNew.Size = New System.Drawing.Size(101, 44)
        Me.btReaderNew.StyleController = Me.LayoutControlDeviceEventOP
        Me.btReaderNew.TabIndex = 55
        Me.btReaderNew.Text = "New"
        Me.btReaderNew.Visible = False
        '
        'cbeInLocalLinkOPOutputID
        '
        Me.cbeInLocalLinkOPOutputID.Location = New System.Drawing.Point(453, 418)
        Me.cbeInLocalLinkOPOutputID.Name = "cbeInLocalLinkOPOutputID"
        Me.cbeInLocalLinkOPOutputID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalLinkOPOutputID.Properties.DropDownRows = 8
        Me.cbeInLocalLinkOPOutputID.Properties.ReadOnly = True
        Me.cbeInLocalLinkOPOutputID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalLinkOPOutputID.Size = New System.Drawing.Size(483, 20)
        Me.cbeInLocalLinkOPOutputID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalLinkOPOutputID.TabIndex = 196
        '
        'cbeInLocalOPOutputID
        '
        Me.cbeInLocalOPOutputID.Location = New System.Drawing.Point(453, 418)
        Me.cbeInLocalOPOutputID.Name = "cbeInLocalOPOutputID"
        Me.cbeInLocalOPOutputID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeInLocalOPOutputID.Properties.DropDownRows = 8
        Me.cbeInLocalOPOutputID.Properties.ReadOnly = True
        Me.cbeInLocalOPOutputID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeInLocalOPOutputID.Size = New System.Drawing.Size(483, 20)
        Me.cbeInLocalOPOutputID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeInLocalOPOutputID.TabIndex = 179
        '
        'cbeRdLocalOutputID
        '
        Me.cbeRdLocalOutputID.Location = New System.Drawing.Point(453, 418)
        Me.cbeRdLocalOutputID.Name = "cbeRdLocalOutputID"
        Me.cbeRdLocalOutputID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeRdLocalOutputID.Properties.DropDownRows = 8
        Me.cbeRdLocalOutputID.Properties.ReadOnly = True
        Me.cbeRdLocalOutputID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeRdLocalOutputID.Size = New System.Drawing.Size(483, 20)
        Me.cbeRdLocalOutputID.StyleController = Me.LayoutControlDeviceEventOP
        Me.cbeRdLocalOutputID.TabIndex = 186
    End Sub

End Class
