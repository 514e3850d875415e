Partial Public Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentEventReportEditors()
        '
        'grdCardHolderReport
        '
        Me.grdCardHolderReport.TabIndex = 20
        Me.grdCardHolderReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardHolderReport})
        '
        'gvCardHolderReport
        '
        Me.gvCardHolderReport.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.Empty.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderReport.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardHolderReport.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderReport.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardHolderReport.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderReport.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardHolderReport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardHolderReport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderReport.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardHolderReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.OddRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardHolderReport.Appearance.Preview.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardHolderReport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.Row.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.VertLine.Options.UseFont = True
        Me.gvCardHolderReport.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderReport.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardHolderReport.GridControl = Me.grdCardHolderReport
        Me.gvCardHolderReport.Name = "gvCardHolderReport"
        Me.gvCardHolderReport.OptionsFind.AlwaysVisible = True
        Me.gvCardHolderReport.OptionsPrint.ExpandAllDetails = True
        '
        'teEvtReportCardHolderName
        '
        Me.teEvtReportCardHolderName.Location = New System.Drawing.Point(572, 255)
        Me.teEvtReportCardHolderName.MenuManager = Me.barManager
        Me.teEvtReportCardHolderName.Name = "teEvtReportCardHolderName"
        Me.teEvtReportCardHolderName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teEvtReportCardHolderName.Properties.Appearance.Options.UseFont = True
        Me.teEvtReportCardHolderName.Size = New System.Drawing.Size(325, 20)
        Me.teEvtReportCardHolderName.StyleController = Me.LayoutControl1
        Me.teEvtReportCardHolderName.TabIndex = 33
        '
        'teEvtReportCardNo
        '
        Me.teEvtReportCardNo.Location = New System.Drawing.Point(572, 279)
        Me.teEvtReportCardNo.MenuManager = Me.barManager
        Me.teEvtReportCardNo.Name = "teEvtReportCardNo"
        Me.teEvtReportCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teEvtReportCardNo.Properties.Appearance.Options.UseFont = True
        Me.teEvtReportCardNo.Size = New System.Drawing.Size(325, 20)
        Me.teEvtReportCardNo.StyleController = Me.LayoutControl1
        Me.teEvtReportCardNo.TabIndex = 32
        '
        'clbEvtReportCardholderList
        '
        Me.clbEvtReportCardholderList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbEvtReportCardholderList.Appearance.Options.UseFont = True
        Me.clbEvtReportCardholderList.CheckOnClick = True
        Me.clbEvtReportCardholderList.Location = New System.Drawing.Point(572, 138)
        Me.clbEvtReportCardholderList.Name = "clbEvtReportCardholderList"
        Me.clbEvtReportCardholderList.Size = New System.Drawing.Size(325, 113)
        Me.clbEvtReportCardholderList.StyleController = Me.LayoutControl1
        Me.clbEvtReportCardholderList.TabIndex = 31
        '
        'cbeEvtReportDepartment
        '
        Me.cbeEvtReportDepartment.Location = New System.Drawing.Point(572, 114)
        Me.cbeEvtReportDepartment.MenuManager = Me.barManager
        Me.cbeEvtReportDepartment.Name = "cbeEvtReportDepartment"
        Me.cbeEvtReportDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeEvtReportDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEvtReportDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEvtReportDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeEvtReportDepartment.Size = New System.Drawing.Size(325, 20)
        Me.cbeEvtReportDepartment.StyleController = Me.LayoutControl1
        Me.cbeEvtReportDepartment.TabIndex = 30
        '
        'cbeEvtReportCompany
        '
        Me.cbeEvtReportCompany.Location = New System.Drawing.Point(572, 90)
        Me.cbeEvtReportCompany.MenuManager = Me.barManager
        Me.cbeEvtReportCompany.Name = "cbeEvtReportCompany"
        Me.cbeEvtReportCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeEvtReportCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEvtReportCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEvtReportCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeEvtReportCompany.Size = New System.Drawing.Size(325, 20)
        Me.cbeEvtReportCompany.StyleController = Me.LayoutControl1
        Me.cbeEvtReportCompany.TabIndex = 29
        '
        'clbEvtReportDoorDeviceList
        '
        Me.clbEvtReportDoorDeviceList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbEvtReportDoorDeviceList.Appearance.Options.UseFont = True
        Me.clbEvtReportDoorDeviceList.CheckOnClick = True
        Me.clbEvtReportDoorDeviceList.Location = New System.Drawing.Point(1010, 138)
        Me.clbEvtReportDoorDeviceList.Name = "clbEvtReportDoorDeviceList"
        Me.clbEvtReportDoorDeviceList.Size = New System.Drawing.Size(323, 161)
        Me.clbEvtReportDoorDeviceList.StyleController = Me.LayoutControl1
        Me.clbEvtReportDoorDeviceList.TabIndex = 28
        '
        'cbeEvtReportFloor
        '
        Me.cbeEvtReportFloor.Location = New System.Drawing.Point(1010, 114)
        Me.cbeEvtReportFloor.MenuManager = Me.barManager
        Me.cbeEvtReportFloor.Name = "cbeEvtReportFloor"
        Me.cbeEvtReportFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeEvtReportFloor.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportFloor.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEvtReportFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEvtReportFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeEvtReportFloor.Size = New System.Drawing.Size(323, 20)
        Me.cbeEvtReportFloor.StyleController = Me.LayoutControl1
        Me.cbeEvtReportFloor.TabIndex = 27
        '
        'cbeEvtReportArea
        '
        Me.cbeEvtReportArea.Location = New System.Drawing.Point(1010, 90)
        Me.cbeEvtReportArea.MenuManager = Me.barManager
        Me.cbeEvtReportArea.Name = "cbeEvtReportArea"
        Me.cbeEvtReportArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportArea.Properties.Appearance.Options.UseFont = True
        Me.cbeEvtReportArea.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeEvtReportArea.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeEvtReportArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeEvtReportArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeEvtReportArea.Size = New System.Drawing.Size(323, 20)
        Me.cbeEvtReportArea.StyleController = Me.LayoutControl1
        Me.cbeEvtReportArea.TabIndex = 26
        '
        'clbEvtReportEventList
        '
        Me.clbEvtReportEventList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbEvtReportEventList.Appearance.Options.UseFont = True
        Me.clbEvtReportEventList.CheckOnClick = True
        Me.clbEvtReportEventList.Location = New System.Drawing.Point(48, 277)
        Me.clbEvtReportEventList.Name = "clbEvtReportEventList"
        Me.clbEvtReportEventList.Size = New System.Drawing.Size(411, 22)
        Me.clbEvtReportEventList.StyleController = Me.LayoutControl1
        Me.clbEvtReportEventList.TabIndex = 25
        '
        'teEvtReportEndTime
        '
        Me.teEvtReportEndTime.EditValue = New Date(2012, 1, 13, 23, 59, 59, 0)
        Me.teEvtReportEndTime.Location = New System.Drawing.Point(320, 181)
        Me.teEvtReportEndTime.MenuManager = Me.barManager
        Me.teEvtReportEndTime.Name = "teEvtReportEndTime"
        Me.teEvtReportEndTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teEvtReportEndTime.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.teEvtReportEndTime.Properties.Appearance.Options.UseFont = True
        Me.teEvtReportEndTime.Properties.Appearance.Options.UseForeColor = True
        Me.teEvtReportEndTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teEvtReportEndTime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.teEvtReportEndTime.Size = New System.Drawing.Size(139, 20)
        Me.teEvtReportEndTime.StyleController = Me.LayoutControl1
        Me.teEvtReportEndTime.TabIndex = 24
        '
        'dtEvtReportEndDate
        '
        Me.dtEvtReportEndDate.EditValue = New Date(2012, 2, 6, 20, 35, 0, 0)
        Me.dtEvtReportEndDate.Location = New System.Drawing.Point(133, 181)
        Me.dtEvtReportEndDate.MenuManager = Me.barManager
        Me.dtEvtReportEndDate.Name = "dtEvtReportEndDate"
        Me.dtEvtReportEndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEvtReportEndDate.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.dtEvtReportEndDate.Properties.Appearance.Options.UseFont = True
        Me.dtEvtReportEndDate.Properties.Appearance.Options.UseForeColor = True
        Me.dtEvtReportEndDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEvtReportEndDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtEvtReportEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEvtReportEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEvtReportEndDate.Size = New System.Drawing.Size(183, 20)
        Me.dtEvtReportEndDate.StyleController = Me.LayoutControl1
        Me.dtEvtReportEndDate.TabIndex = 23
        '
        'teEvtReportStartTime
        '
        Me.teEvtReportStartTime.EditValue = New Date(2012, 1, 13, 0, 0, 0, 0)
        Me.teEvtReportStartTime.Location = New System.Drawing.Point(320, 157)
        Me.teEvtReportStartTime.MenuManager = Me.barManager
        Me.teEvtReportStartTime.Name = "teEvtReportStartTime"
        Me.teEvtReportStartTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teEvtReportStartTime.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.teEvtReportStartTime.Properties.Appearance.Options.UseFont = True
        Me.teEvtReportStartTime.Properties.Appearance.Options.UseForeColor = True
        Me.teEvtReportStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teEvtReportStartTime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.teEvtReportStartTime.Size = New System.Drawing.Size(139, 20)
        Me.teEvtReportStartTime.StyleController = Me.LayoutControl1
        Me.teEvtReportStartTime.TabIndex = 22
        '
        'dtEvtReportStartDate
        '
        Me.dtEvtReportStartDate.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.dtEvtReportStartDate.Location = New System.Drawing.Point(133, 157)
        Me.dtEvtReportStartDate.MenuManager = Me.barManager
        Me.dtEvtReportStartDate.Name = "dtEvtReportStartDate"
        Me.dtEvtReportStartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEvtReportStartDate.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.dtEvtReportStartDate.Properties.Appearance.Options.UseFont = True
        Me.dtEvtReportStartDate.Properties.Appearance.Options.UseForeColor = True
        Me.dtEvtReportStartDate.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEvtReportStartDate.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtEvtReportStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEvtReportStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEvtReportStartDate.Size = New System.Drawing.Size(183, 20)
        Me.dtEvtReportStartDate.StyleController = Me.LayoutControl1
        Me.dtEvtReportStartDate.TabIndex = 21
        '
        'grdEventReport
        '
        Me.grdEventReport.Location = New System.Drawing.Point(36, 374)
        Me.grdEventReport.MainView = Me.gvEventReport
        Me.grdEventReport.MenuManager = Me.barManager
        Me.grdEventReport.Name = "grdEventReport"
        Me.grdEventReport.Size = New System.Drawing.Size(1309, 355)
        Me.grdEventReport.TabIndex = 12
        Me.grdEventReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEventReport})
        '
        'gvEventReport
        '
        Me.gvEventReport.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvEventReport.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvEventReport.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvEventReport.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.DetailTip.Options.UseFont = True
        Me.gvEventReport.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.Empty.Options.UseFont = True
        Me.gvEventReport.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.EvenRow.Options.UseFont = True
        Me.gvEventReport.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvEventReport.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvEventReport.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvEventReport.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvEventReport.Appearance.FilterPanel.Options.UseFont = True
        Me.gvEventReport.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvEventReport.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.FixedLine.Options.UseFont = True
        Me.gvEventReport.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.FocusedCell.Options.UseFont = True
        Me.gvEventReport.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.FocusedRow.Options.UseFont = True
        Me.gvEventReport.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.FooterPanel.Options.UseFont = True
        Me.gvEventReport.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.GroupButton.Options.UseFont = True
        Me.gvEventReport.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.GroupFooter.Options.UseFont = True
        Me.gvEventReport.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvEventReport.Appearance.GroupPanel.Options.UseFont = True
        Me.gvEventReport.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvEventReport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvEventReport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvEventReport.Appearance.GroupRow.Options.UseFont = True
        Me.gvEventReport.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvEventReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvEventReport.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvEventReport.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.HorzLine.Options.UseFont = True
        Me.gvEventReport.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.OddRow.Options.UseFont = True
        Me.gvEventReport.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvEventReport.Appearance.Preview.Options.UseFont = True
        Me.gvEventReport.Appearance.Preview.Options.UseForeColor = True
        Me.gvEventReport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.Row.Options.UseFont = True
        Me.gvEventReport.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.RowSeparator.Options.UseFont = True
        Me.gvEventReport.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.SelectedRow.Options.UseFont = True
        Me.gvEventReport.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.TopNewRow.Options.UseFont = True
        Me.gvEventReport.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.VertLine.Options.UseFont = True
        Me.gvEventReport.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventReport.Appearance.ViewCaption.Options.UseFont = True
        Me.gvEventReport.GridControl = Me.grdEventReport
        Me.gvEventReport.Name = "gvEventReport"
        Me.gvEventReport.OptionsFind.AlwaysVisible = True
        Me.gvEventReport.OptionsPrint.ExpandAllDetails = True
        '
        'btEvtReportPreview
        '
        Me.btEvtReportPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEvtReportPreview.Appearance.Options.UseFont = True
        Me.btEvtReportPreview.Location = New System.Drawing.Point(36, 315)
        Me.btEvtReportPreview.Name = "btEvtReportPreview"
        Me.btEvtReportPreview.Size = New System.Drawing.Size(215, 26)
        Me.btEvtReportPreview.StyleController = Me.LayoutControl1
        Me.btEvtReportPreview.TabIndex = 11
        Me.btEvtReportPreview.Text = "Preview"
        '
        'btEvtReportReport
        '
        Me.btEvtReportReport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEvtReportReport.Appearance.Options.UseFont = True
        Me.btEvtReportReport.Location = New System.Drawing.Point(255, 315)
        Me.btEvtReportReport.Name = "btEvtReportReport"
        Me.btEvtReportReport.Size = New System.Drawing.Size(216, 26)
        Me.btEvtReportReport.StyleController = Me.LayoutControl1
        Me.btEvtReportReport.TabIndex = 10
        Me.btEvtReportReport.Text = "Report"
        '
        'LayoutControlReport
        '
        Me.LayoutControlReport.CustomizationFormText = "Root"
        Me.LayoutControlReport.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlReport.GroupBordersVisible = False
        Me.LayoutControlReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlReport.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlReport.Name = "Root"
        Me.LayoutControlReport.Size = New System.Drawing.Size(1381, 765)
        Me.LayoutControlReport.Text = "Root"
        Me.LayoutControlReport.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabCardHolderReport
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1361, 745)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabCardHolderReport, Me.tabEventReport, Me.tabAccessibilityReport, Me.tabAppConnReport})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabEventReport
        '
        Me.tabEventReport.CustomizationFormText = "Report"
        Me.tabEventReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.SplitterItem1})
        Me.tabEventReport.Location = New System.Drawing.Point(0, 0)
        Me.tabEventReport.Name = "tabEventReport"
        Me.tabEventReport.Size = New System.Drawing.Size(1337, 698)
        Me.tabEventReport.Text = "Event Report"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = " "
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 315)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1337, 383)
        Me.LayoutControlGroup1.Text = " "
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdEventReport
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1313, 359)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grEvtReportDoorDevice, Me.grEvtReportCardholder, Me.grEvtReportDateTime, Me.grEvtReportEventList, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.grEvtReportDatabase})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1337, 310)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'grEvtReportDoorDevice
        '
        Me.grEvtReportDoorDevice.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grEvtReportDoorDevice.AppearanceGroup.Options.UseFont = True
        Me.grEvtReportDoorDevice.CustomizationFormText = "LayoutControlGroup5"
        Me.grEvtReportDoorDevice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEvtReportLocationArea, Me.lbEvtReportLocationFloor, Me.lbEvtReportDoorDevice})
        Me.grEvtReportDoorDevice.Location = New System.Drawing.Point(877, 0)
        Me.grEvtReportDoorDevice.Name = "grEvtReportDoorDevice"
        Me.grEvtReportDoorDevice.Size = New System.Drawing.Size(436, 256)
        Me.grEvtReportDoorDevice.Text = "Door / Device"
        '
        'lbEvtReportLocationArea
        '
        Me.lbEvtReportLocationArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportLocationArea.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportLocationArea.Control = Me.cbeEvtReportArea
        Me.lbEvtReportLocationArea.CustomizationFormText = "LayoutControlItem2"
        Me.lbEvtReportLocationArea.Location = New System.Drawing.Point(0, 0)
        Me.lbEvtReportLocationArea.Name = "lbEvtReportLocationArea"
        Me.lbEvtReportLocationArea.Size = New System.Drawing.Size(412, 24)
        Me.lbEvtReportLocationArea.Text = "Location(Area)"
        Me.lbEvtReportLocationArea.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbEvtReportLocationFloor
        '
        Me.lbEvtReportLocationFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportLocationFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportLocationFloor.Control = Me.cbeEvtReportFloor
        Me.lbEvtReportLocationFloor.CustomizationFormText = "LayoutControlItem3"
        Me.lbEvtReportLocationFloor.Location = New System.Drawing.Point(0, 24)
        Me.lbEvtReportLocationFloor.Name = "lbEvtReportLocationFloor"
        Me.lbEvtReportLocationFloor.Size = New System.Drawing.Size(412, 24)
        Me.lbEvtReportLocationFloor.Text = "Location(Floor)"
        Me.lbEvtReportLocationFloor.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbEvtReportDoorDevice
        '
        Me.lbEvtReportDoorDevice.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportDoorDevice.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportDoorDevice.Control = Me.clbEvtReportDoorDeviceList
        Me.lbEvtReportDoorDevice.CustomizationFormText = "LayoutControlItem4"
        Me.lbEvtReportDoorDevice.Location = New System.Drawing.Point(0, 48)
        Me.lbEvtReportDoorDevice.Name = "lbEvtReportDoorDevice"
        Me.lbEvtReportDoorDevice.Size = New System.Drawing.Size(412, 165)
        Me.lbEvtReportDoorDevice.Text = "Door/Device"
        Me.lbEvtReportDoorDevice.TextSize = New System.Drawing.Size(82, 13)
        '
        'grEvtReportCardholder
        '
        Me.grEvtReportCardholder.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grEvtReportCardholder.AppearanceGroup.Options.UseFont = True
        Me.grEvtReportCardholder.CustomizationFormText = "LayoutControlGroup6"
        Me.grEvtReportCardholder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEvtReportCompany, Me.lbEvtReportDepartment, Me.lbEvtReportCardholder, Me.lbEvtReportCardNo, Me.lbEvtReportCardHolderName})
        Me.grEvtReportCardholder.Location = New System.Drawing.Point(439, 0)
        Me.grEvtReportCardholder.Name = "grEvtReportCardholder"
        Me.grEvtReportCardholder.Size = New System.Drawing.Size(438, 256)
        Me.grEvtReportCardholder.Text = "Card Holder"
        '
        'lbEvtReportCompany
        '
        Me.lbEvtReportCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportCompany.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportCompany.Control = Me.cbeEvtReportCompany
        Me.lbEvtReportCompany.CustomizationFormText = "Company"
        Me.lbEvtReportCompany.Location = New System.Drawing.Point(0, 0)
    End Sub

End Class
