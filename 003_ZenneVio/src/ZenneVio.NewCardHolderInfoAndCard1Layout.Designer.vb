Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewCardHolderInfoAndCard1Layout()
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.Text = "EmptySpaceItem23"
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem85
        '
        Me.EmptySpaceItem85.AllowHotTrack = False
        Me.EmptySpaceItem85.CustomizationFormText = "EmptySpaceItem85"
        Me.EmptySpaceItem85.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem85.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem85.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem85.Name = "EmptySpaceItem85"
        Me.EmptySpaceItem85.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem85.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem85.Text = "EmptySpaceItem85"
        Me.EmptySpaceItem85.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(691, 0)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(425, 559)
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(681, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 559)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 169)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(681, 390)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btPersonSave
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(842, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btPersonNew
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(693, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btPersonDelete
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(991, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(46, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonName, Me.lbPersonID, Me.EmptySpaceItem8})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(693, 48)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'lbPersonName
        '
        Me.lbPersonName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonName.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonName.Control = Me.tbPersonName
        Me.lbPersonName.CustomizationFormText = "LayoutControlItem6"
        Me.lbPersonName.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonName.Name = "lbPersonName"
        Me.lbPersonName.Size = New System.Drawing.Size(329, 24)
        Me.lbPersonName.Text = "Name"
        Me.lbPersonName.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonID
        '
        Me.lbPersonID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonID.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonID.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonID.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonID.Control = Me.tbPersonID
        Me.lbPersonID.CustomizationFormText = "LayoutControlItem5"
        Me.lbPersonID.Location = New System.Drawing.Point(339, 0)
        Me.lbPersonID.Name = "lbPersonID"
        Me.lbPersonID.Size = New System.Drawing.Size(330, 24)
        Me.lbPersonID.Text = "ID"
        Me.lbPersonID.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(329, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabCardHolderMngtNew
        '
        Me.tabCardHolderMngtNew.CustomizationFormText = "LayoutControlGroup1"
        Me.tabCardHolderMngtNew.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9, Me.LayoutControlItem19, Me.LayoutControlItem86, Me.LayoutControlItem89, Me.tabCardHolderInfoNew, Me.grpCardholderPhotoNew, Me.tabCardholderAccessCardNew})
        Me.tabCardHolderMngtNew.Location = New System.Drawing.Point(0, 0)
        Me.tabCardHolderMngtNew.Name = "tabCardHolderMngtNew"
        Me.tabCardHolderMngtNew.Size = New System.Drawing.Size(1140, 654)
        Me.tabCardHolderMngtNew.Text = "Card Holder Management (New)"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonNameNew})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(693, 48)
        Me.LayoutControlGroup9.Text = "LayoutControlGroup9"
        Me.LayoutControlGroup9.TextVisible = False
        '
        'lbPersonNameNew
        '
        Me.lbPersonNameNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonNameNew.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonNameNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonNameNew.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonNameNew.Control = Me.tbPersonNameNew
        Me.lbPersonNameNew.CustomizationFormText = "LayoutControlItem1"
        Me.lbPersonNameNew.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonNameNew.Name = "lbPersonNameNew"
        Me.lbPersonNameNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonNameNew.Text = "Name"
        Me.lbPersonNameNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btPersonNewNew
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(693, 0)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(38, 26)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.Control = Me.btPersonSaveNew
        Me.LayoutControlItem86.CustomizationFormText = "LayoutControlItem86"
        Me.LayoutControlItem86.Location = New System.Drawing.Point(842, 0)
        Me.LayoutControlItem86.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem86.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem86.Text = "LayoutControlItem86"
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem86.TextToControlDistance = 0
        Me.LayoutControlItem86.TextVisible = False
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.btPersonDeleteNew
        Me.LayoutControlItem89.CustomizationFormText = "LayoutControlItem89"
        Me.LayoutControlItem89.Location = New System.Drawing.Point(991, 0)
        Me.LayoutControlItem89.MinSize = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(149, 48)
        Me.LayoutControlItem89.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem89.Text = "LayoutControlItem89"
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextToControlDistance = 0
        Me.LayoutControlItem89.TextVisible = False
        '
        'tabCardHolderInfoNew
        '
        Me.tabCardHolderInfoNew.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCardHolderInfoNew.AppearanceGroup.Options.UseFont = True
        Me.tabCardHolderInfoNew.CustomizationFormText = "LayoutControlGroup10"
        Me.tabCardHolderInfoNew.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonIDNew, Me.lbPersonCompanyNew, Me.lbPersonDepartmentNew, Me.lbPersonTitleNew, Me.LayoutControlItem104, Me.LayoutControlItem105, Me.LayoutControlItem106})
        Me.tabCardHolderInfoNew.Location = New System.Drawing.Point(0, 48)
        Me.tabCardHolderInfoNew.Name = "tabCardHolderInfoNew"
        Me.tabCardHolderInfoNew.Size = New System.Drawing.Size(693, 145)
        Me.tabCardHolderInfoNew.Text = "Official"
        '
        'lbPersonIDNew
        '
        Me.lbPersonIDNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonIDNew.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonIDNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonIDNew.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonIDNew.Control = Me.tbPersonIDNew
        Me.lbPersonIDNew.CustomizationFormText = "LayoutControlItem96"
        Me.lbPersonIDNew.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonIDNew.Name = "lbPersonIDNew"
        Me.lbPersonIDNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonIDNew.Text = "ID"
        Me.lbPersonIDNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonCompanyNew
        '
        Me.lbPersonCompanyNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCompanyNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCompanyNew.Control = Me.cbPersonCompanyNew
        Me.lbPersonCompanyNew.CustomizationFormText = "LayoutControlItem98"
        Me.lbPersonCompanyNew.Location = New System.Drawing.Point(0, 24)
        Me.lbPersonCompanyNew.Name = "lbPersonCompanyNew"
        Me.lbPersonCompanyNew.Size = New System.Drawing.Size(509, 26)
        Me.lbPersonCompanyNew.Text = "Company"
        Me.lbPersonCompanyNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonDepartmentNew
        '
        Me.lbPersonDepartmentNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonDepartmentNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonDepartmentNew.Control = Me.cbPersonDepartmentNew
        Me.lbPersonDepartmentNew.CustomizationFormText = "LayoutControlItem99"
        Me.lbPersonDepartmentNew.Location = New System.Drawing.Point(0, 50)
        Me.lbPersonDepartmentNew.Name = "lbPersonDepartmentNew"
        Me.lbPersonDepartmentNew.Size = New System.Drawing.Size(509, 26)
        Me.lbPersonDepartmentNew.Text = "Department"
        Me.lbPersonDepartmentNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonTitleNew
        '
        Me.lbPersonTitleNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonTitleNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonTitleNew.Control = Me.cbPersonTitleNew
        Me.lbPersonTitleNew.CustomizationFormText = "LayoutControlItem103"
        Me.lbPersonTitleNew.Location = New System.Drawing.Point(0, 76)
        Me.lbPersonTitleNew.Name = "lbPersonTitleNew"
        Me.lbPersonTitleNew.Size = New System.Drawing.Size(509, 26)
        Me.lbPersonTitleNew.Text = "Title"
        Me.lbPersonTitleNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem104
        '
        Me.LayoutControlItem104.Control = Me.btCompanyMngtNew
        Me.LayoutControlItem104.CustomizationFormText = "LayoutControlItem104"
        Me.LayoutControlItem104.Location = New System.Drawing.Point(509, 24)
        Me.LayoutControlItem104.Name = "LayoutControlItem104"
        Me.LayoutControlItem104.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem104.Text = "LayoutControlItem104"
        Me.LayoutControlItem104.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem104.TextToControlDistance = 0
        Me.LayoutControlItem104.TextVisible = False
        '
        'LayoutControlItem105
        '
        Me.LayoutControlItem105.Control = Me.btDepartmentMngtNew
        Me.LayoutControlItem105.CustomizationFormText = "LayoutControlItem105"
        Me.LayoutControlItem105.Location = New System.Drawing.Point(509, 50)
        Me.LayoutControlItem105.Name = "LayoutControlItem105"
        Me.LayoutControlItem105.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem105.Text = "LayoutControlItem105"
        Me.LayoutControlItem105.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem105.TextToControlDistance = 0
        Me.LayoutControlItem105.TextVisible = False
        '
        'LayoutControlItem106
        '
        Me.LayoutControlItem106.Control = Me.btTitleMngtNew
        Me.LayoutControlItem106.CustomizationFormText = "LayoutControlItem106"
        Me.LayoutControlItem106.Location = New System.Drawing.Point(509, 76)
        Me.LayoutControlItem106.Name = "LayoutControlItem106"
        Me.LayoutControlItem106.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem106.Text = "LayoutControlItem106"
        Me.LayoutControlItem106.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem106.TextToControlDistance = 0
        Me.LayoutControlItem106.TextVisible = False
        '
        'grpCardholderPhotoNew
        '
        Me.grpCardholderPhotoNew.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardholderPhotoNew.AppearanceGroup.Options.UseFont = True
        Me.grpCardholderPhotoNew.CustomizationFormText = "LayoutControlGroup11"
        Me.grpCardholderPhotoNew.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem97, Me.LayoutControlItem126, Me.LayoutControlItem127})
        Me.grpCardholderPhotoNew.Location = New System.Drawing.Point(693, 48)
        Me.grpCardholderPhotoNew.Name = "grpCardholderPhotoNew"
        Me.grpCardholderPhotoNew.Size = New System.Drawing.Size(447, 606)
        Me.grpCardholderPhotoNew.Text = "Photo"
        '
        'LayoutControlItem97
        '
        Me.LayoutControlItem97.Control = Me.pbPersonPhotoNew
        Me.LayoutControlItem97.CustomizationFormText = "LayoutControlItem97"
        Me.LayoutControlItem97.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem97.Name = "LayoutControlItem97"
        Me.LayoutControlItem97.Size = New System.Drawing.Size(423, 529)
        Me.LayoutControlItem97.Text = "LayoutControlItem97"
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem97.TextToControlDistance = 0
        Me.LayoutControlItem97.TextVisible = False
        '
        'LayoutControlItem126
        '
        Me.LayoutControlItem126.Control = Me.btUploadPicNew
        Me.LayoutControlItem126.CustomizationFormText = "LayoutControlItem126"
        Me.LayoutControlItem126.Location = New System.Drawing.Point(0, 529)
        Me.LayoutControlItem126.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem126.MinSize = New System.Drawing.Size(97, 34)
        Me.LayoutControlItem126.Name = "LayoutControlItem126"
        Me.LayoutControlItem126.Size = New System.Drawing.Size(212, 34)
        Me.LayoutControlItem126.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem126.Text = "LayoutControlItem126"
        Me.LayoutControlItem126.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem126.TextToControlDistance = 0
        Me.LayoutControlItem126.TextVisible = False
        '
        'LayoutControlItem127
        '
        Me.LayoutControlItem127.Control = Me.btClearPicNew
        Me.LayoutControlItem127.CustomizationFormText = "LayoutControlItem127"
        Me.LayoutControlItem127.Location = New System.Drawing.Point(212, 529)
        Me.LayoutControlItem127.MinSize = New System.Drawing.Size(87, 26)
        Me.LayoutControlItem127.Name = "LayoutControlItem127"
        Me.LayoutControlItem127.Size = New System.Drawing.Size(211, 34)
        Me.LayoutControlItem127.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem127.Text = "LayoutControlItem127"
        Me.LayoutControlItem127.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem127.TextToControlDistance = 0
        Me.LayoutControlItem127.TextVisible = False
        '
        'tabCardholderAccessCardNew
        '
        Me.tabCardholderAccessCardNew.CustomizationFormText = "TabbedControlGroup1"
        Me.tabCardholderAccessCardNew.Location = New System.Drawing.Point(0, 193)
        Me.tabCardholderAccessCardNew.Name = "tabCardholderAccessCardNew"
        Me.tabCardholderAccessCardNew.SelectedTabPage = Me.tabAccessCard1New
        Me.tabCardholderAccessCardNew.SelectedTabPageIndex = 0
        Me.tabCardholderAccessCardNew.Size = New System.Drawing.Size(693, 461)
        Me.tabCardholderAccessCardNew.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabAccessCard1New, Me.tabAccessCard2New, Me.tabAccessCard3New, Me.tabAdvancedOptionNew, Me.tabDetailInfoNew})
        Me.tabCardholderAccessCardNew.Text = "tabCardholderAccessCardNew"
        '
        'tabAccessCard1New
        '
        Me.tabAccessCard1New.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAccessCard1New.AppearanceGroup.Options.UseFont = True
        Me.tabAccessCard1New.CustomizationFormText = "LayoutControlGroup12"
        Me.tabAccessCard1New.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbAccessRight11New, Me.lbAccessRight12New, Me.lbAccessRight13New, Me.lbAccessRight14New, Me.lbAccessRight15New, Me.EmptySpaceItem30, Me.EmptySpaceItem35, Me.EmptySpaceItem36, Me.lbEnrollmentDate1New, Me.LayoutControlItem138, Me.lbExpirationDate1New, Me.LayoutControlItem117, Me.lbPersonOutputGroup1New, Me.LayoutControlItem140, Me.lbPersonCredit1New, Me.LayoutControlItem142, Me.EmptySpaceItem39, Me.LayoutControlItem124, Me.LayoutControlItem125, Me.LayoutControlItem95, Me.lbPersonCardMode1New, Me.LayoutControlItem144, Me.lbPersonCardID1New, Me.lbPersonCardType1New, Me.lbPersonPassword1New, Me.EmptySpaceItem59, Me.lcReadCardByUSBUCNew})
        Me.tabAccessCard1New.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessCard1New.Name = "tabAccessCard1New"
        Me.tabAccessCard1New.Size = New System.Drawing.Size(669, 414)
        Me.tabAccessCard1New.Text = "Access Card #1"
        '
        'lbAccessRight11New
        '
        Me.lbAccessRight11New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight11New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbAccessRight11New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight11New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbAccessRight11New.Control = Me.cbAccessRight11New
        Me.lbAccessRight11New.CustomizationFormText = "LayoutControlItem112"
        Me.lbAccessRight11New.Location = New System.Drawing.Point(0, 83)
        Me.lbAccessRight11New.Name = "lbAccessRight11New"
        Me.lbAccessRight11New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight11New.Text = "Access Right #1"
        Me.lbAccessRight11New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight12New
        '
        Me.lbAccessRight12New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight12New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight12New.Control = Me.cbAccessRight12New
        Me.lbAccessRight12New.CustomizationFormText = "LayoutControlItem113"
        Me.lbAccessRight12New.Location = New System.Drawing.Point(0, 107)
        Me.lbAccessRight12New.Name = "lbAccessRight12New"
        Me.lbAccessRight12New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight12New.Text = "Access Right #2"
        Me.lbAccessRight12New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight13New
        '
        Me.lbAccessRight13New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight13New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight13New.Control = Me.cbAccessRight13New
        Me.lbAccessRight13New.CustomizationFormText = "LayoutControlItem114"
        Me.lbAccessRight13New.Location = New System.Drawing.Point(0, 131)
        Me.lbAccessRight13New.Name = "lbAccessRight13New"
        Me.lbAccessRight13New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight13New.Text = "Access Right #3"
        Me.lbAccessRight13New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight14New
        '
        Me.lbAccessRight14New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight14New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight14New.Control = Me.cbAccessRight14New
        Me.lbAccessRight14New.CustomizationFormText = "LayoutControlItem115"
        Me.lbAccessRight14New.Location = New System.Drawing.Point(0, 155)
        Me.lbAccessRight14New.Name = "lbAccessRight14New"
        Me.lbAccessRight14New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight14New.Text = "Access Right #4"
        Me.lbAccessRight14New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight15New
        '
        Me.lbAccessRight15New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight15New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight15New.Control = Me.cbAccessRight15New
        Me.lbAccessRight15New.CustomizationFormText = "LayoutControlItem116"
        Me.lbAccessRight15New.Location = New System.Drawing.Point(0, 179)
        Me.lbAccessRight15New.Name = "lbAccessRight15New"
        Me.lbAccessRight15New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight15New.Text = "Access Right #5"
        Me.lbAccessRight15New.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(0, 203)
        Me.EmptySpaceItem30.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem30.Text = "EmptySpaceItem30"
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.AllowHotTrack = False
        Me.EmptySpaceItem35.CustomizationFormText = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(0, 367)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(669, 13)
        Me.EmptySpaceItem35.Text = "EmptySpaceItem35"
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem36
        '
        Me.EmptySpaceItem36.AllowHotTrack = False
        Me.EmptySpaceItem36.CustomizationFormText = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(0, 73)
        Me.EmptySpaceItem36.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem36.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem36.Text = "EmptySpaceItem36"
        Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbEnrollmentDate1New
        '
        Me.lbEnrollmentDate1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentDate1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentDate1New.Control = Me.deEnrollmentDate1New
        Me.lbEnrollmentDate1New.CustomizationFormText = "LayoutControlItem122"
        Me.lbEnrollmentDate1New.Location = New System.Drawing.Point(0, 213)
        Me.lbEnrollmentDate1New.Name = "lbEnrollmentDate1New"
        Me.lbEnrollmentDate1New.Size = New System.Drawing.Size(646, 24)
        Me.lbEnrollmentDate1New.Text = "Enrollment Date"
        Me.lbEnrollmentDate1New.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem138
        '
        Me.LayoutControlItem138.Control = Me.ceEnrollmentDate1New
        Me.LayoutControlItem138.CustomizationFormText = "LayoutControlItem138"
        Me.LayoutControlItem138.Location = New System.Drawing.Point(646, 213)
        Me.LayoutControlItem138.MaxSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem138.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem138.Name = "LayoutControlItem138"
        Me.LayoutControlItem138.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem138.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem138.Text = "LayoutControlItem138"
        Me.LayoutControlItem138.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem138.TextToControlDistance = 0
        Me.LayoutControlItem138.TextVisible = False
        '
        'lbExpirationDate1New
        '
        Me.lbExpirationDate1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpirationDate1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpirationDate1New.Control = Me.deExpirationDate1New
        Me.lbExpirationDate1New.CustomizationFormText = "LayoutControlItem123"
        Me.lbExpirationDate1New.Location = New System.Drawing.Point(0, 237)
        Me.lbExpirationDate1New.Name = "lbExpirationDate1New"
        Me.lbExpirationDate1New.Size = New System.Drawing.Size(646, 24)
        Me.lbExpirationDate1New.Text = "Expiration Date"
        Me.lbExpirationDate1New.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem117
        '
        Me.LayoutControlItem117.Control = Me.ceExpirationDate1New
    End Sub

End Class
