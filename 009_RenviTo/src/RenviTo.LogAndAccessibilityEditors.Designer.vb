Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentLogAndAccessibilityEditors()
        '
        'lkExit
        '
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lbReportTitle
        '
        Me.lbReportTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbReportTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbReportTitle.Name = "lbReportTitle"
        Me.lbReportTitle.Size = New System.Drawing.Size(71, 25)
        Me.lbReportTitle.TabIndex = 4
        Me.lbReportTitle.Text = "Reports"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.rgEventListOption)
        Me.LayoutControl1.Controls.Add(Me.grdAccessibleDoorReport)
        Me.LayoutControl1.Controls.Add(Me.grdUserMngtLog)
        Me.LayoutControl1.Controls.Add(Me.grdAppConnLog)
        Me.LayoutControl1.Controls.Add(Me.btnAppUserMngtReport)
        Me.LayoutControl1.Controls.Add(Me.btnAppUserMngtPreview)
        Me.LayoutControl1.Controls.Add(Me.dtAppUserLogEnd)
        Me.LayoutControl1.Controls.Add(Me.dtAppUserLogStart)
        Me.LayoutControl1.Controls.Add(Me.rgAppLogUserLogType)
        Me.LayoutControl1.Controls.Add(Me.cbeDatabaseList)
        Me.LayoutControl1.Controls.Add(Me.grdAccessRightDetailReport)
        Me.LayoutControl1.Controls.Add(Me.grdAllowedCardHolderReport)
        Me.LayoutControl1.Controls.Add(Me.clbAAReportDoorList)
        Me.LayoutControl1.Controls.Add(Me.cbeAAReportFloor)
        Me.LayoutControl1.Controls.Add(Me.cbeAAReportArea)
        Me.LayoutControl1.Controls.Add(Me.clbAAReportCardHolderList)
        Me.LayoutControl1.Controls.Add(Me.cbeAAReportDepartment)
        Me.LayoutControl1.Controls.Add(Me.cbeAAReportCompany)
        Me.LayoutControl1.Controls.Add(Me.teAAReportCardNo)
        Me.LayoutControl1.Controls.Add(Me.teAAReportName)
        Me.LayoutControl1.Controls.Add(Me.teAAReportID)
        Me.LayoutControl1.Controls.Add(Me.rgpAAReportOption)
        Me.LayoutControl1.Controls.Add(Me.btAAReportReport)
        Me.LayoutControl1.Controls.Add(Me.btAAReportPreview)
        Me.LayoutControl1.Controls.Add(Me.grdCardReport)
        Me.LayoutControl1.Controls.Add(Me.grdCardDetailReport)
        Me.LayoutControl1.Controls.Add(Me.grdCardHolderDeatilReport)
        Me.LayoutControl1.Controls.Add(Me.rgpCHReportOption)
        Me.LayoutControl1.Controls.Add(Me.deCHReportExpEnd)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.deCHReportExpStart)
        Me.LayoutControl1.Controls.Add(Me.ceCHReportExpiration)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.cbeCHReportDepartment)
        Me.LayoutControl1.Controls.Add(Me.cbeCHReportCompany)
        Me.LayoutControl1.Controls.Add(Me.deCHReportRegEnd)
        Me.LayoutControl1.Controls.Add(Me.clbCHReportCardHolderList)
        Me.LayoutControl1.Controls.Add(Me.ceCHReportRegistration)
        Me.LayoutControl1.Controls.Add(Me.deCHReportRegStart)
        Me.LayoutControl1.Controls.Add(Me.btCHReportReport)
        Me.LayoutControl1.Controls.Add(Me.btCHReportPreview)
        Me.LayoutControl1.Controls.Add(Me.clbCHReportAccessRight)
        Me.LayoutControl1.Controls.Add(Me.teCHReportCardNo)
        Me.LayoutControl1.Controls.Add(Me.teCHReportName)
        Me.LayoutControl1.Controls.Add(Me.teCHReportID)
        Me.LayoutControl1.Controls.Add(Me.grdCardHolderReport)
        Me.LayoutControl1.Controls.Add(Me.teEvtReportCardHolderName)
        Me.LayoutControl1.Controls.Add(Me.teEvtReportCardNo)
        Me.LayoutControl1.Controls.Add(Me.clbEvtReportCardholderList)
        Me.LayoutControl1.Controls.Add(Me.cbeEvtReportDepartment)
        Me.LayoutControl1.Controls.Add(Me.cbeEvtReportCompany)
        Me.LayoutControl1.Controls.Add(Me.clbEvtReportDoorDeviceList)
        Me.LayoutControl1.Controls.Add(Me.cbeEvtReportFloor)
        Me.LayoutControl1.Controls.Add(Me.cbeEvtReportArea)
        Me.LayoutControl1.Controls.Add(Me.clbEvtReportEventList)
        Me.LayoutControl1.Controls.Add(Me.teEvtReportEndTime)
        Me.LayoutControl1.Controls.Add(Me.dtEvtReportEndDate)
        Me.LayoutControl1.Controls.Add(Me.teEvtReportStartTime)
        Me.LayoutControl1.Controls.Add(Me.dtEvtReportStartDate)
        Me.LayoutControl1.Controls.Add(Me.grdEventReport)
        Me.LayoutControl1.Controls.Add(Me.btEvtReportPreview)
        Me.LayoutControl1.Controls.Add(Me.btEvtReportReport)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1041, 216, 742, 803)
        Me.LayoutControl1.Root = Me.LayoutControlReport
        Me.LayoutControl1.Size = New System.Drawing.Size(1381, 765)
        Me.LayoutControl1.TabIndex = 15
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'rgEventListOption
        '
        Me.rgEventListOption.Location = New System.Drawing.Point(48, 248)
        Me.rgEventListOption.MenuManager = Me.barManager
        Me.rgEventListOption.Name = "rgEventListOption"
        Me.rgEventListOption.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgEventListOption.Properties.Appearance.Options.UseFont = True
        Me.rgEventListOption.Properties.Columns = 2
        Me.rgEventListOption.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Access Events")})
        Me.rgEventListOption.Size = New System.Drawing.Size(411, 25)
        Me.rgEventListOption.StyleController = Me.LayoutControl1
        Me.rgEventListOption.TabIndex = 57
        '
        'grdUserMngtLog
        '
        Me.grdUserMngtLog.Location = New System.Drawing.Point(692, 202)
        Me.grdUserMngtLog.MainView = Me.gvUserMngtLog
        Me.grdUserMngtLog.MenuManager = Me.barManager
        Me.grdUserMngtLog.Name = "grdUserMngtLog"
        Me.grdUserMngtLog.Size = New System.Drawing.Size(665, 539)
        Me.grdUserMngtLog.TabIndex = 65
        Me.grdUserMngtLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUserMngtLog})
        '
        'gvUserMngtLog
        '
        Me.gvUserMngtLog.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.DetailTip.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.Empty.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.EvenRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvUserMngtLog.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvUserMngtLog.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvUserMngtLog.Appearance.FilterPanel.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvUserMngtLog.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.FixedLine.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Red
        Me.gvUserMngtLog.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.gvUserMngtLog.Appearance.FocusedCell.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Red
        Me.gvUserMngtLog.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvUserMngtLog.Appearance.FocusedRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.FooterPanel.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvUserMngtLog.Appearance.GroupButton.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.GroupFooter.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvUserMngtLog.Appearance.GroupPanel.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvUserMngtLog.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvUserMngtLog.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvUserMngtLog.Appearance.GroupRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvUserMngtLog.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Red
        Me.gvUserMngtLog.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gvUserMngtLog.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.HorzLine.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.OddRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvUserMngtLog.Appearance.Preview.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.Preview.Options.UseForeColor = True
        Me.gvUserMngtLog.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.Row.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.RowSeparator.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Red
        Me.gvUserMngtLog.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvUserMngtLog.Appearance.SelectedRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.TopNewRow.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.VertLine.Options.UseFont = True
        Me.gvUserMngtLog.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserMngtLog.Appearance.ViewCaption.Options.UseFont = True
        Me.gvUserMngtLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn95, Me.GridColumn103, Me.GridColumn96, Me.GridColumn97, Me.GridColumn98, Me.GridColumn99, Me.GridColumn100, Me.GridColumn101, Me.GridColumn104})
        Me.gvUserMngtLog.GridControl = Me.grdUserMngtLog
        Me.gvUserMngtLog.Name = "gvUserMngtLog"
        Me.gvUserMngtLog.OptionsFind.AlwaysVisible = True
        Me.gvUserMngtLog.OptionsPrint.ExpandAllDetails = True
        '
        'GridColumn95
        '
        Me.GridColumn95.Caption = "ID"
        Me.GridColumn95.FieldName = "CHR_Mngt_UserID"
        Me.GridColumn95.Name = "GridColumn95"
        Me.GridColumn95.Visible = True
        Me.GridColumn95.VisibleIndex = 0
        '
        'GridColumn103
        '
        Me.GridColumn103.Caption = "ID Name"
        Me.GridColumn103.FieldName = "CHR_Mngt_UserIDName"
        Me.GridColumn103.Name = "GridColumn103"
        Me.GridColumn103.Visible = True
        Me.GridColumn103.VisibleIndex = 1
        '
        'GridColumn96
        '
        Me.GridColumn96.Caption = "IP 주소"
        Me.GridColumn96.FieldName = "CHR_Mngt_IPAddress"
        Me.GridColumn96.Name = "GridColumn96"
        Me.GridColumn96.Visible = True
        Me.GridColumn96.VisibleIndex = 2
        '
        'GridColumn97
        '
        Me.GridColumn97.Caption = "관리 시간"
        Me.GridColumn97.FieldName = "CHR_Mngt_DateTime"
        Me.GridColumn97.Name = "GridColumn97"
        Me.GridColumn97.Visible = True
        Me.GridColumn97.VisibleIndex = 3
        '
        'GridColumn98
        '
        Me.GridColumn98.Caption = "출입자 ID"
        Me.GridColumn98.FieldName = "CHR_Mngt_CardholderID"
        Me.GridColumn98.Name = "GridColumn98"
        Me.GridColumn98.Visible = True
        Me.GridColumn98.VisibleIndex = 4
        '
        'GridColumn99
        '
        Me.GridColumn99.Caption = "관리 유형 코드"
        Me.GridColumn99.FieldName = "CHR_Mngt_Type"
        Me.GridColumn99.Name = "GridColumn99"
        Me.GridColumn99.Visible = True
        Me.GridColumn99.VisibleIndex = 5
        '
        'GridColumn100
        '
        Me.GridColumn100.Caption = "관리 유형"
        Me.GridColumn100.FieldName = "CHR_Mngt_Type_Name"
        Me.GridColumn100.Name = "GridColumn100"
        Me.GridColumn100.Visible = True
        Me.GridColumn100.VisibleIndex = 6
        '
        'GridColumn101
        '
        Me.GridColumn101.Caption = "관리 내역-1"
        Me.GridColumn101.FieldName = "CHR_Mngt_Contents"
        Me.GridColumn101.Name = "GridColumn101"
        Me.GridColumn101.Visible = True
        Me.GridColumn101.VisibleIndex = 7
        '
        'GridColumn104
        '
        Me.GridColumn104.Caption = "관리 내역-2"
        Me.GridColumn104.FieldName = "CHR_Mngt_Remark"
        Me.GridColumn104.Name = "GridColumn104"
        Me.GridColumn104.Visible = True
        Me.GridColumn104.VisibleIndex = 8
        '
        'grdAppConnLog
        '
        Me.grdAppConnLog.Location = New System.Drawing.Point(24, 202)
        Me.grdAppConnLog.MainView = Me.gvAppConnLog
        Me.grdAppConnLog.MenuManager = Me.barManager
        Me.grdAppConnLog.Name = "grdAppConnLog"
        Me.grdAppConnLog.Size = New System.Drawing.Size(664, 539)
        Me.grdAppConnLog.TabIndex = 21
        Me.grdAppConnLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppConnLog})
        '
        'gvAppConnLog
        '
        Me.gvAppConnLog.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAppConnLog.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAppConnLog.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAppConnLog.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.DetailTip.Options.UseFont = True
        Me.gvAppConnLog.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.Empty.Options.UseFont = True
        Me.gvAppConnLog.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.EvenRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAppConnLog.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAppConnLog.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAppConnLog.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAppConnLog.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAppConnLog.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAppConnLog.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.FixedLine.Options.UseFont = True
        Me.gvAppConnLog.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Red
        Me.gvAppConnLog.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.gvAppConnLog.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAppConnLog.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Red
        Me.gvAppConnLog.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvAppConnLog.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAppConnLog.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAppConnLog.Appearance.GroupButton.Options.UseFont = True
        Me.gvAppConnLog.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAppConnLog.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAppConnLog.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAppConnLog.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAppConnLog.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAppConnLog.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAppConnLog.Appearance.GroupRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAppConnLog.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAppConnLog.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Red
        Me.gvAppConnLog.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gvAppConnLog.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.HorzLine.Options.UseFont = True
        Me.gvAppConnLog.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.OddRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAppConnLog.Appearance.Preview.Options.UseFont = True
        Me.gvAppConnLog.Appearance.Preview.Options.UseForeColor = True
        Me.gvAppConnLog.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.Row.Options.UseFont = True
        Me.gvAppConnLog.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAppConnLog.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Red
        Me.gvAppConnLog.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvAppConnLog.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAppConnLog.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.VertLine.Options.UseFont = True
        Me.gvAppConnLog.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAppConnLog.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAppConnLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn90, Me.GridColumn91, Me.GridColumn102, Me.GridColumn92, Me.GridColumn93, Me.GridColumn94})
        Me.gvAppConnLog.GridControl = Me.grdAppConnLog
        Me.gvAppConnLog.Name = "gvAppConnLog"
        Me.gvAppConnLog.OptionsFind.AlwaysVisible = True
        Me.gvAppConnLog.OptionsPrint.ExpandAllDetails = True
        '
        'GridColumn90
        '
        Me.GridColumn90.Caption = "접속 IP 주소"
        Me.GridColumn90.FieldName = "ConLog_IPAddress"
        Me.GridColumn90.Name = "GridColumn90"
        Me.GridColumn90.Visible = True
        Me.GridColumn90.VisibleIndex = 0
        '
        'GridColumn91
        '
        Me.GridColumn91.Caption = "접속 아이디"
        Me.GridColumn91.FieldName = "ConLog_ID"
        Me.GridColumn91.Name = "GridColumn91"
        Me.GridColumn91.Visible = True
        Me.GridColumn91.VisibleIndex = 1
        '
        'GridColumn102
        '
        Me.GridColumn102.Caption = "Name"
        Me.GridColumn102.FieldName = "ConLog_IDName"
        Me.GridColumn102.Name = "GridColumn102"
        Me.GridColumn102.Visible = True
        Me.GridColumn102.VisibleIndex = 2
        '
        'GridColumn92
        '
        Me.GridColumn92.Caption = "접속 프로그램"
        Me.GridColumn92.FieldName = "ConLog_Operation"
        Me.GridColumn92.Name = "GridColumn92"
        Me.GridColumn92.Visible = True
        Me.GridColumn92.VisibleIndex = 3
        '
        'GridColumn93
        '
        Me.GridColumn93.Caption = "접속 타입"
        Me.GridColumn93.FieldName = "ConLog_ConType"
        Me.GridColumn93.Name = "GridColumn93"
        Me.GridColumn93.Visible = True
        Me.GridColumn93.VisibleIndex = 4
        '
        'GridColumn94
        '
        Me.GridColumn94.Caption = "접속 시간"
        Me.GridColumn94.FieldName = "ConLog_ConDateTime"
        Me.GridColumn94.Name = "GridColumn94"
        Me.GridColumn94.Visible = True
        Me.GridColumn94.VisibleIndex = 5
        '
        'btnAppUserMngtReport
        '
        Me.btnAppUserMngtReport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAppUserMngtReport.Appearance.Options.UseFont = True
        Me.btnAppUserMngtReport.Location = New System.Drawing.Point(255, 150)
        Me.btnAppUserMngtReport.Name = "btnAppUserMngtReport"
        Me.btnAppUserMngtReport.Size = New System.Drawing.Size(216, 26)
        Me.btnAppUserMngtReport.StyleController = Me.LayoutControl1
        Me.btnAppUserMngtReport.TabIndex = 21
        Me.btnAppUserMngtReport.Text = "보고서"
        '
        'btnAppUserMngtPreview
        '
        Me.btnAppUserMngtPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAppUserMngtPreview.Appearance.Options.UseFont = True
        Me.btnAppUserMngtPreview.Location = New System.Drawing.Point(36, 150)
        Me.btnAppUserMngtPreview.Name = "btnAppUserMngtPreview"
        Me.btnAppUserMngtPreview.Size = New System.Drawing.Size(215, 26)
        Me.btnAppUserMngtPreview.StyleController = Me.LayoutControl1
        Me.btnAppUserMngtPreview.TabIndex = 21
        Me.btnAppUserMngtPreview.Text = "미리보기"
        '
        'dtAppUserLogEnd
        '
        Me.dtAppUserLogEnd.EditValue = New Date(2012, 2, 6, 20, 35, 0, 0)
        Me.dtAppUserLogEnd.Location = New System.Drawing.Point(572, 114)
        Me.dtAppUserLogEnd.MenuManager = Me.barManager
        Me.dtAppUserLogEnd.Name = "dtAppUserLogEnd"
        Me.dtAppUserLogEnd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAppUserLogEnd.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.dtAppUserLogEnd.Properties.Appearance.Options.UseFont = True
        Me.dtAppUserLogEnd.Properties.Appearance.Options.UseForeColor = True
        Me.dtAppUserLogEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAppUserLogEnd.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAppUserLogEnd.Size = New System.Drawing.Size(158, 20)
        Me.dtAppUserLogEnd.StyleController = Me.LayoutControl1
        Me.dtAppUserLogEnd.TabIndex = 25
        '
        'dtAppUserLogStart
        '
        Me.dtAppUserLogStart.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.dtAppUserLogStart.Location = New System.Drawing.Point(572, 90)
        Me.dtAppUserLogStart.MenuManager = Me.barManager
        Me.dtAppUserLogStart.Name = "dtAppUserLogStart"
        Me.dtAppUserLogStart.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAppUserLogStart.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.dtAppUserLogStart.Properties.Appearance.Options.UseFont = True
        Me.dtAppUserLogStart.Properties.Appearance.Options.UseForeColor = True
        Me.dtAppUserLogStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAppUserLogStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAppUserLogStart.Size = New System.Drawing.Size(158, 20)
        Me.dtAppUserLogStart.StyleController = Me.LayoutControl1
        Me.dtAppUserLogStart.TabIndex = 23
        '
        'rgAppLogUserLogType
        '
        Me.rgAppLogUserLogType.Location = New System.Drawing.Point(48, 90)
        Me.rgAppLogUserLogType.MenuManager = Me.barManager
        Me.rgAppLogUserLogType.Name = "rgAppLogUserLogType"
        Me.rgAppLogUserLogType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAppLogUserLogType.Properties.Appearance.Options.UseFont = True
        Me.rgAppLogUserLogType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "프로그램 접속 기록"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "사용자 권한 관리 기록")})
        Me.rgAppLogUserLogType.Size = New System.Drawing.Size(411, 44)
        Me.rgAppLogUserLogType.StyleController = Me.LayoutControl1
        Me.rgAppLogUserLogType.TabIndex = 58
        '
        'cbeDatabaseList
        '
        Me.cbeDatabaseList.Location = New System.Drawing.Point(133, 90)
        Me.cbeDatabaseList.MenuManager = Me.barManager
        Me.cbeDatabaseList.Name = "cbeDatabaseList"
        Me.cbeDatabaseList.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDatabaseList.Properties.Appearance.Options.UseFont = True
        Me.cbeDatabaseList.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDatabaseList.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDatabaseList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDatabaseList.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDatabaseList.Size = New System.Drawing.Size(326, 20)
        Me.cbeDatabaseList.StyleController = Me.LayoutControl1
        Me.cbeDatabaseList.TabIndex = 68
        '
        'clbAAReportDoorList
        '
        Me.clbAAReportDoorList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbAAReportDoorList.Appearance.Options.UseFont = True
        Me.clbAAReportDoorList.CheckOnClick = True
        Me.clbAAReportDoorList.Location = New System.Drawing.Point(1010, 138)
        Me.clbAAReportDoorList.Name = "clbAAReportDoorList"
        Me.clbAAReportDoorList.Size = New System.Drawing.Size(323, 131)
        Me.clbAAReportDoorList.StyleController = Me.LayoutControl1
        Me.clbAAReportDoorList.TabIndex = 29
        '
        'cbeAAReportFloor
        '
        Me.cbeAAReportFloor.Location = New System.Drawing.Point(1010, 114)
        Me.cbeAAReportFloor.MenuManager = Me.barManager
        Me.cbeAAReportFloor.Name = "cbeAAReportFloor"
        Me.cbeAAReportFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportFloor.Properties.Appearance.Options.UseFont = True
        Me.cbeAAReportFloor.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportFloor.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeAAReportFloor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeAAReportFloor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeAAReportFloor.Size = New System.Drawing.Size(323, 20)
        Me.cbeAAReportFloor.StyleController = Me.LayoutControl1
        Me.cbeAAReportFloor.TabIndex = 28
        '
        'cbeAAReportArea
        '
        Me.cbeAAReportArea.Location = New System.Drawing.Point(1010, 90)
        Me.cbeAAReportArea.MenuManager = Me.barManager
        Me.cbeAAReportArea.Name = "cbeAAReportArea"
        Me.cbeAAReportArea.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportArea.Properties.Appearance.Options.UseFont = True
        Me.cbeAAReportArea.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportArea.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeAAReportArea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeAAReportArea.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeAAReportArea.Size = New System.Drawing.Size(323, 20)
        Me.cbeAAReportArea.StyleController = Me.LayoutControl1
        Me.cbeAAReportArea.TabIndex = 27
        '
        'clbAAReportCardHolderList
        '
        Me.clbAAReportCardHolderList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbAAReportCardHolderList.Appearance.Options.UseFont = True
        Me.clbAAReportCardHolderList.CheckOnClick = True
        Me.clbAAReportCardHolderList.Location = New System.Drawing.Point(572, 138)
        Me.clbAAReportCardHolderList.Name = "clbAAReportCardHolderList"
        Me.clbAAReportCardHolderList.Size = New System.Drawing.Size(325, 131)
        Me.clbAAReportCardHolderList.StyleController = Me.LayoutControl1
        Me.clbAAReportCardHolderList.TabIndex = 52
        '
        'cbeAAReportDepartment
        '
        Me.cbeAAReportDepartment.Location = New System.Drawing.Point(572, 114)
        Me.cbeAAReportDepartment.MenuManager = Me.barManager
        Me.cbeAAReportDepartment.Name = "cbeAAReportDepartment"
        Me.cbeAAReportDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeAAReportDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeAAReportDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeAAReportDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeAAReportDepartment.Size = New System.Drawing.Size(325, 20)
        Me.cbeAAReportDepartment.StyleController = Me.LayoutControl1
        Me.cbeAAReportDepartment.TabIndex = 53
        '
        'cbeAAReportCompany
        '
        Me.cbeAAReportCompany.Location = New System.Drawing.Point(572, 90)
        Me.cbeAAReportCompany.MenuManager = Me.barManager
        Me.cbeAAReportCompany.Name = "cbeAAReportCompany"
        Me.cbeAAReportCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeAAReportCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeAAReportCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeAAReportCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeAAReportCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeAAReportCompany.Size = New System.Drawing.Size(325, 20)
        Me.cbeAAReportCompany.StyleController = Me.LayoutControl1
        Me.cbeAAReportCompany.TabIndex = 52
        '
        'teAAReportCardNo
        '
        Me.teAAReportCardNo.Location = New System.Drawing.Point(133, 249)
        Me.teAAReportCardNo.MenuManager = Me.barManager
        Me.teAAReportCardNo.Name = "teAAReportCardNo"
        Me.teAAReportCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teAAReportCardNo.Properties.Appearance.Options.UseFont = True
        Me.teAAReportCardNo.Size = New System.Drawing.Size(326, 20)
        Me.teAAReportCardNo.StyleController = Me.LayoutControl1
        Me.teAAReportCardNo.TabIndex = 37
        '
        'teAAReportName
        '
        Me.teAAReportName.Location = New System.Drawing.Point(133, 225)
        Me.teAAReportName.MenuManager = Me.barManager
        Me.teAAReportName.Name = "teAAReportName"
        Me.teAAReportName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teAAReportName.Properties.Appearance.Options.UseFont = True
        Me.teAAReportName.Size = New System.Drawing.Size(326, 20)
        Me.teAAReportName.StyleController = Me.LayoutControl1
        Me.teAAReportName.TabIndex = 61
        '
        'teAAReportID
        '
        Me.teAAReportID.Location = New System.Drawing.Point(133, 201)
        Me.teAAReportID.MenuManager = Me.barManager
        Me.teAAReportID.Name = "teAAReportID"
        Me.teAAReportID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teAAReportID.Properties.Appearance.Options.UseFont = True
        Me.teAAReportID.Size = New System.Drawing.Size(326, 20)
        Me.teAAReportID.StyleController = Me.LayoutControl1
        Me.teAAReportID.TabIndex = 35
        '
        'rgpAAReportOption
        '
        Me.rgpAAReportOption.Location = New System.Drawing.Point(48, 90)
        Me.rgpAAReportOption.MenuManager = Me.barManager
        Me.rgpAAReportOption.Name = "rgpAAReportOption"
        Me.rgpAAReportOption.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgpAAReportOption.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
