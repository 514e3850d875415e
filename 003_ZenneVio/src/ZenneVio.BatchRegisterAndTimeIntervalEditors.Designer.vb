Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentBatchRegisterAndTimeIntervalEditors()
        Me.clbBatchCardHolderList.StyleController = Me.LayoutControlCardHolder
        Me.clbBatchCardHolderList.TabIndex = 181
        '
        'teBatchCHRCardNo
        '
        Me.teBatchCHRCardNo.Location = New System.Drawing.Point(158, 192)
        Me.teBatchCHRCardNo.Name = "teBatchCHRCardNo"
        Me.teBatchCHRCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchCHRCardNo.Properties.Appearance.Options.UseFont = True
        Me.teBatchCHRCardNo.Size = New System.Drawing.Size(203, 20)
        Me.teBatchCHRCardNo.StyleController = Me.LayoutControlCardHolder
        Me.teBatchCHRCardNo.TabIndex = 188
        '
        'teBatchCHRName
        '
        Me.teBatchCHRName.Location = New System.Drawing.Point(158, 168)
        Me.teBatchCHRName.Name = "teBatchCHRName"
        Me.teBatchCHRName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchCHRName.Properties.Appearance.Options.UseFont = True
        Me.teBatchCHRName.Size = New System.Drawing.Size(203, 20)
        Me.teBatchCHRName.StyleController = Me.LayoutControlCardHolder
        Me.teBatchCHRName.TabIndex = 187
        '
        'teBatchCHRID
        '
        Me.teBatchCHRID.Location = New System.Drawing.Point(158, 144)
        Me.teBatchCHRID.Name = "teBatchCHRID"
        Me.teBatchCHRID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchCHRID.Properties.Appearance.Options.UseFont = True
        Me.teBatchCHRID.Size = New System.Drawing.Size(203, 20)
        Me.teBatchCHRID.StyleController = Me.LayoutControlCardHolder
        Me.teBatchCHRID.TabIndex = 186
        '
        'clbBatchCardHolderController
        '
        Me.clbBatchCardHolderController.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbBatchCardHolderController.Appearance.Options.UseFont = True
        Me.clbBatchCardHolderController.CheckOnClick = True
        Me.clbBatchCardHolderController.Location = New System.Drawing.Point(739, 113)
        Me.clbBatchCardHolderController.Name = "clbBatchCardHolderController"
        Me.clbBatchCardHolderController.Size = New System.Drawing.Size(397, 156)
        Me.clbBatchCardHolderController.StyleController = Me.LayoutControlCardHolder
        Me.clbBatchCardHolderController.TabIndex = 180
        '
        'cbeBatchCHRDepartment
        '
        Me.cbeBatchCHRDepartment.Location = New System.Drawing.Point(487, 168)
        Me.cbeBatchCHRDepartment.Name = "cbeBatchCHRDepartment"
        Me.cbeBatchCHRDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchCHRDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchCHRDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchCHRDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchCHRDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchCHRDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchCHRDepartment.Size = New System.Drawing.Size(202, 20)
        Me.cbeBatchCHRDepartment.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchCHRDepartment.TabIndex = 178
        '
        'cbeBatchCHRCompany
        '
        Me.cbeBatchCHRCompany.Location = New System.Drawing.Point(487, 144)
        Me.cbeBatchCHRCompany.Name = "cbeBatchCHRCompany"
        Me.cbeBatchCHRCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchCHRCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchCHRCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchCHRCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchCHRCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchCHRCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchCHRCompany.Size = New System.Drawing.Size(202, 20)
        Me.cbeBatchCHRCompany.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchCHRCompany.TabIndex = 177
        '
        'btBatchCHRRegister
        '
        Me.btBatchCHRRegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchCHRRegister.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btBatchCHRRegister.Appearance.Options.UseFont = True
        Me.btBatchCHRRegister.Appearance.Options.UseForeColor = True
        Me.btBatchCHRRegister.Location = New System.Drawing.Point(739, 273)
        Me.btBatchCHRRegister.Name = "btBatchCHRRegister"
        Me.btBatchCHRRegister.Size = New System.Drawing.Size(196, 28)
        Me.btBatchCHRRegister.StyleController = Me.LayoutControlCardHolder
        Me.btBatchCHRRegister.TabIndex = 182
        Me.btBatchCHRRegister.Text = "Batch Register"
        '
        'btBatchCHRSearch
        '
        Me.btBatchCHRSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchCHRSearch.Appearance.Options.UseFont = True
        Me.btBatchCHRSearch.Location = New System.Drawing.Point(377, 305)
        Me.btBatchCHRSearch.Name = "btBatchCHRSearch"
        Me.btBatchCHRSearch.Size = New System.Drawing.Size(324, 28)
        Me.btBatchCHRSearch.StyleController = Me.LayoutControlCardHolder
        Me.btBatchCHRSearch.TabIndex = 181
        Me.btBatchCHRSearch.Text = "Search"
        '
        'dtBatchCHRRegistrationEndDate
        '
        Me.dtBatchCHRRegistrationEndDate.EditValue = New Date(2012, 2, 8, 0, 0, 0, 0)
        Me.dtBatchCHRRegistrationEndDate.Enabled = False
        Me.dtBatchCHRRegistrationEndDate.Location = New System.Drawing.Point(232, 269)
        Me.dtBatchCHRRegistrationEndDate.Name = "dtBatchCHRRegistrationEndDate"
        Me.dtBatchCHRRegistrationEndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBatchCHRRegistrationEndDate.Properties.Appearance.Options.UseFont = True
        Me.dtBatchCHRRegistrationEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBatchCHRRegistrationEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtBatchCHRRegistrationEndDate.Size = New System.Drawing.Size(129, 20)
        Me.dtBatchCHRRegistrationEndDate.StyleController = Me.LayoutControlCardHolder
        Me.dtBatchCHRRegistrationEndDate.TabIndex = 176
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Location = New System.Drawing.Point(219, 269)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(9, 14)
        Me.LabelControl1.StyleController = Me.LayoutControlCardHolder
        Me.LabelControl1.TabIndex = 175
        Me.LabelControl1.Text = "~"
        '
        'dtBatchCHRRegistrationStartDate
        '
        Me.dtBatchCHRRegistrationStartDate.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtBatchCHRRegistrationStartDate.Enabled = False
        Me.dtBatchCHRRegistrationStartDate.Location = New System.Drawing.Point(87, 269)
        Me.dtBatchCHRRegistrationStartDate.Name = "dtBatchCHRRegistrationStartDate"
        Me.dtBatchCHRRegistrationStartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBatchCHRRegistrationStartDate.Properties.Appearance.Options.UseFont = True
        Me.dtBatchCHRRegistrationStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBatchCHRRegistrationStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtBatchCHRRegistrationStartDate.Size = New System.Drawing.Size(128, 20)
        Me.dtBatchCHRRegistrationStartDate.StyleController = Me.LayoutControlCardHolder
        Me.dtBatchCHRRegistrationStartDate.TabIndex = 174
        '
        'ceBatchCHRRegistrationDate
        '
        Me.ceBatchCHRRegistrationDate.Location = New System.Drawing.Point(60, 269)
        Me.ceBatchCHRRegistrationDate.Name = "ceBatchCHRRegistrationDate"
        Me.ceBatchCHRRegistrationDate.Properties.Caption = ""
        Me.ceBatchCHRRegistrationDate.Size = New System.Drawing.Size(23, 19)
        Me.ceBatchCHRRegistrationDate.StyleController = Me.LayoutControlCardHolder
        Me.ceBatchCHRRegistrationDate.TabIndex = 173
        '
        'btTimescheduleUnregister
        '
        Me.btTimescheduleUnregister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTimescheduleUnregister.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btTimescheduleUnregister.Appearance.Options.UseFont = True
        Me.btTimescheduleUnregister.Appearance.Options.UseForeColor = True
        Me.btTimescheduleUnregister.Location = New System.Drawing.Point(1014, 47)
        Me.btTimescheduleUnregister.Name = "btTimescheduleUnregister"
        Me.btTimescheduleUnregister.Size = New System.Drawing.Size(146, 44)
        Me.btTimescheduleUnregister.StyleController = Me.LayoutControlCardHolder
        Me.btTimescheduleUnregister.TabIndex = 169
        Me.btTimescheduleUnregister.Text = "Delete/Unregister"
        '
        'btHoliday3
        '
        Me.btHoliday3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btHoliday3.Appearance.Options.UseFont = True
        Me.btHoliday3.Location = New System.Drawing.Point(705, 599)
        Me.btHoliday3.Name = "btHoliday3"
        Me.btHoliday3.Size = New System.Drawing.Size(116, 22)
        Me.btHoliday3.StyleController = Me.LayoutControlCardHolder
        Me.btHoliday3.TabIndex = 167
        Me.btHoliday3.Text = " ... "
        '
        'btHoliday1
        '
        Me.btHoliday1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btHoliday1.Appearance.Options.UseFont = True
        Me.btHoliday1.Location = New System.Drawing.Point(705, 547)
        Me.btHoliday1.Name = "btHoliday1"
        Me.btHoliday1.Size = New System.Drawing.Size(116, 22)
        Me.btHoliday1.StyleController = Me.LayoutControlCardHolder
        Me.btHoliday1.TabIndex = 166
        Me.btHoliday1.Text = " ... "
        '
        'cmbHoliday3List
        '
        Me.cmbHoliday3List.Location = New System.Drawing.Point(134, 599)
        Me.cmbHoliday3List.Name = "cmbHoliday3List"
        Me.cmbHoliday3List.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHoliday3List.Properties.Appearance.Options.UseFont = True
        Me.cmbHoliday3List.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbHoliday3List.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbHoliday3List.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHoliday3List.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHoliday3List.Size = New System.Drawing.Size(567, 20)
        Me.cmbHoliday3List.StyleController = Me.LayoutControlCardHolder
        Me.cmbHoliday3List.TabIndex = 165
        '
        'cmbHoliday2List
        '
        Me.cmbHoliday2List.Location = New System.Drawing.Point(134, 573)
        Me.cmbHoliday2List.Name = "cmbHoliday2List"
        Me.cmbHoliday2List.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHoliday2List.Properties.Appearance.Options.UseFont = True
        Me.cmbHoliday2List.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbHoliday2List.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbHoliday2List.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHoliday2List.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHoliday2List.Size = New System.Drawing.Size(567, 20)
        Me.cmbHoliday2List.StyleController = Me.LayoutControlCardHolder
        Me.cmbHoliday2List.TabIndex = 164
        '
        'cmbHoliday1List
        '
        Me.cmbHoliday1List.Location = New System.Drawing.Point(134, 547)
        Me.cmbHoliday1List.Name = "cmbHoliday1List"
        Me.cmbHoliday1List.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHoliday1List.Properties.Appearance.Options.UseFont = True
        Me.cmbHoliday1List.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmbHoliday1List.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbHoliday1List.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHoliday1List.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHoliday1List.Size = New System.Drawing.Size(567, 20)
        Me.cmbHoliday1List.StyleController = Me.LayoutControlCardHolder
        Me.cmbHoliday1List.TabIndex = 163
        '
        'grdTimeIntervalList
        '
        Me.grdTimeIntervalList.Location = New System.Drawing.Point(36, 126)
        Me.grdTimeIntervalList.MainView = Me.gvBandedTimeIntervalList
        Me.grdTimeIntervalList.Name = "grdTimeIntervalList"
        Me.grdTimeIntervalList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemButtonEdit2})
        Me.grdTimeIntervalList.Size = New System.Drawing.Size(1112, 374)
        Me.grdTimeIntervalList.TabIndex = 161
        Me.grdTimeIntervalList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBandedTimeIntervalList})
        '
        'gvBandedTimeIntervalList
        '
        Me.gvBandedTimeIntervalList.Appearance.BandPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.BandPanel.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.BandPanelBackground.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.BandPanelBackground.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.DetailTip.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.Empty.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.EvenRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvBandedTimeIntervalList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvBandedTimeIntervalList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvBandedTimeIntervalList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvBandedTimeIntervalList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.FixedLine.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.GroupButton.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvBandedTimeIntervalList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvBandedTimeIntervalList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBandedTimeIntervalList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvBandedTimeIntervalList.Appearance.GroupRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvBandedTimeIntervalList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.HorzLine.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.OddRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvBandedTimeIntervalList.Appearance.Preview.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.Preview.Options.UseForeColor = True
        Me.gvBandedTimeIntervalList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.Row.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.VertLine.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvBandedTimeIntervalList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvBandedTimeIntervalList.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand1, Me.gridBand2, Me.gridBand3, Me.gridBand4, Me.gridBand5, Me.gridBand6, Me.gridBand7, Me.gridBand8, Me.gridBand9, Me.gridBand10, Me.gridBand11, Me.gridBand12})
        Me.gvBandedTimeIntervalList.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.BandedGridColumn4, Me.BandedGridColumn5, Me.BandedGridColumn6, Me.BandedGridColumn7, Me.BandedGridColumn8, Me.BandedGridColumn9, Me.BandedGridColumn10, Me.BandedGridColumn11, Me.BandedGridColumn12, Me.BandedGridColumn13, Me.BandedGridColumn14, Me.BandedGridColumn15, Me.BandedGridColumn16, Me.BandedGridColumn17, Me.BandedGridColumn18, Me.BandedGridColumn19, Me.BandedGridColumn20, Me.BandedGridColumn21, Me.BandedGridColumn22, Me.BandedGridColumn23, Me.BandedGridColumn24})
        Me.gvBandedTimeIntervalList.CustomizationFormBounds = New System.Drawing.Rectangle(1222, 687, 222, 227)
        Me.gvBandedTimeIntervalList.GridControl = Me.grdTimeIntervalList
        Me.gvBandedTimeIntervalList.Name = "gvBandedTimeIntervalList"
        Me.gvBandedTimeIntervalList.OptionsCustomization.AllowFilter = False
        Me.gvBandedTimeIntervalList.OptionsCustomization.AllowSort = False
        Me.gvBandedTimeIntervalList.OptionsView.ShowGroupPanel = False
        '
        'gridBand1
        '
        Me.gridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridBand1.AppearanceHeader.Options.UseFont = True
        Me.gridBand1.Caption = "gridBand1"
        Me.gridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.gridBand1.Columns.Add(Me.BandedGridColumn2)
        Me.gridBand1.MinWidth = 20
        Me.gridBand1.Name = "gridBand1"
        Me.gridBand1.Width = 150
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn1.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn1.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn1.Caption = "BandedGridColumn1"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn2.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn2.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn2.Caption = "BandedGridColumn2"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "gridBand2"
        Me.gridBand2.Columns.Add(Me.BandedGridColumn3)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn4)
        Me.gridBand2.MinWidth = 20
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.Width = 150
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn4.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn4.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn4.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn4.Caption = "BandedGridColumn4"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = True
        '
        'gridBand3
        '
        Me.gridBand3.Caption = "gridBand3"
        Me.gridBand3.Columns.Add(Me.BandedGridColumn5)
        Me.gridBand3.Columns.Add(Me.BandedGridColumn6)
        Me.gridBand3.MinWidth = 20
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Width = 150
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn5.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn5.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn5.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn5.Caption = "BandedGridColumn5"
        Me.BandedGridColumn5.FieldName = "4"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn6.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn6.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn6.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn6.Caption = "BandedGridColumn6"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.Visible = True
        '
        'gridBand4
        '
        Me.gridBand4.Caption = "gridBand4"
        Me.gridBand4.Columns.Add(Me.BandedGridColumn7)
        Me.gridBand4.Columns.Add(Me.BandedGridColumn8)
        Me.gridBand4.MinWidth = 20
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.Width = 150
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn7.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn7.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn7.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn7.Caption = "BandedGridColumn7"
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        Me.BandedGridColumn7.Visible = True
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn8.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn8.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn8.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn8.Caption = "BandedGridColumn8"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.Visible = True
        '
        'gridBand5
        '
        Me.gridBand5.Caption = "gridBand5"
        Me.gridBand5.Columns.Add(Me.BandedGridColumn9)
        Me.gridBand5.Columns.Add(Me.BandedGridColumn10)
        Me.gridBand5.MinWidth = 20
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.Width = 150
        '
        'BandedGridColumn9
        '
        Me.BandedGridColumn9.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn9.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn9.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn9.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn9.Caption = "BandedGridColumn9"
        Me.BandedGridColumn9.Name = "BandedGridColumn9"
        Me.BandedGridColumn9.Visible = True
        '
        'BandedGridColumn10
        '
        Me.BandedGridColumn10.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn10.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn10.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn10.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn10.Caption = "BandedGridColumn10"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        Me.BandedGridColumn10.Visible = True
        '
        'gridBand6
        '
        Me.gridBand6.Caption = "gridBand6"
        Me.gridBand6.Columns.Add(Me.BandedGridColumn11)
        Me.gridBand6.Columns.Add(Me.BandedGridColumn12)
        Me.gridBand6.MinWidth = 20
        Me.gridBand6.Name = "gridBand6"
        Me.gridBand6.Width = 150
        '
        'BandedGridColumn11
        '
        Me.BandedGridColumn11.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn11.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn11.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn11.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn11.Caption = "BandedGridColumn11"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        Me.BandedGridColumn11.Visible = True
        '
        'BandedGridColumn12
        '
        Me.BandedGridColumn12.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn12.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn12.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn12.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn12.Caption = "BandedGridColumn12"
        Me.BandedGridColumn12.Name = "BandedGridColumn12"
        Me.BandedGridColumn12.Visible = True
        '
        'gridBand7
        '
        Me.gridBand7.Caption = "gridBand7"
        Me.gridBand7.Columns.Add(Me.BandedGridColumn13)
        Me.gridBand7.Columns.Add(Me.BandedGridColumn14)
        Me.gridBand7.MinWidth = 20
        Me.gridBand7.Name = "gridBand7"
        Me.gridBand7.Width = 150
        '
        'BandedGridColumn13
        '
        Me.BandedGridColumn13.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn13.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn13.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn13.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn13.Caption = "BandedGridColumn13"
        Me.BandedGridColumn13.Name = "BandedGridColumn13"
        Me.BandedGridColumn13.Visible = True
        '
        'BandedGridColumn14
        '
        Me.BandedGridColumn14.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn14.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn14.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn14.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn14.Caption = "BandedGridColumn14"
        Me.BandedGridColumn14.Name = "BandedGridColumn14"
        Me.BandedGridColumn14.Visible = True
        '
        'gridBand8
        '
        Me.gridBand8.Caption = "gridBand8"
        Me.gridBand8.Columns.Add(Me.BandedGridColumn15)
        Me.gridBand8.Columns.Add(Me.BandedGridColumn16)
        Me.gridBand8.MinWidth = 20
        Me.gridBand8.Name = "gridBand8"
        Me.gridBand8.Width = 150
        '
        'BandedGridColumn15
        '
        Me.BandedGridColumn15.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn15.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn15.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn15.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn15.Caption = "BandedGridColumn15"
        Me.BandedGridColumn15.Name = "BandedGridColumn15"
        Me.BandedGridColumn15.Visible = True
        '
        'BandedGridColumn16
        '
        Me.BandedGridColumn16.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
