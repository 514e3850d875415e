Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports CyteTecon

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentCardHolderInfoAndCard1Layout()
        ' 
        ' tcgCardholder
        ' 
        Me.tcgCardholder.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCardholder.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tcgCardholder.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgCardholder.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.tcgCardholder.CustomizationFormText = "tcgCardHolder"
        Me.tcgCardholder.Location = New System.Drawing.Point(0, 48)
        Me.tcgCardholder.Name = "tcgCardholder"
        Me.tcgCardholder.SelectedTabPage = Me.tabCardHolderInfo
        Me.tcgCardholder.SelectedTabPageIndex = 0
        Me.tcgCardholder.Size = New System.Drawing.Size(1140, 606)
        Me.tcgCardholder.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabCardHolderInfo, Me.tabAccessCard1, Me.tabAccessCard2, Me.tabAccessCard3, Me.tabAdvancedOption})
        Me.tcgCardholder.Text = "tcgCardholder"
        '
        'tabCardHolderInfo
        '
        Me.tabCardHolderInfo.CustomizationFormText = "LayoutControlGroup12"
        Me.tabCardHolderInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpCardholderOfficial, Me.grpCardholderPrivate, Me.grpCardholderPhoto})
        Me.tabCardHolderInfo.Location = New System.Drawing.Point(0, 0)
        Me.tabCardHolderInfo.Name = "tabCardHolderInfo"
        Me.tabCardHolderInfo.Size = New System.Drawing.Size(1116, 559)
        Me.tabCardHolderInfo.Text = "Card Holder's Informations"
        '
        'grpCardholderOfficial
        '
        Me.grpCardholderOfficial.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardholderOfficial.AppearanceGroup.Options.UseFont = True
        Me.grpCardholderOfficial.CustomizationFormText = "Official"
        Me.grpCardholderOfficial.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCompany, Me.LayoutControlItem79, Me.lbPersonDepartment, Me.LayoutControlItem118, Me.lbPersonTitle, Me.LayoutControlItem119})
        Me.grpCardholderOfficial.Location = New System.Drawing.Point(0, 0)
        Me.grpCardholderOfficial.Name = "grpCardholderOfficial"
        Me.grpCardholderOfficial.Size = New System.Drawing.Size(681, 121)
        Me.grpCardholderOfficial.Text = "Official"
        '
        'lbPersonCompany
        '
        Me.lbPersonCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCompany.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCompany.Control = Me.cbPersonCompany
        Me.lbPersonCompany.CustomizationFormText = "LayoutControlItem20"
        Me.lbPersonCompany.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCompany.Name = "lbPersonCompany"
        Me.lbPersonCompany.Size = New System.Drawing.Size(537, 26)
        Me.lbPersonCompany.Text = "Company"
        Me.lbPersonCompany.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem79
        '
        Me.LayoutControlItem79.Control = Me.btCompanyMngt
        Me.LayoutControlItem79.CustomizationFormText = "LayoutControlItem79"
        Me.LayoutControlItem79.Location = New System.Drawing.Point(537, 0)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem79.Text = "LayoutControlItem79"
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem79.TextToControlDistance = 0
        Me.LayoutControlItem79.TextVisible = False
        '
        'lbPersonDepartment
        '
        Me.lbPersonDepartment.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonDepartment.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonDepartment.Control = Me.cbPersonDepartment
        Me.lbPersonDepartment.CustomizationFormText = "LayoutControlItem21"
        Me.lbPersonDepartment.Location = New System.Drawing.Point(0, 26)
        Me.lbPersonDepartment.Name = "lbPersonDepartment"
        Me.lbPersonDepartment.Size = New System.Drawing.Size(537, 26)
        Me.lbPersonDepartment.Text = "Department"
        Me.lbPersonDepartment.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem118
        '
        Me.LayoutControlItem118.Control = Me.btDepartmentMngt
        Me.LayoutControlItem118.CustomizationFormText = "LayoutControlItem118"
        Me.LayoutControlItem118.Location = New System.Drawing.Point(537, 26)
        Me.LayoutControlItem118.Name = "LayoutControlItem118"
        Me.LayoutControlItem118.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem118.Text = "LayoutControlItem118"
        Me.LayoutControlItem118.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem118.TextToControlDistance = 0
        Me.LayoutControlItem118.TextVisible = False
        '
        'lbPersonTitle
        '
        Me.lbPersonTitle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTitle.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTitle.Control = Me.cbPersonTitle
        Me.lbPersonTitle.CustomizationFormText = "LayoutControlItem22"
        Me.lbPersonTitle.Location = New System.Drawing.Point(0, 52)
        Me.lbPersonTitle.Name = "lbPersonTitle"
        Me.lbPersonTitle.Size = New System.Drawing.Size(537, 26)
        Me.lbPersonTitle.Text = "Title"
        Me.lbPersonTitle.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem119
        '
        Me.LayoutControlItem119.Control = Me.btTitleMngt
        Me.LayoutControlItem119.CustomizationFormText = "LayoutControlItem119"
        Me.LayoutControlItem119.Location = New System.Drawing.Point(537, 52)
        Me.LayoutControlItem119.Name = "LayoutControlItem119"
        Me.LayoutControlItem119.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem119.Text = "LayoutControlItem119"
        Me.LayoutControlItem119.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem119.TextToControlDistance = 0
        Me.LayoutControlItem119.TextVisible = False
        '
        'grpCardholderPrivate
        '
        Me.grpCardholderPrivate.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardholderPrivate.AppearanceGroup.Options.UseFont = True
        Me.grpCardholderPrivate.CustomizationFormText = "Private"
        Me.grpCardholderPrivate.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonTel1, Me.lbPersonTel2, Me.lbPersonAddress, Me.EmptySpaceItem18, Me.lbPersonPlateNo, Me.lbSocialNo, Me.EmptySpaceItem6, Me.lbETC, Me.EmptySpaceItem11, Me.lbPersonMemo, Me.EmptySpaceItem13, Me.lbPersonEmail, Me.lbPersonTel3, Me.lbRegistrationDate})
        Me.grpCardholderPrivate.Location = New System.Drawing.Point(0, 121)
        Me.grpCardholderPrivate.Name = "grpCardholderPrivate"
        Me.grpCardholderPrivate.Size = New System.Drawing.Size(681, 438)
        Me.grpCardholderPrivate.Text = "Private"
        '
        'lbPersonTel1
        '
        Me.lbPersonTel1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTel1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTel1.Control = Me.tbPersonTel1
        Me.lbPersonTel1.CustomizationFormText = "LayoutControlItem24"
        Me.lbPersonTel1.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonTel1.Name = "lbPersonTel1"
        Me.lbPersonTel1.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonTel1.Text = "Phone(Mobile)"
        Me.lbPersonTel1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonTel2
        '
        Me.lbPersonTel2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTel2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTel2.Control = Me.tbPersonTel2
        Me.lbPersonTel2.CustomizationFormText = "LayoutControlItem25"
        Me.lbPersonTel2.Location = New System.Drawing.Point(0, 24)
        Me.lbPersonTel2.Name = "lbPersonTel2"
        Me.lbPersonTel2.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonTel2.Text = "Phone(Home)"
        Me.lbPersonTel2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonAddress
        '
        Me.lbPersonAddress.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAddress.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAddress.Control = Me.tbPersonNationality
        Me.lbPersonAddress.CustomizationFormText = "LayoutControlItem27"
        Me.lbPersonAddress.Location = New System.Drawing.Point(0, 48)
        Me.lbPersonAddress.Name = "lbPersonAddress"
        Me.lbPersonAddress.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonAddress.Text = "Address"
        Me.lbPersonAddress.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonPlateNo
        '
        Me.lbPersonPlateNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPlateNo.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPlateNo.Control = Me.tbPersonPlateNo
        Me.lbPersonPlateNo.CustomizationFormText = "LayoutControlItem26"
        Me.lbPersonPlateNo.Location = New System.Drawing.Point(0, 140)
        Me.lbPersonPlateNo.Name = "lbPersonPlateNo"
        Me.lbPersonPlateNo.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonPlateNo.Text = "Vehicle No."
        Me.lbPersonPlateNo.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbSocialNo
        '
        Me.lbSocialNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSocialNo.AppearanceItemCaption.Options.UseFont = True
        Me.lbSocialNo.Control = Me.tbPersonSocialNo
        Me.lbSocialNo.CustomizationFormText = "Social No."
        Me.lbSocialNo.Location = New System.Drawing.Point(0, 164)
        Me.lbSocialNo.Name = "lbSocialNo"
        Me.lbSocialNo.Size = New System.Drawing.Size(657, 24)
        Me.lbSocialNo.Text = "Social No."
        Me.lbSocialNo.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbETC
        '
        Me.lbETC.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbETC.AppearanceItemCaption.Options.UseFont = True
        Me.lbETC.Control = Me.tbPersonETC
        Me.lbETC.CustomizationFormText = "ETC."
        Me.lbETC.Location = New System.Drawing.Point(0, 198)
        Me.lbETC.Name = "lbETC"
        Me.lbETC.Size = New System.Drawing.Size(657, 24)
        Me.lbETC.Text = "ETC."
        Me.lbETC.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonMemo
        '
        Me.lbPersonMemo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonMemo.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonMemo.Control = Me.tbPersonMemo
        Me.lbPersonMemo.CustomizationFormText = "LayoutControlItem28"
        Me.lbPersonMemo.Location = New System.Drawing.Point(0, 256)
        Me.lbPersonMemo.Name = "lbPersonMemo"
        Me.lbPersonMemo.Size = New System.Drawing.Size(657, 139)
        Me.lbPersonMemo.Text = "Memo"
        Me.lbPersonMemo.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonEmail
        '
        Me.lbPersonEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonEmail.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonEmail.Control = Me.tbPersonEmail
        Me.lbPersonEmail.CustomizationFormText = "LayoutControlItem23"
        Me.lbPersonEmail.Location = New System.Drawing.Point(0, 82)
        Me.lbPersonEmail.Name = "lbPersonEmail"
        Me.lbPersonEmail.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonEmail.Text = "Email"
        Me.lbPersonEmail.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonTel3
        '
        Me.lbPersonTel3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTel3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTel3.Control = Me.tbPersonTel3
        Me.lbPersonTel3.CustomizationFormText = "Office Phone"
        Me.lbPersonTel3.Location = New System.Drawing.Point(0, 106)
        Me.lbPersonTel3.Name = "lbPersonTel3"
        Me.lbPersonTel3.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonTel3.Text = "Phone(Office)"
        Me.lbPersonTel3.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbRegistrationDate
        '
        Me.lbRegistrationDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRegistrationDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbRegistrationDate.Control = Me.deRegistrationDate
        Me.lbRegistrationDate.CustomizationFormText = "Registration Date"
        Me.lbRegistrationDate.Location = New System.Drawing.Point(0, 222)
        Me.lbRegistrationDate.Name = "lbRegistrationDate"
        Me.lbRegistrationDate.Size = New System.Drawing.Size(657, 24)
        Me.lbRegistrationDate.Text = "Registration Date"
        Me.lbRegistrationDate.TextSize = New System.Drawing.Size(95, 13)
        '
        'grpCardholderPhoto
        '
        Me.grpCardholderPhoto.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardholderPhoto.AppearanceGroup.Options.UseFont = True
        Me.grpCardholderPhoto.CustomizationFormText = "Photo"
        Me.grpCardholderPhoto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem120, Me.LayoutControlItem121})
        Me.grpCardholderPhoto.Location = New System.Drawing.Point(681, 0)
        Me.grpCardholderPhoto.Name = "grpCardholderPhoto"
        Me.grpCardholderPhoto.Size = New System.Drawing.Size(435, 559)
        Me.grpCardholderPhoto.Text = "Photo"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.pbPersonPhoto
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(411, 480)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem120
        '
        Me.LayoutControlItem120.Control = Me.btUploadPic
        Me.LayoutControlItem120.CustomizationFormText = "LayoutControlItem120"
        Me.LayoutControlItem120.Location = New System.Drawing.Point(0, 480)
        Me.LayoutControlItem120.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem120.MinSize = New System.Drawing.Size(97, 36)
        Me.LayoutControlItem120.Name = "LayoutControlItem120"
        Me.LayoutControlItem120.Size = New System.Drawing.Size(206, 36)
        Me.LayoutControlItem120.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem120.Text = "LayoutControlItem120"
        Me.LayoutControlItem120.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem120.TextToControlDistance = 0
        Me.LayoutControlItem120.TextVisible = False
        '
        'LayoutControlItem121
        '
        Me.LayoutControlItem121.Control = Me.btClearPic
        Me.LayoutControlItem121.CustomizationFormText = "LayoutControlItem121"
        Me.LayoutControlItem121.Location = New System.Drawing.Point(206, 480)
        Me.LayoutControlItem121.MinSize = New System.Drawing.Size(87, 26)
        Me.LayoutControlItem121.Name = "LayoutControlItem121"
        Me.LayoutControlItem121.Size = New System.Drawing.Size(205, 36)
        Me.LayoutControlItem121.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem121.Text = "LayoutControlItem121"
        Me.LayoutControlItem121.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem121.TextToControlDistance = 0
        Me.LayoutControlItem121.TextVisible = False
        '
        'tabAccessCard1
        '
        Me.tabAccessCard1.CustomizationFormText = "LayoutControlGroup11"
        Me.tabAccessCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpAccessRight1, Me.grpCreditFunction1, Me.grpCardMode1, Me.LayoutControlItem111, Me.grpCardPassword1, Me.EmptySpaceItem29, Me.grpBiometricMngmt1, Me.grpOutputGroup1, Me.grpValidDate1})
        Me.tabAccessCard1.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessCard1.Name = "tabAccessCard1"
        Me.tabAccessCard1.Size = New System.Drawing.Size(1116, 559)
        Me.tabAccessCard1.Text = "Access Card #1"
        '
        'grpAccessRight1
        '
        Me.grpAccessRight1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccessRight1.AppearanceGroup.Options.UseFont = True
        Me.grpAccessRight1.CustomizationFormText = "Access Rights"
        Me.grpAccessRight1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbAccessRight11, Me.lbAccessRight12, Me.lbAccessRightList1, Me.lbAccessRight13, Me.lbAccessRightType1, Me.lbAccessRightIndiSetup1})
        Me.grpAccessRight1.Location = New System.Drawing.Point(0, 116)
        Me.grpAccessRight1.Name = "grpAccessRight1"
        Me.grpAccessRight1.Size = New System.Drawing.Size(681, 443)
        Me.grpAccessRight1.Text = "Access Rights"
        '
        'lbAccessRight11
        '
        Me.lbAccessRight11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight11.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbAccessRight11.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight11.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbAccessRight11.Control = Me.cbAccessRight11
        Me.lbAccessRight11.CustomizationFormText = "LayoutControlItem16"
        Me.lbAccessRight11.Location = New System.Drawing.Point(0, 30)
        Me.lbAccessRight11.Name = "lbAccessRight11"
        Me.lbAccessRight11.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight11.Text = "Access Right #1"
        Me.lbAccessRight11.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight12
        '
        Me.lbAccessRight12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight12.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight12.Control = Me.cbAccessRight12
        Me.lbAccessRight12.CustomizationFormText = "LayoutControlItem17"
        Me.lbAccessRight12.Location = New System.Drawing.Point(0, 54)
        Me.lbAccessRight12.Name = "lbAccessRight12"
        Me.lbAccessRight12.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight12.Text = "Access Right #2"
        Me.lbAccessRight12.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightList1
        '
        Me.lbAccessRightList1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightList1.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRightList1.Control = Me.grdAccessRightList1
        Me.lbAccessRightList1.CustomizationFormText = "Access Rights"
        Me.lbAccessRightList1.Location = New System.Drawing.Point(0, 102)
        Me.lbAccessRightList1.Name = "lbAccessRightList1"
        Me.lbAccessRightList1.Size = New System.Drawing.Size(657, 298)
        Me.lbAccessRightList1.Text = "Access Rights"
        Me.lbAccessRightList1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight13
        '
        Me.lbAccessRight13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight13.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight13.Control = Me.cbAccessRight13
        Me.lbAccessRight13.CustomizationFormText = "LayoutControlItem5"
        Me.lbAccessRight13.Location = New System.Drawing.Point(0, 78)
        Me.lbAccessRight13.Name = "lbAccessRight13"
        Me.lbAccessRight13.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight13.Text = "Access Right #3"
        Me.lbAccessRight13.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightType1
        '
        Me.lbAccessRightType1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightType1.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRightType1.Control = Me.rgAccessRightType1
        Me.lbAccessRightType1.CustomizationFormText = "LayoutControlItem19"
        Me.lbAccessRightType1.Location = New System.Drawing.Point(0, 0)
        Me.lbAccessRightType1.MaxSize = New System.Drawing.Size(0, 30)
        Me.lbAccessRightType1.MinSize = New System.Drawing.Size(152, 30)
        Me.lbAccessRightType1.Name = "lbAccessRightType1"
        Me.lbAccessRightType1.Size = New System.Drawing.Size(537, 30)
        Me.lbAccessRightType1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbAccessRightType1.Text = "Access Right Type"
        Me.lbAccessRightType1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightIndiSetup1
        '
        Me.lbAccessRightIndiSetup1.Control = Me.btIndiAccessRight1
        Me.lbAccessRightIndiSetup1.CustomizationFormText = "LayoutControlItem86"
        Me.lbAccessRightIndiSetup1.Location = New System.Drawing.Point(537, 0)
        Me.lbAccessRightIndiSetup1.MinSize = New System.Drawing.Size(43, 26)
        Me.lbAccessRightIndiSetup1.Name = "lbAccessRightIndiSetup1"
        Me.lbAccessRightIndiSetup1.Size = New System.Drawing.Size(120, 30)
        Me.lbAccessRightIndiSetup1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbAccessRightIndiSetup1.Text = "lbAccessRightIndiSetup1"
        Me.lbAccessRightIndiSetup1.TextSize = New System.Drawing.Size(0, 0)
        Me.lbAccessRightIndiSetup1.TextToControlDistance = 0
        Me.lbAccessRightIndiSetup1.TextVisible = False
        '
        'grpCreditFunction1
        '
        Me.grpCreditFunction1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCreditFunction1.AppearanceGroup.Options.UseFont = True
        Me.grpCreditFunction1.CustomizationFormText = "LayoutControlGroup23"
        Me.grpCreditFunction1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCredit1, Me.LayoutControlItem17})
        Me.grpCreditFunction1.Location = New System.Drawing.Point(681, 183)
        Me.grpCreditFunction1.Name = "grpCreditFunction1"
        Me.grpCreditFunction1.Size = New System.Drawing.Size(435, 67)
        Me.grpCreditFunction1.Text = "Credit Function"
        '
        'lbPersonCredit1
        '
        Me.lbPersonCredit1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCredit1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCredit1.Control = Me.tbPersonCredit1
        Me.lbPersonCredit1.CustomizationFormText = "LayoutControlItem18"
        Me.lbPersonCredit1.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCredit1.Name = "lbPersonCredit1"
        Me.lbPersonCredit1.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonCredit1.Text = "Credits"
        Me.lbPersonCredit1.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cePersonCredit1
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'grpCardMode1
        '
        Me.grpCardMode1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardMode1.AppearanceGroup.Options.UseFont = True
        Me.grpCardMode1.CustomizationFormText = "LayoutControlGroup24"
        Me.grpCardMode1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCardMode1, Me.LayoutControlItem20})
        Me.grpCardMode1.Location = New System.Drawing.Point(681, 250)
        Me.grpCardMode1.Name = "grpCardMode1"
        Me.grpCardMode1.Size = New System.Drawing.Size(435, 67)
        Me.grpCardMode1.Text = "Card Mode"
        '
        'lbPersonCardMode1
        '
        Me.lbPersonCardMode1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardMode1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardMode1.Control = Me.cbPersonCardMode1
        Me.lbPersonCardMode1.CustomizationFormText = "LayoutControlItem30"
        Me.lbPersonCardMode1.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCardMode1.Name = "lbPersonCardMode1"
        Me.lbPersonCardMode1.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonCardMode1.Text = "Card Mode"
        Me.lbPersonCardMode1.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cePersonCardMode1
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem111
        '
        Me.LayoutControlItem111.Control = Me.ceAccessCardEnable1
        Me.LayoutControlItem111.CustomizationFormText = "LayoutControlItem111"
        Me.LayoutControlItem111.Location = New System.Drawing.Point(0, 0)
    End Sub
End Class
