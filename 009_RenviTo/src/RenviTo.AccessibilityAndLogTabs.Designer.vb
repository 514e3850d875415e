Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentAccessibilityAndLogTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenviTo))
        '
        'grCHReportAccessRight
        '
        Me.grCHReportAccessRight.Size = New System.Drawing.Size(387, 92)
        Me.grCHReportAccessRight.Text = "Access Right"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.clbCHReportAccessRight
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(363, 49)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'grCHReportCondition
        '
        Me.grCHReportCondition.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHReportCondition.AppearanceGroup.Options.UseFont = True
        Me.grCHReportCondition.CustomizationFormText = "Card Holder"
        Me.grCHReportCondition.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblCHReportID, Me.lblCHReportName, Me.lblCHReportCardNo})
        Me.grCHReportCondition.Location = New System.Drawing.Point(0, 111)
        Me.grCHReportCondition.Name = "grCHReportCondition"
        Me.grCHReportCondition.Size = New System.Drawing.Size(439, 115)
        Me.grCHReportCondition.Text = "Individual"
        '
        'lblCHReportID
        '
        Me.lblCHReportID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHReportID.AppearanceItemCaption.Options.UseFont = True
        Me.lblCHReportID.Control = Me.teCHReportID
        Me.lblCHReportID.CustomizationFormText = "ID"
        Me.lblCHReportID.Location = New System.Drawing.Point(0, 0)
        Me.lblCHReportID.Name = "lblCHReportID"
        Me.lblCHReportID.Size = New System.Drawing.Size(415, 24)
        Me.lblCHReportID.Text = "ID"
        Me.lblCHReportID.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblCHReportName
        '
        Me.lblCHReportName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHReportName.AppearanceItemCaption.Options.UseFont = True
        Me.lblCHReportName.Control = Me.teCHReportName
        Me.lblCHReportName.CustomizationFormText = "Name"
        Me.lblCHReportName.Location = New System.Drawing.Point(0, 24)
        Me.lblCHReportName.Name = "lblCHReportName"
        Me.lblCHReportName.Size = New System.Drawing.Size(415, 24)
        Me.lblCHReportName.Text = "Name"
        Me.lblCHReportName.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblCHReportCardNo
        '
        Me.lblCHReportCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHReportCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lblCHReportCardNo.Control = Me.teCHReportCardNo
        Me.lblCHReportCardNo.CustomizationFormText = "Card No."
        Me.lblCHReportCardNo.Location = New System.Drawing.Point(0, 48)
        Me.lblCHReportCardNo.Name = "lblCHReportCardNo"
        Me.lblCHReportCardNo.Size = New System.Drawing.Size(415, 24)
        Me.lblCHReportCardNo.Text = "Card No."
        Me.lblCHReportCardNo.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(439, 226)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(874, 30)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem2"
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 280)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(1337, 5)
        '
        'tabAccessibilityReport
        '
        Me.tabAccessibilityReport.CustomizationFormText = "Accessible Doors/Allowed Card Holder Report"
        Me.tabAccessibilityReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.SplitterItem3})
        Me.tabAccessibilityReport.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessibilityReport.Name = "tabAccessibilityReport"
        Me.tabAccessibilityReport.Size = New System.Drawing.Size(1337, 698)
        Me.tabAccessibilityReport.Text = "Accessible Doors/Allowed Card Holder Report"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcAllowedCardHoldersGrid, Me.lcAccessibleDoorsGrid})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 285)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1337, 413)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'lcAllowedCardHoldersGrid
        '
        Me.lcAllowedCardHoldersGrid.Control = Me.grdAllowedCardHolderReport
        Me.lcAllowedCardHoldersGrid.CustomizationFormText = "LayoutControlItem33"
        Me.lcAllowedCardHoldersGrid.Location = New System.Drawing.Point(656, 0)
        Me.lcAllowedCardHoldersGrid.Name = "lcAllowedCardHoldersGrid"
        Me.lcAllowedCardHoldersGrid.Size = New System.Drawing.Size(657, 389)
        Me.lcAllowedCardHoldersGrid.Text = "lcAllowedCardHoldersGrid"
        Me.lcAllowedCardHoldersGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcAllowedCardHoldersGrid.TextToControlDistance = 0
        Me.lcAllowedCardHoldersGrid.TextVisible = False
        '
        'lcAccessibleDoorsGrid
        '
        Me.lcAccessibleDoorsGrid.Control = Me.grdAccessibleDoorReport
        Me.lcAccessibleDoorsGrid.CustomizationFormText = "lcAccessibleDoorsGrid"
        Me.lcAccessibleDoorsGrid.Location = New System.Drawing.Point(0, 0)
        Me.lcAccessibleDoorsGrid.Name = "lcAccessibleDoorsGrid"
        Me.lcAccessibleDoorsGrid.Size = New System.Drawing.Size(656, 389)
        Me.lcAccessibleDoorsGrid.Text = "lcAccessibleDoorsGrid"
        Me.lcAccessibleDoorsGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcAccessibleDoorsGrid.TextToControlDistance = 0
        Me.lcAccessibleDoorsGrid.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grAAReportDoor, Me.grAAReportCardholder, Me.grAAReportOption, Me.grAAReportCondition, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.EmptySpaceItem3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1337, 280)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'grAAReportDoor
        '
        Me.grAAReportDoor.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grAAReportDoor.AppearanceGroup.Options.UseFont = True
        Me.grAAReportDoor.CustomizationFormText = "Door"
        Me.grAAReportDoor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbAAReportLocationArea, Me.lbAAReportLocationFloor, Me.lbAAReportDoor})
        Me.grAAReportDoor.Location = New System.Drawing.Point(877, 0)
        Me.grAAReportDoor.Name = "grAAReportDoor"
        Me.grAAReportDoor.Size = New System.Drawing.Size(436, 226)
        Me.grAAReportDoor.Text = "Door"
        '
        'lbAAReportLocationArea
        '
        Me.lbAAReportLocationArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAAReportLocationArea.AppearanceItemCaption.Options.UseFont = True
        Me.lbAAReportLocationArea.Control = Me.cbeAAReportArea
        Me.lbAAReportLocationArea.CustomizationFormText = "Location(Area)"
        Me.lbAAReportLocationArea.Location = New System.Drawing.Point(0, 0)
        Me.lbAAReportLocationArea.Name = "lbAAReportLocationArea"
        Me.lbAAReportLocationArea.Size = New System.Drawing.Size(412, 24)
        Me.lbAAReportLocationArea.Text = "Location(Area)"
        Me.lbAAReportLocationArea.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbAAReportLocationFloor
        '
        Me.lbAAReportLocationFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAAReportLocationFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lbAAReportLocationFloor.Control = Me.cbeAAReportFloor
        Me.lbAAReportLocationFloor.CustomizationFormText = "Location(Floor)"
        Me.lbAAReportLocationFloor.Location = New System.Drawing.Point(0, 24)
        Me.lbAAReportLocationFloor.Name = "lbAAReportLocationFloor"
        Me.lbAAReportLocationFloor.Size = New System.Drawing.Size(412, 24)
        Me.lbAAReportLocationFloor.Text = "Location(Floor)"
        Me.lbAAReportLocationFloor.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbAAReportDoor
        '
        Me.lbAAReportDoor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAAReportDoor.AppearanceItemCaption.Options.UseFont = True
        Me.lbAAReportDoor.Control = Me.clbAAReportDoorList
        Me.lbAAReportDoor.CustomizationFormText = "Door"
        Me.lbAAReportDoor.Location = New System.Drawing.Point(0, 48)
        Me.lbAAReportDoor.Name = "lbAAReportDoor"
        Me.lbAAReportDoor.Size = New System.Drawing.Size(412, 135)
        Me.lbAAReportDoor.Text = "Door"
        Me.lbAAReportDoor.TextSize = New System.Drawing.Size(82, 13)
        '
        'grAAReportCardholder
        '
        Me.grAAReportCardholder.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grAAReportCardholder.AppearanceGroup.Options.UseFont = True
        Me.grAAReportCardholder.CustomizationFormText = "Card Holder"
        Me.grAAReportCardholder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblAAReportCompany, Me.lblAAReportDepartment, Me.lblAAReportCardHolder})
        Me.grAAReportCardholder.Location = New System.Drawing.Point(439, 0)
        Me.grAAReportCardholder.Name = "grAAReportCardholder"
        Me.grAAReportCardholder.Size = New System.Drawing.Size(438, 226)
        Me.grAAReportCardholder.Text = "Card Holder"
        '
        'lblAAReportCompany
        '
        Me.lblAAReportCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAReportCompany.AppearanceItemCaption.Options.UseFont = True
        Me.lblAAReportCompany.Control = Me.cbeAAReportCompany
        Me.lblAAReportCompany.CustomizationFormText = "Company"
        Me.lblAAReportCompany.Location = New System.Drawing.Point(0, 0)
        Me.lblAAReportCompany.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblAAReportCompany.MinSize = New System.Drawing.Size(140, 24)
        Me.lblAAReportCompany.Name = "lblAAReportCompany"
        Me.lblAAReportCompany.Size = New System.Drawing.Size(414, 24)
        Me.lblAAReportCompany.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblAAReportCompany.Text = "Company"
        Me.lblAAReportCompany.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblAAReportDepartment
        '
        Me.lblAAReportDepartment.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAReportDepartment.AppearanceItemCaption.Options.UseFont = True
        Me.lblAAReportDepartment.Control = Me.cbeAAReportDepartment
        Me.lblAAReportDepartment.CustomizationFormText = "Department"
        Me.lblAAReportDepartment.Location = New System.Drawing.Point(0, 24)
        Me.lblAAReportDepartment.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblAAReportDepartment.MinSize = New System.Drawing.Size(140, 24)
        Me.lblAAReportDepartment.Name = "lblAAReportDepartment"
        Me.lblAAReportDepartment.Size = New System.Drawing.Size(414, 24)
        Me.lblAAReportDepartment.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblAAReportDepartment.Text = "Department"
        Me.lblAAReportDepartment.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblAAReportCardHolder
        '
        Me.lblAAReportCardHolder.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAReportCardHolder.AppearanceItemCaption.Options.UseFont = True
        Me.lblAAReportCardHolder.Control = Me.clbAAReportCardHolderList
        Me.lblAAReportCardHolder.CustomizationFormText = "Card Holder"
        Me.lblAAReportCardHolder.Location = New System.Drawing.Point(0, 48)
        Me.lblAAReportCardHolder.Name = "lblAAReportCardHolder"
        Me.lblAAReportCardHolder.Size = New System.Drawing.Size(414, 135)
        Me.lblAAReportCardHolder.Text = "Card Holder"
        Me.lblAAReportCardHolder.TextSize = New System.Drawing.Size(82, 13)
        '
        'grAAReportOption
        '
        Me.grAAReportOption.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grAAReportOption.AppearanceGroup.Options.UseFont = True
        Me.grAAReportOption.CustomizationFormText = "Report Option"
        Me.grAAReportOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22})
        Me.grAAReportOption.Location = New System.Drawing.Point(0, 0)
        Me.grAAReportOption.Name = "grAAReportOption"
        Me.grAAReportOption.Size = New System.Drawing.Size(439, 111)
        Me.grAAReportOption.Text = "Report Option"
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.rgpAAReportOption
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(54, 29)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(415, 68)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'grAAReportCondition
        '
        Me.grAAReportCondition.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grAAReportCondition.AppearanceGroup.Options.UseFont = True
        Me.grAAReportCondition.CustomizationFormText = "Individual"
        Me.grAAReportCondition.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblAAReportID, Me.lblAAReportName, Me.lblAAReportCardNo})
        Me.grAAReportCondition.Location = New System.Drawing.Point(0, 111)
        Me.grAAReportCondition.Name = "grAAReportCondition"
        Me.grAAReportCondition.Size = New System.Drawing.Size(439, 115)
        Me.grAAReportCondition.Text = "Individual"
        '
        'lblAAReportID
        '
        Me.lblAAReportID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAReportID.AppearanceItemCaption.Options.UseFont = True
        Me.lblAAReportID.Control = Me.teAAReportID
        Me.lblAAReportID.CustomizationFormText = "ID"
        Me.lblAAReportID.Location = New System.Drawing.Point(0, 0)
        Me.lblAAReportID.Name = "lblAAReportID"
        Me.lblAAReportID.Size = New System.Drawing.Size(415, 24)
        Me.lblAAReportID.Text = "ID"
        Me.lblAAReportID.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblAAReportName
        '
        Me.lblAAReportName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAReportName.AppearanceItemCaption.Options.UseFont = True
        Me.lblAAReportName.Control = Me.teAAReportName
        Me.lblAAReportName.CustomizationFormText = "Name"
        Me.lblAAReportName.Location = New System.Drawing.Point(0, 24)
        Me.lblAAReportName.Name = "lblAAReportName"
        Me.lblAAReportName.Size = New System.Drawing.Size(415, 24)
        Me.lblAAReportName.Text = "Name"
        Me.lblAAReportName.TextSize = New System.Drawing.Size(82, 13)
        '
        'lblAAReportCardNo
        '
        Me.lblAAReportCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAAReportCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lblAAReportCardNo.Control = Me.teAAReportCardNo
        Me.lblAAReportCardNo.CustomizationFormText = "Card No."
        Me.lblAAReportCardNo.Location = New System.Drawing.Point(0, 48)
        Me.lblAAReportCardNo.Name = "lblAAReportCardNo"
        Me.lblAAReportCardNo.Size = New System.Drawing.Size(415, 24)
        Me.lblAAReportCardNo.Text = "Card No."
        Me.lblAAReportCardNo.TextSize = New System.Drawing.Size(82, 13)
        Me.lblAAReportCardNo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btAAReportPreview
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 226)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(53, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btAAReportReport
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(219, 226)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(439, 226)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(874, 30)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.CustomizationFormText = "SplitterItem3"
        Me.SplitterItem3.Location = New System.Drawing.Point(0, 280)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(1337, 5)
        '
        'tabAppConnReport
        '
        Me.tabAppConnReport.CustomizationFormText = "Login/Logout/CardHolder Management Log Report"
        Me.tabAppConnReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.lcAppConnLogGrid, Me.lcUserMngtLogReport, Me.LayoutControlGroup8})
        Me.tabAppConnReport.Location = New System.Drawing.Point(0, 0)
        Me.tabAppConnReport.Name = "tabAppConnReport"
        Me.tabAppConnReport.Size = New System.Drawing.Size(1337, 698)
        Me.tabAppConnReport.Text = "Login/Logout/CardHolder Management Log Report"
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(734, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(603, 145)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 145)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(1337, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcAppConnLogGrid
        '
        Me.lcAppConnLogGrid.Control = Me.grdAppConnLog
        Me.lcAppConnLogGrid.CustomizationFormText = "LayoutControlItem29"
        Me.lcAppConnLogGrid.Location = New System.Drawing.Point(0, 155)
        Me.lcAppConnLogGrid.Name = "lcAppConnLogGrid"
        Me.lcAppConnLogGrid.Size = New System.Drawing.Size(668, 543)
        Me.lcAppConnLogGrid.Text = "lcAppConnLogGrid"
        Me.lcAppConnLogGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.lcAppConnLogGrid.TextToControlDistance = 0
        Me.lcAppConnLogGrid.TextVisible = False
        '
        'lcUserMngtLogReport
        '
        Me.lcUserMngtLogReport.Control = Me.grdUserMngtLog
        Me.lcUserMngtLogReport.CustomizationFormText = "LayoutControlItem30"
        Me.lcUserMngtLogReport.Location = New System.Drawing.Point(668, 155)
        Me.lcUserMngtLogReport.Name = "lcUserMngtLogReport"
        Me.lcUserMngtLogReport.Size = New System.Drawing.Size(669, 543)
        Me.lcUserMngtLogReport.Text = "lcUserMngtLogReport"
        Me.lcUserMngtLogReport.TextSize = New System.Drawing.Size(0, 0)
        Me.lcUserMngtLogReport.TextToControlDistance = 0
        Me.lcUserMngtLogReport.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grLogReportOption, Me.grLogReportDate, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.EmptySpaceItem7})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(734, 145)
        Me.LayoutControlGroup8.Text = "LayoutControlGroup8"
        Me.LayoutControlGroup8.TextVisible = False
        '
        'grLogReportOption
        '
        Me.grLogReportOption.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grLogReportOption.AppearanceGroup.Options.UseFont = True
        Me.grLogReportOption.CustomizationFormText = "보고서 유형"
        Me.grLogReportOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.grLogReportOption.Location = New System.Drawing.Point(0, 0)
        Me.grLogReportOption.Name = "grLogReportOption"
        Me.grLogReportOption.Size = New System.Drawing.Size(439, 91)
        Me.grLogReportOption.Text = "보고서 유형"
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.rgAppLogUserLogType
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(415, 48)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'grLogReportDate
        '
        Me.grLogReportDate.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grLogReportDate.AppearanceGroup.Options.UseFont = True
        Me.grLogReportDate.CustomizationFormText = "LayoutControlGroup8"
        Me.grLogReportDate.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbLogReportStartDate, Me.lbLogReportEndDate})
        Me.grLogReportDate.Location = New System.Drawing.Point(439, 0)
        Me.grLogReportDate.Name = "grLogReportDate"
        Me.grLogReportDate.Size = New System.Drawing.Size(271, 91)
        Me.grLogReportDate.Text = "날짜/시간"
        '
        'lbLogReportStartDate
        '
        Me.lbLogReportStartDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLogReportStartDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbLogReportStartDate.Control = Me.dtAppUserLogStart
        Me.lbLogReportStartDate.CustomizationFormText = "검색시작시간"
        Me.lbLogReportStartDate.Location = New System.Drawing.Point(0, 0)
        Me.lbLogReportStartDate.Name = "lbLogReportStartDate"
        Me.lbLogReportStartDate.Size = New System.Drawing.Size(247, 24)
        Me.lbLogReportStartDate.Text = "검색시작시간"
        Me.lbLogReportStartDate.TextSize = New System.Drawing.Size(82, 13)
        '
        'lbLogReportEndDate
        '
        Me.lbLogReportEndDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLogReportEndDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbLogReportEndDate.Control = Me.dtAppUserLogEnd
        Me.lbLogReportEndDate.CustomizationFormText = "검색종료날짜"
        Me.lbLogReportEndDate.Location = New System.Drawing.Point(0, 24)
        Me.lbLogReportEndDate.Name = "lbLogReportEndDate"
        Me.lbLogReportEndDate.Size = New System.Drawing.Size(247, 24)
        Me.lbLogReportEndDate.Text = "검색종료날짜"
        Me.lbLogReportEndDate.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnAppUserMngtPreview
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(59, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.btnAppUserMngtReport
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(219, 91)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(439, 91)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 30)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(271, 30)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.LabelControl1
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(161, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem4"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(12, 24)
        Me.LayoutControlItem16.Text = "LayoutControlItem4"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'PrintingSystem
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink})
        '
        'PrintableComponentLink
        '
        Me.PrintableComponentLink.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink.Owner = Nothing
        Me.PrintableComponentLink.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink.PrintingSystem = Me.PrintingSystem
        Me.PrintableComponentLink.PrintingSystemBase = Me.PrintingSystem
    End Sub
End Class
