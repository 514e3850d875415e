Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentEventAndCardHolderTabs()
        '
        'lbEvtReportCompany
        '
        Me.lbEvtReportCompany.Name = "lbEvtReportCompany"
        Me.lbEvtReportCompany.Size = New System.Drawing.Size(414, 24)
        Me.lbEvtReportCompany.Text = "Company"
        Me.lbEvtReportCompany.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbEvtReportDepartment
        '
        Me.lbEvtReportDepartment.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportDepartment.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportDepartment.Control = Me.cbeEvtReportDepartment
        Me.lbEvtReportDepartment.CustomizationFormText = "Department"
        Me.lbEvtReportDepartment.Location = New System.Drawing.Point(0, 24)
        Me.lbEvtReportDepartment.Name = "lbEvtReportDepartment"
        Me.lbEvtReportDepartment.Size = New System.Drawing.Size(414, 24)
        Me.lbEvtReportDepartment.Text = "Department"
        Me.lbEvtReportDepartment.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbEvtReportCardholder
        '
        Me.lbEvtReportCardholder.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportCardholder.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportCardholder.Control = Me.clbEvtReportCardholderList
        Me.lbEvtReportCardholder.CustomizationFormText = "Card Holder"
        Me.lbEvtReportCardholder.Location = New System.Drawing.Point(0, 48)
        Me.lbEvtReportCardholder.Name = "lbEvtReportCardholder"
        Me.lbEvtReportCardholder.Size = New System.Drawing.Size(414, 117)
        Me.lbEvtReportCardholder.Text = "Card Holder"
        Me.lbEvtReportCardholder.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbEvtReportCardNo
        '
        Me.lbEvtReportCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportCardNo.Control = Me.teEvtReportCardNo
        Me.lbEvtReportCardNo.CustomizationFormText = "Card No."
        Me.lbEvtReportCardNo.Location = New System.Drawing.Point(0, 189)
        Me.lbEvtReportCardNo.Name = "lbEvtReportCardNo"
        Me.lbEvtReportCardNo.Size = New System.Drawing.Size(414, 24)
        Me.lbEvtReportCardNo.Text = "Card No."
        Me.lbEvtReportCardNo.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbEvtReportCardHolderName
        '
        Me.lbEvtReportCardHolderName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportCardHolderName.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportCardHolderName.Control = Me.teEvtReportCardHolderName
        Me.lbEvtReportCardHolderName.CustomizationFormText = "Card Holder"
        Me.lbEvtReportCardHolderName.Location = New System.Drawing.Point(0, 165)
        Me.lbEvtReportCardHolderName.Name = "lbEvtReportCardHolderName"
        Me.lbEvtReportCardHolderName.Size = New System.Drawing.Size(414, 24)
        Me.lbEvtReportCardHolderName.Text = "Name"
        Me.lbEvtReportCardHolderName.TextSize = New System.Drawing.Size(82, 13)
        '
        'grEvtReportDateTime
        '
        Me.grEvtReportDateTime.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grEvtReportDateTime.AppearanceGroup.Options.UseFont = True
        Me.grEvtReportDateTime.CustomizationFormText = "Date / Time"
        Me.grEvtReportDateTime.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEvtReportStartDate, Me.LayoutControlItem12, Me.lbEvtReportEndDate, Me.LayoutControlItem14})
        Me.grEvtReportDateTime.Location = New System.Drawing.Point(0, 67)
        Me.grEvtReportDateTime.Name = "grEvtReportDateTime"
        Me.grEvtReportDateTime.Size = New System.Drawing.Size(439, 91)
        Me.grEvtReportDateTime.Text = "Date / Time"
        '
        'lbEvtReportStartDate
        '
        Me.lbEvtReportStartDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportStartDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportStartDate.Control = Me.dtEvtReportStartDate
        Me.lbEvtReportStartDate.CustomizationFormText = "Start Date / Time"
        Me.lbEvtReportStartDate.Location = New System.Drawing.Point(0, 0)
        Me.lbEvtReportStartDate.Name = "lbEvtReportStartDate"
        Me.lbEvtReportStartDate.Size = New System.Drawing.Size(272, 24)
        Me.lbEvtReportStartDate.Text = "Start Date / Time"
        Me.lbEvtReportStartDate.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.teEvtReportStartTime
        Me.LayoutControlItem12.CustomizationFormText = " "
        Me.LayoutControlItem12.Location = New System.Drawing.Point(272, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(143, 24)
        Me.LayoutControlItem12.Text = " "
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'lbEvtReportEndDate
        '
        Me.lbEvtReportEndDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportEndDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportEndDate.Control = Me.dtEvtReportEndDate
        Me.lbEvtReportEndDate.CustomizationFormText = "End Date / Time"
        Me.lbEvtReportEndDate.Location = New System.Drawing.Point(0, 24)
        Me.lbEvtReportEndDate.Name = "lbEvtReportEndDate"
        Me.lbEvtReportEndDate.Size = New System.Drawing.Size(272, 24)
        Me.lbEvtReportEndDate.Text = "End Date / Time"
        Me.lbEvtReportEndDate.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.teEvtReportEndTime
        Me.LayoutControlItem14.CustomizationFormText = " "
        Me.LayoutControlItem14.Location = New System.Drawing.Point(272, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(143, 24)
        Me.LayoutControlItem14.Text = " "
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'grEvtReportEventList
        '
        Me.grEvtReportEventList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grEvtReportEventList.AppearanceGroup.Options.UseFont = True
        Me.grEvtReportEventList.CustomizationFormText = "LayoutControlGroup4"
        Me.grEvtReportEventList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem24})
        Me.grEvtReportEventList.Location = New System.Drawing.Point(0, 158)
        Me.grEvtReportEventList.Name = "grEvtReportEventList"
        Me.grEvtReportEventList.Size = New System.Drawing.Size(439, 98)
        Me.grEvtReportEventList.Text = "Event List"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.clbEvtReportEventList
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(415, 26)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.rgEventListOption
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 29)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(54, 29)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(415, 29)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btEvtReportPreview
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(53, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btEvtReportReport
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(219, 256)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(439, 256)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(874, 30)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grEvtReportDatabase
        '
        Me.grEvtReportDatabase.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grEvtReportDatabase.AppearanceGroup.Options.UseFont = True
        Me.grEvtReportDatabase.CustomizationFormText = "Database"
        Me.grEvtReportDatabase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEvtReportDatabase})
        Me.grEvtReportDatabase.Location = New System.Drawing.Point(0, 0)
        Me.grEvtReportDatabase.Name = "grEvtReportDatabase"
        Me.grEvtReportDatabase.Size = New System.Drawing.Size(439, 67)
        Me.grEvtReportDatabase.Text = "Database"
        '
        'lbEvtReportDatabase
        '
        Me.lbEvtReportDatabase.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEvtReportDatabase.AppearanceItemCaption.Options.UseFont = True
        Me.lbEvtReportDatabase.Control = Me.cbeDatabaseList
        Me.lbEvtReportDatabase.CustomizationFormText = "Database"
        Me.lbEvtReportDatabase.Location = New System.Drawing.Point(0, 0)
        Me.lbEvtReportDatabase.Name = "lbEvtReportDatabase"
        Me.lbEvtReportDatabase.Size = New System.Drawing.Size(415, 24)
        Me.lbEvtReportDatabase.Text = "Database"
        Me.lbEvtReportDatabase.TextSize = New System.Drawing.Size(82, 13)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 310)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1337, 5)
        '
        'tabCardHolderReport
        '
        Me.tabCardHolderReport.CustomizationFormText = "Card Holder Report"
        Me.tabCardHolderReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.SplitterItem2})
        Me.tabCardHolderReport.Location = New System.Drawing.Point(0, 0)
        Me.tabCardHolderReport.Name = "tabCardHolderReport"
        Me.tabCardHolderReport.Size = New System.Drawing.Size(1337, 698)
        Me.tabCardHolderReport.Text = "Card Holder Report"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcCardHolderGrid, Me.lcCardHolderDetailGrid, Me.lcCardGrid, Me.lcCardDetailGrid, Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 285)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1337, 413)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lcCardHolderGrid
        '
        Me.lcCardHolderGrid.Control = Me.grdCardHolderReport
        Me.lcCardHolderGrid.CustomizationFormText = "lcCardHolderGrid"
        Me.lcCardHolderGrid.Location = New System.Drawing.Point(0, 0)
        Me.lcCardHolderGrid.Name = "lcCardHolderGrid"
        Me.lcCardHolderGrid.Size = New System.Drawing.Size(262, 389)
        Me.lcCardHolderGrid.Text = "lcCardHolderGrid"
        Me.lcCardHolderGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCardHolderGrid.TextToControlDistance = 0
        Me.lcCardHolderGrid.TextVisible = False
        '
        'lcCardHolderDetailGrid
        '
        Me.lcCardHolderDetailGrid.Control = Me.grdCardHolderDeatilReport
        Me.lcCardHolderDetailGrid.CustomizationFormText = "lcCardHolderDetailGrid"
        Me.lcCardHolderDetailGrid.Location = New System.Drawing.Point(262, 0)
        Me.lcCardHolderDetailGrid.Name = "lcCardHolderDetailGrid"
        Me.lcCardHolderDetailGrid.Size = New System.Drawing.Size(262, 389)
        Me.lcCardHolderDetailGrid.Text = "lcCardHolderDetailGrid"
        Me.lcCardHolderDetailGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCardHolderDetailGrid.TextToControlDistance = 0
        Me.lcCardHolderDetailGrid.TextVisible = False
        '
        'lcCardGrid
        '
        Me.lcCardGrid.Control = Me.grdCardReport
        Me.lcCardGrid.CustomizationFormText = "lcCardGrid"
        Me.lcCardGrid.Location = New System.Drawing.Point(524, 0)
        Me.lcCardGrid.Name = "lcCardGrid"
        Me.lcCardGrid.Size = New System.Drawing.Size(263, 389)
        Me.lcCardGrid.Text = "lcCardGrid"
        Me.lcCardGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCardGrid.TextToControlDistance = 0
        Me.lcCardGrid.TextVisible = False
        '
        'lcCardDetailGrid
        '
        Me.lcCardDetailGrid.Control = Me.grdCardDetailReport
        Me.lcCardDetailGrid.CustomizationFormText = "lcCardDetailGrid"
        Me.lcCardDetailGrid.Location = New System.Drawing.Point(787, 0)
        Me.lcCardDetailGrid.Name = "lcCardDetailGrid"
        Me.lcCardDetailGrid.Size = New System.Drawing.Size(262, 389)
        Me.lcCardDetailGrid.Text = "lcCardDetailGrid"
        Me.lcCardDetailGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCardDetailGrid.TextToControlDistance = 0
        Me.lcCardDetailGrid.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdAccessRightDetailReport
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(1049, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(264, 389)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grCHReportOption, Me.grCHReportCardholder, Me.grCHreportRegistration, Me.grCHReportExpiration, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.grCHReportAccessRight, Me.grCHReportCondition, Me.EmptySpaceItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1337, 280)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'grCHReportOption
        '
        Me.grCHReportOption.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHReportOption.AppearanceGroup.Options.UseFont = True
        Me.grCHReportOption.CustomizationFormText = "Report Option"
        Me.grCHReportOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.grCHReportOption.Location = New System.Drawing.Point(0, 0)
        Me.grCHReportOption.Name = "grCHReportOption"
        Me.grCHReportOption.Size = New System.Drawing.Size(439, 111)
        Me.grCHReportOption.Text = "Report Option"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.rgpCHReportOption
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(415, 68)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'grCHReportCardholder
        '
        Me.grCHReportCardholder.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHReportCardholder.AppearanceGroup.Options.UseFont = True
        Me.grCHReportCardholder.CustomizationFormText = "LayoutControlGroup7"
        Me.grCHReportCardholder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblCHReportCompany, Me.lblCHReportDepartment, Me.lblCHReportCardholder})
        Me.grCHReportCardholder.Location = New System.Drawing.Point(439, 0)
        Me.grCHReportCardholder.Name = "grCHReportCardholder"
        Me.grCHReportCardholder.Size = New System.Drawing.Size(487, 226)
        Me.grCHReportCardholder.Text = "Card Holder"
        '
        'lblCHReportCompany
        '
        Me.lblCHReportCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHReportCompany.AppearanceItemCaption.Options.UseFont = True
        Me.lblCHReportCompany.Control = Me.cbeCHReportCompany
        Me.lblCHReportCompany.CustomizationFormText = "Company"
        Me.lblCHReportCompany.Location = New System.Drawing.Point(0, 0)
        Me.lblCHReportCompany.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblCHReportCompany.MinSize = New System.Drawing.Size(140, 24)
        Me.lblCHReportCompany.Name = "lblCHReportCompany"
        Me.lblCHReportCompany.Size = New System.Drawing.Size(463, 24)
        Me.lblCHReportCompany.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblCHReportCompany.Text = "Company"
        Me.lblCHReportCompany.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblCHReportDepartment
        '
        Me.lblCHReportDepartment.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHReportDepartment.AppearanceItemCaption.Options.UseFont = True
        Me.lblCHReportDepartment.Control = Me.cbeCHReportDepartment
        Me.lblCHReportDepartment.CustomizationFormText = "Department"
        Me.lblCHReportDepartment.Location = New System.Drawing.Point(0, 24)
        Me.lblCHReportDepartment.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblCHReportDepartment.MinSize = New System.Drawing.Size(140, 24)
        Me.lblCHReportDepartment.Name = "lblCHReportDepartment"
        Me.lblCHReportDepartment.Size = New System.Drawing.Size(463, 24)
        Me.lblCHReportDepartment.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblCHReportDepartment.Text = "Department"
        Me.lblCHReportDepartment.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblCHReportCardholder
        '
        Me.lblCHReportCardholder.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHReportCardholder.AppearanceItemCaption.Options.UseFont = True
        Me.lblCHReportCardholder.Control = Me.clbCHReportCardHolderList
        Me.lblCHReportCardholder.CustomizationFormText = "LayoutControlItem24"
        Me.lblCHReportCardholder.Location = New System.Drawing.Point(0, 48)
        Me.lblCHReportCardholder.Name = "lblCHReportCardholder"
        Me.lblCHReportCardholder.Size = New System.Drawing.Size(463, 135)
        Me.lblCHReportCardholder.Text = "Card Holder"
        Me.lblCHReportCardholder.TextSize = New System.Drawing.Size(82, 13)
        '
        'grCHreportRegistration
        '
        Me.grCHreportRegistration.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHreportRegistration.AppearanceGroup.Options.UseFont = True
        Me.grCHreportRegistration.CustomizationFormText = "Company"
        Me.grCHreportRegistration.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem3, Me.LayoutControlItem21, Me.LayoutControlItem4})
        Me.grCHreportRegistration.Location = New System.Drawing.Point(926, 92)
        Me.grCHreportRegistration.Name = "grCHreportRegistration"
        Me.grCHreportRegistration.Size = New System.Drawing.Size(387, 67)
        Me.grCHreportRegistration.Text = "Registration Date"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.deCHReportRegStart
        Me.LayoutControlItem19.CustomizationFormText = "Start Date / Time"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(39, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem19.Text = "Start Date / Time"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.deCHReportRegEnd
        Me.LayoutControlItem3.CustomizationFormText = "End Date / Time"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem3.Text = "End Date / Time"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.ceCHReportRegistration
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(39, 24)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(193, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(13, 24)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'grCHReportExpiration
        '
        Me.grCHReportExpiration.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHReportExpiration.AppearanceGroup.Options.UseFont = True
        Me.grCHReportExpiration.CustomizationFormText = "LayoutControlGroup3"
        Me.grCHReportExpiration.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem20, Me.LayoutControlItem26})
        Me.grCHReportExpiration.Location = New System.Drawing.Point(926, 159)
        Me.grCHReportExpiration.Name = "grCHReportExpiration"
        Me.grCHReportExpiration.Size = New System.Drawing.Size(387, 67)
        Me.grCHReportExpiration.Text = "Expiration Date"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ceCHReportExpiration
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(39, 24)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.deCHReportExpStart
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(39, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.LabelControl2
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(193, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(13, 24)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.deCHReportExpEnd
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btCHReportPreview
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 226)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(53, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btCHReportReport
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(219, 226)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'grCHReportAccessRight
        '
        Me.grCHReportAccessRight.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHReportAccessRight.AppearanceGroup.Options.UseFont = True
        Me.grCHReportAccessRight.CustomizationFormText = "Access Right"
        Me.grCHReportAccessRight.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.grCHReportAccessRight.Location = New System.Drawing.Point(926, 0)
        Me.grCHReportAccessRight.Name = "grCHReportAccessRight"
    End Sub

End Class
