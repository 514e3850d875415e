Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentTimescheduleAndAccessGroupLayout()
        '
        'tabDetailInfoNew
        '
        Me.tabDetailInfoNew.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonTel1New, Me.lbPersonTel2New, Me.lbPersonAddressNew, Me.EmptySpaceItem41, Me.lbPersonEmailNew, Me.lbPersonTel3New, Me.EmptySpaceItem42, Me.lbPersonPlateNoNew, Me.lbSocialNoNew, Me.EmptySpaceItem43, Me.lbETCNew, Me.EmptySpaceItem44, Me.lbPersonMemoNew, Me.EmptySpaceItem34, Me.lbRegistrationDateNew})
        Me.tabDetailInfoNew.Location = New System.Drawing.Point(0, 0)
        Me.tabDetailInfoNew.Name = "tabDetailInfoNew"
        Me.tabDetailInfoNew.Size = New System.Drawing.Size(669, 414)
        Me.tabDetailInfoNew.Text = "Detail Information"
        '
        'lbPersonTel1New
        '
        Me.lbPersonTel1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTel1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTel1New.Control = Me.tbPersonTel1New
        Me.lbPersonTel1New.CustomizationFormText = "LayoutControlItem128"
        Me.lbPersonTel1New.Location = New System.Drawing.Point(0, 23)
        Me.lbPersonTel1New.Name = "lbPersonTel1New"
        Me.lbPersonTel1New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonTel1New.Text = "Phone(Mobile)"
        Me.lbPersonTel1New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonTel2New
        '
        Me.lbPersonTel2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTel2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTel2New.Control = Me.tbPersonTel2New
        Me.lbPersonTel2New.CustomizationFormText = "LayoutControlItem129"
        Me.lbPersonTel2New.Location = New System.Drawing.Point(0, 47)
        Me.lbPersonTel2New.Name = "lbPersonTel2New"
        Me.lbPersonTel2New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonTel2New.Text = "Phone(Home)"
        Me.lbPersonTel2New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonAddressNew
        '
        Me.lbPersonAddressNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAddressNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAddressNew.Control = Me.tbPersonNationalityNew
        Me.lbPersonAddressNew.CustomizationFormText = "LayoutControlItem130"
        Me.lbPersonAddressNew.Location = New System.Drawing.Point(0, 71)
        Me.lbPersonAddressNew.Name = "lbPersonAddressNew"
        Me.lbPersonAddressNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonAddressNew.Text = "Address"
        Me.lbPersonAddressNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem41
        '
        Me.EmptySpaceItem41.AllowHotTrack = False
        Me.EmptySpaceItem41.CustomizationFormText = "EmptySpaceItem35"
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem41.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem41.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem41.Name = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem41.Text = "EmptySpaceItem41"
        Me.EmptySpaceItem41.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonEmailNew
        '
        Me.lbPersonEmailNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonEmailNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonEmailNew.Control = Me.tbPersonEmailNew
        Me.lbPersonEmailNew.CustomizationFormText = "LayoutControlItem131"
        Me.lbPersonEmailNew.Location = New System.Drawing.Point(0, 105)
        Me.lbPersonEmailNew.Name = "lbPersonEmailNew"
        Me.lbPersonEmailNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonEmailNew.Text = "Email"
        Me.lbPersonEmailNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonTel3New
        '
        Me.lbPersonTel3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTel3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTel3New.Control = Me.tbPersonTel3New
        Me.lbPersonTel3New.CustomizationFormText = "LayoutControlItem132"
        Me.lbPersonTel3New.Location = New System.Drawing.Point(0, 129)
        Me.lbPersonTel3New.Name = "lbPersonTel3New"
        Me.lbPersonTel3New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonTel3New.Text = "Phone(Office)"
        Me.lbPersonTel3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem42
        '
        Me.EmptySpaceItem42.AllowHotTrack = False
        Me.EmptySpaceItem42.CustomizationFormText = "EmptySpaceItem36"
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(0, 153)
        Me.EmptySpaceItem42.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem42.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem42.Name = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem42.Text = "EmptySpaceItem42"
        Me.EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonPlateNoNew
        '
        Me.lbPersonPlateNoNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPlateNoNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPlateNoNew.Control = Me.tbPersonPlateNoNew
        Me.lbPersonPlateNoNew.CustomizationFormText = "LayoutControlItem133"
        Me.lbPersonPlateNoNew.Location = New System.Drawing.Point(0, 163)
        Me.lbPersonPlateNoNew.Name = "lbPersonPlateNoNew"
        Me.lbPersonPlateNoNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonPlateNoNew.Text = "Vehicle No."
        Me.lbPersonPlateNoNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbSocialNoNew
        '
        Me.lbSocialNoNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSocialNoNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbSocialNoNew.Control = Me.tbPersonSocialNoNew
        Me.lbSocialNoNew.CustomizationFormText = "LayoutControlItem134"
        Me.lbSocialNoNew.Location = New System.Drawing.Point(0, 187)
        Me.lbSocialNoNew.Name = "lbSocialNoNew"
        Me.lbSocialNoNew.Size = New System.Drawing.Size(669, 24)
        Me.lbSocialNoNew.Text = "Social No."
        Me.lbSocialNoNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem43
        '
        Me.EmptySpaceItem43.AllowHotTrack = False
        Me.EmptySpaceItem43.CustomizationFormText = "EmptySpaceItem39"
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(0, 211)
        Me.EmptySpaceItem43.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem43.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem43.Name = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem43.Text = "EmptySpaceItem43"
        Me.EmptySpaceItem43.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbETCNew
        '
        Me.lbETCNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbETCNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbETCNew.Control = Me.tbPersonETCNew
        Me.lbETCNew.CustomizationFormText = "LayoutControlItem136"
        Me.lbETCNew.Location = New System.Drawing.Point(0, 221)
        Me.lbETCNew.Name = "lbETCNew"
        Me.lbETCNew.Size = New System.Drawing.Size(669, 24)
        Me.lbETCNew.Text = "ETC."
        Me.lbETCNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem44
        '
        Me.EmptySpaceItem44.AllowHotTrack = False
        Me.EmptySpaceItem44.CustomizationFormText = "EmptySpaceItem44"
        Me.EmptySpaceItem44.Location = New System.Drawing.Point(0, 269)
        Me.EmptySpaceItem44.Name = "EmptySpaceItem44"
        Me.EmptySpaceItem44.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem44.Text = "EmptySpaceItem44"
        Me.EmptySpaceItem44.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonMemoNew
        '
        Me.lbPersonMemoNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonMemoNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonMemoNew.Control = Me.tbPersonMemoNew
        Me.lbPersonMemoNew.CustomizationFormText = "LayoutControlItem145"
        Me.lbPersonMemoNew.Location = New System.Drawing.Point(0, 279)
        Me.lbPersonMemoNew.Name = "lbPersonMemoNew"
        Me.lbPersonMemoNew.Size = New System.Drawing.Size(669, 135)
        Me.lbPersonMemoNew.Text = "Memo"
        Me.lbPersonMemoNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(0, 23)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 23)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(669, 23)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem34.Text = "EmptySpaceItem34"
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbRegistrationDateNew
        '
        Me.lbRegistrationDateNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRegistrationDateNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbRegistrationDateNew.Control = Me.deRegistrationDateNew
        Me.lbRegistrationDateNew.CustomizationFormText = "LayoutControlItem135"
        Me.lbRegistrationDateNew.Location = New System.Drawing.Point(0, 245)
        Me.lbRegistrationDateNew.Name = "lbRegistrationDateNew"
        Me.lbRegistrationDateNew.Size = New System.Drawing.Size(669, 24)
        Me.lbRegistrationDateNew.Text = "Registration Date"
        Me.lbRegistrationDateNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'tabTimescheduleMngt
        '
        Me.tabTimescheduleMngt.CustomizationFormText = "LayoutControlGroup5"
        Me.tabTimescheduleMngt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem50, Me.LayoutControlItem51, Me.lbTimescheduleMemo, Me.lbTimeIntervalList, Me.lblHolidayList, Me.LayoutControlItem8, Me.LayoutControlGroup4})
        Me.tabTimescheduleMngt.Location = New System.Drawing.Point(0, 0)
        Me.tabTimescheduleMngt.Name = "tabTimescheduleMngt"
        Me.tabTimescheduleMngt.Size = New System.Drawing.Size(1140, 654)
        Me.tabTimescheduleMngt.Text = "Time Schedule Management"
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.btTimescheduleNew
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(693, 0)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.btTimescheduleRegister
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(842, 0)
        Me.LayoutControlItem51.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(148, 48)
        Me.LayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem51.Text = "LayoutControlItem51"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextToControlDistance = 0
        Me.LayoutControlItem51.TextVisible = False
        '
        'lbTimescheduleMemo
        '
        Me.lbTimescheduleMemo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTimescheduleMemo.AppearanceItemCaption.Options.UseFont = True
        Me.lbTimescheduleMemo.Control = Me.tbTimescheduleMemo
        Me.lbTimescheduleMemo.CustomizationFormText = "Memo"
        Me.lbTimescheduleMemo.Location = New System.Drawing.Point(0, 590)
        Me.lbTimescheduleMemo.MaxSize = New System.Drawing.Size(0, 64)
        Me.lbTimescheduleMemo.MinSize = New System.Drawing.Size(99, 64)
        Me.lbTimescheduleMemo.Name = "lbTimescheduleMemo"
        Me.lbTimescheduleMemo.Size = New System.Drawing.Size(1140, 64)
        Me.lbTimescheduleMemo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbTimescheduleMemo.Text = "Memo"
        Me.lbTimescheduleMemo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lbTimescheduleMemo.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbTimeIntervalList
        '
        Me.lbTimeIntervalList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTimeIntervalList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbTimeIntervalList.AppearanceGroup.Options.UseFont = True
        Me.lbTimeIntervalList.AppearanceGroup.Options.UseForeColor = True
        Me.lbTimeIntervalList.CustomizationFormText = "Time Interval List"
        Me.lbTimeIntervalList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.lbTimeIntervalList.Location = New System.Drawing.Point(0, 48)
        Me.lbTimeIntervalList.Name = "lbTimeIntervalList"
        Me.lbTimeIntervalList.Size = New System.Drawing.Size(1140, 421)
        Me.lbTimeIntervalList.Text = "Time Interval List"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.grdTimeIntervalList
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(217, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1116, 378)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'lblHolidayList
        '
        Me.lblHolidayList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolidayList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblHolidayList.AppearanceGroup.Options.UseFont = True
        Me.lblHolidayList.AppearanceGroup.Options.UseForeColor = True
        Me.lblHolidayList.CustomizationFormText = "Holiday List"
        Me.lblHolidayList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblTSHoliday2, Me.lblTSHoliday3, Me.LayoutControlItem23, Me.lblTSHoliday1, Me.LayoutControlItem7, Me.emptySpace, Me.LayoutControlItem22})
        Me.lblHolidayList.Location = New System.Drawing.Point(0, 469)
        Me.lblHolidayList.Name = "lblHolidayList"
        Me.lblHolidayList.Size = New System.Drawing.Size(1140, 121)
        Me.lblHolidayList.Text = "Holiday List"
        '
        'lblTSHoliday2
        '
        Me.lblTSHoliday2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSHoliday2.AppearanceItemCaption.Options.UseFont = True
        Me.lblTSHoliday2.Control = Me.cmbHoliday2List
        Me.lblTSHoliday2.CustomizationFormText = "LayoutControlItem9"
        Me.lblTSHoliday2.Location = New System.Drawing.Point(0, 26)
        Me.lblTSHoliday2.Name = "lblTSHoliday2"
        Me.lblTSHoliday2.Size = New System.Drawing.Size(669, 26)
        Me.lblTSHoliday2.Text = "Holiday2"
        Me.lblTSHoliday2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lblTSHoliday3
        '
        Me.lblTSHoliday3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSHoliday3.AppearanceItemCaption.Options.UseFont = True
        Me.lblTSHoliday3.Control = Me.cmbHoliday3List
        Me.lblTSHoliday3.CustomizationFormText = "LayoutControlItem18"
        Me.lblTSHoliday3.Location = New System.Drawing.Point(0, 52)
        Me.lblTSHoliday3.Name = "lblTSHoliday3"
        Me.lblTSHoliday3.Size = New System.Drawing.Size(669, 26)
        Me.lblTSHoliday3.Text = "Holiday3"
        Me.lblTSHoliday3.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btHoliday3
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(669, 52)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'lblTSHoliday1
        '
        Me.lblTSHoliday1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSHoliday1.AppearanceItemCaption.Options.UseFont = True
        Me.lblTSHoliday1.Control = Me.cmbHoliday1List
        Me.lblTSHoliday1.CustomizationFormText = "LayoutControlItem8"
        Me.lblTSHoliday1.Location = New System.Drawing.Point(0, 0)
        Me.lblTSHoliday1.Name = "lblTSHoliday1"
        Me.lblTSHoliday1.Size = New System.Drawing.Size(669, 26)
        Me.lblTSHoliday1.Text = "Holiday1"
        Me.lblTSHoliday1.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btHoliday2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(669, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'emptySpace
        '
        Me.emptySpace.AllowHotTrack = False
        Me.emptySpace.CustomizationFormText = "EmptySpaceItem17"
        Me.emptySpace.Location = New System.Drawing.Point(789, 0)
        Me.emptySpace.Name = "emptySpace"
        Me.emptySpace.Size = New System.Drawing.Size(327, 78)
        Me.emptySpace.Text = "emptySpace"
        Me.emptySpace.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btHoliday1
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(669, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btTimescheduleUnregister
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(990, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(62, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(150, 48)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbTimescheduleName})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(693, 48)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'lbTimescheduleName
        '
        Me.lbTimescheduleName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTimescheduleName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbTimescheduleName.AppearanceItemCaption.Options.UseFont = True
        Me.lbTimescheduleName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbTimescheduleName.Control = Me.tbTimescheduleName
        Me.lbTimescheduleName.CustomizationFormText = "LayoutControlItem49"
        Me.lbTimescheduleName.Location = New System.Drawing.Point(0, 0)
        Me.lbTimescheduleName.Name = "lbTimescheduleName"
        Me.lbTimescheduleName.Size = New System.Drawing.Size(669, 24)
        Me.lbTimescheduleName.Text = "Time Schedule"
        Me.lbTimescheduleName.TextSize = New System.Drawing.Size(95, 13)
        '
        'tabAccessRightMngt
        '
        Me.tabAccessRightMngt.CustomizationFormText = "LayoutControlGroup4"
        Me.tabAccessRightMngt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.EmptySpaceItem27, Me.LayoutControlItem45, Me.EmptySpaceItem3, Me.lbAccessRightList, Me.lbAccessRightDoorTSList, Me.lbAccessRightMemo, Me.LayoutControlGroup3, Me.EmptySpaceItem2, Me.LayoutControlItem46, Me.EmptySpaceItem26})
        Me.tabAccessRightMngt.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessRightMngt.Name = "tabAccessRightMngt"
        Me.tabAccessRightMngt.Size = New System.Drawing.Size(1140, 654)
        Me.tabAccessRightMngt.Text = "Access Right Management"
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.btAccessRightNew
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(693, 0)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.Text = "LayoutControlItem41"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.btAccessRightSave
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(842, 0)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.Text = "LayoutControlItem42"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextToControlDistance = 0
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.btAccessRightDelete
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(991, 0)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(46, 26)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.Text = "LayoutControlItem43"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextToControlDistance = 0
        Me.LayoutControlItem43.TextVisible = False
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(655, 48)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(38, 202)
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.btAccessRightRemove
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(655, 299)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(27, 36)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(38, 36)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.Text = "LayoutControlItem45"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextToControlDistance = 0
        Me.LayoutControlItem45.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(655, 335)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(38, 255)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbAccessRightList
        '
        Me.lbAccessRightList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbAccessRightList.AppearanceGroup.Options.UseFont = True
        Me.lbAccessRightList.AppearanceGroup.Options.UseForeColor = True
        Me.lbAccessRightList.CustomizationFormText = "Access Right List"
        Me.lbAccessRightList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47})
        Me.lbAccessRightList.Location = New System.Drawing.Point(693, 48)
        Me.lbAccessRightList.Name = "lbAccessRightList"
        Me.lbAccessRightList.Size = New System.Drawing.Size(447, 542)
        Me.lbAccessRightList.Text = "Access Right List"
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.grdAccessRightList
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(423, 499)
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        '
        'lbAccessRightDoorTSList
        '
        Me.lbAccessRightDoorTSList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightDoorTSList.AppearanceGroup.Options.UseFont = True
        Me.lbAccessRightDoorTSList.CustomizationFormText = "Door && Time Schedule List"
        Me.lbAccessRightDoorTSList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem44})
        Me.lbAccessRightDoorTSList.Location = New System.Drawing.Point(0, 48)
        Me.lbAccessRightDoorTSList.Name = "lbAccessRightDoorTSList"
        Me.lbAccessRightDoorTSList.Size = New System.Drawing.Size(655, 542)
        Me.lbAccessRightDoorTSList.Text = "Door && Time Schedule List"
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.SplitContainerControl1
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(631, 499)
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextToControlDistance = 0
    End Sub

End Class
