Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'Do not modify or move the following method. It is required for designer compatibility.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentCard1And2Layout()
        '
        'LayoutControlItem111
        '
        Me.LayoutControlItem111.Name = "LayoutControlItem111"
        Me.LayoutControlItem111.Size = New System.Drawing.Size(1116, 23)
        Me.LayoutControlItem111.Text = "LayoutControlItem111"
        Me.LayoutControlItem111.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem111.TextToControlDistance = 0
        Me.LayoutControlItem111.TextVisible = False
        '
        'grpCardPassword1
        '
        Me.grpCardPassword1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardPassword1.AppearanceGroup.Options.UseFont = True
        Me.grpCardPassword1.CustomizationFormText = "Card ID && Password"
        Me.grpCardPassword1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCardID1, Me.lbPersonCardType1, Me.lbPersonPassword1, Me.lcRegisterCard, Me.lcReadCardByUSBUC})
        Me.grpCardPassword1.Location = New System.Drawing.Point(0, 23)
        Me.grpCardPassword1.Name = "grpCardPassword1"
        Me.grpCardPassword1.Size = New System.Drawing.Size(681, 93)
        Me.grpCardPassword1.Text = "Card && Password"
        '
        'lbPersonCardID1
        '
        Me.lbPersonCardID1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardID1.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardID1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardID1.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardID1.Control = Me.tbPersonCardNo1
        Me.lbPersonCardID1.CustomizationFormText = "LayoutControlItem7"
        Me.lbPersonCardID1.Location = New System.Drawing.Point(0, 24)
        Me.lbPersonCardID1.Name = "lbPersonCardID1"
        Me.lbPersonCardID1.Size = New System.Drawing.Size(165, 26)
        Me.lbPersonCardID1.Text = "Card No."
        Me.lbPersonCardID1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonCardType1
        '
        Me.lbPersonCardType1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardType1.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardType1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardType1.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardType1.Control = Me.cbPersonCardType1
        Me.lbPersonCardType1.CustomizationFormText = "LayoutControlItem29"
        Me.lbPersonCardType1.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCardType1.Name = "lbPersonCardType1"
        Me.lbPersonCardType1.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonCardType1.Text = "Card Type"
        Me.lbPersonCardType1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonPassword1
        '
        Me.lbPersonPassword1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPassword1.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonPassword1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPassword1.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonPassword1.Control = Me.tbPersonPassword1
        Me.lbPersonPassword1.CustomizationFormText = "LayoutControlItem10"
        Me.lbPersonPassword1.Location = New System.Drawing.Point(452, 24)
        Me.lbPersonPassword1.Name = "lbPersonPassword1"
        Me.lbPersonPassword1.Size = New System.Drawing.Size(205, 26)
        Me.lbPersonPassword1.Text = "Password"
        Me.lbPersonPassword1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lcRegisterCard
        '
        Me.lcRegisterCard.Control = Me.btnRegisterCard
        Me.lcRegisterCard.CustomizationFormText = "LayoutControlItem88"
        Me.lcRegisterCard.Location = New System.Drawing.Point(330, 24)
        Me.lcRegisterCard.MaxSize = New System.Drawing.Size(0, 26)
        Me.lcRegisterCard.MinSize = New System.Drawing.Size(103, 26)
        Me.lcRegisterCard.Name = "lcRegisterCard"
        Me.lcRegisterCard.Size = New System.Drawing.Size(122, 26)
        Me.lcRegisterCard.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcRegisterCard.Text = "lcRegisterCard"
        Me.lcRegisterCard.TextSize = New System.Drawing.Size(0, 0)
        Me.lcRegisterCard.TextToControlDistance = 0
        Me.lcRegisterCard.TextVisible = False
        Me.lcRegisterCard.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcReadCardByUSBUC
        '
        Me.lcReadCardByUSBUC.Control = Me.btReadCardByUSBUC
        Me.lcReadCardByUSBUC.CustomizationFormText = "lcReadCardByUSBUC"
        Me.lcReadCardByUSBUC.Location = New System.Drawing.Point(165, 24)
        Me.lcReadCardByUSBUC.Name = "lcReadCardByUSBUC"
        Me.lcReadCardByUSBUC.Size = New System.Drawing.Size(165, 26)
        Me.lcReadCardByUSBUC.Text = "lcReadCardByUSBUC"
        Me.lcReadCardByUSBUC.TextSize = New System.Drawing.Size(0, 0)
        Me.lcReadCardByUSBUC.TextToControlDistance = 0
        Me.lcReadCardByUSBUC.TextVisible = False
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(681, 317)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(435, 163)
        Me.EmptySpaceItem29.Text = "EmptySpaceItem29"
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBiometricMngmt1
        '
        Me.grpBiometricMngmt1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBiometricMngmt1.AppearanceGroup.Options.UseFont = True
        Me.grpBiometricMngmt1.CustomizationFormText = "Fingerprint Management"
        Me.grpBiometricMngmt1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem52, Me.LayoutControlItem77})
        Me.grpBiometricMngmt1.Location = New System.Drawing.Point(681, 480)
        Me.grpBiometricMngmt1.Name = "grpBiometricMngmt1"
        Me.grpBiometricMngmt1.Size = New System.Drawing.Size(435, 79)
        Me.grpBiometricMngmt1.Text = "Biometric Management"
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.btFingerMngmt1
        Me.LayoutControlItem52.CustomizationFormText = "LayoutControlItem52"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem52.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(132, 36)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(206, 36)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.Text = "LayoutControlItem52"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextToControlDistance = 0
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem77
        '
        Me.LayoutControlItem77.Control = Me.btIrisMngmt1
        Me.LayoutControlItem77.CustomizationFormText = "LayoutControlItem77"
        Me.LayoutControlItem77.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem77.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem77.MinSize = New System.Drawing.Size(83, 36)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(205, 36)
        Me.LayoutControlItem77.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem77.Text = "LayoutControlItem77"
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem77.TextToControlDistance = 0
        Me.LayoutControlItem77.TextVisible = False
        '
        'grpOutputGroup1
        '
        Me.grpOutputGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutputGroup1.AppearanceGroup.Options.UseFont = True
        Me.grpOutputGroup1.CustomizationFormText = "Output Group"
        Me.grpOutputGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonOutputGroup1, Me.LayoutControlItem87})
        Me.grpOutputGroup1.Location = New System.Drawing.Point(681, 116)
        Me.grpOutputGroup1.Name = "grpOutputGroup1"
        Me.grpOutputGroup1.Size = New System.Drawing.Size(435, 67)
        Me.grpOutputGroup1.Text = "Output Group"
        '
        'lbPersonOutputGroup1
        '
        Me.lbPersonOutputGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonOutputGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonOutputGroup1.Control = Me.cbPersonOutputGroup1
        Me.lbPersonOutputGroup1.CustomizationFormText = "Output Group"
        Me.lbPersonOutputGroup1.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonOutputGroup1.Name = "lbPersonOutputGroup1"
        Me.lbPersonOutputGroup1.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonOutputGroup1.Text = "Output Group"
        Me.lbPersonOutputGroup1.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.cePersonOutputGroup1
        Me.LayoutControlItem87.CustomizationFormText = "LayoutControlItem87"
        Me.LayoutControlItem87.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem87.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem87.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem87.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem87.Text = "LayoutControlItem87"
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem87.TextToControlDistance = 0
        Me.LayoutControlItem87.TextVisible = False
        '
        'grpValidDate1
        '
        Me.grpValidDate1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpValidDate1.AppearanceGroup.Options.UseFont = True
        Me.grpValidDate1.CustomizationFormText = "Valid Date"
        Me.grpValidDate1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrollmentDate1, Me.lbExpirationDate1, Me.LayoutControlItem10, Me.LayoutControlItem16})
        Me.grpValidDate1.Location = New System.Drawing.Point(681, 23)
        Me.grpValidDate1.Name = "grpValidDate1"
        Me.grpValidDate1.Size = New System.Drawing.Size(435, 93)
        Me.grpValidDate1.Text = "Valid Date"
        '
        'lbEnrollmentDate1
        '
        Me.lbEnrollmentDate1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentDate1.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentDate1.Control = Me.deEnrollmentDate1
        Me.lbEnrollmentDate1.CustomizationFormText = "LayoutControlItem32"
        Me.lbEnrollmentDate1.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrollmentDate1.Name = "lbEnrollmentDate1"
        Me.lbEnrollmentDate1.Size = New System.Drawing.Size(384, 24)
        Me.lbEnrollmentDate1.Text = "Enrollment Date"
        Me.lbEnrollmentDate1.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbExpirationDate1
        '
        Me.lbExpirationDate1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpirationDate1.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpirationDate1.Control = Me.deExpirationDate1
        Me.lbExpirationDate1.CustomizationFormText = "LayoutControlItem31"
        Me.lbExpirationDate1.Location = New System.Drawing.Point(0, 24)
        Me.lbExpirationDate1.Name = "lbExpirationDate1"
        Me.lbExpirationDate1.Size = New System.Drawing.Size(384, 26)
        Me.lbExpirationDate1.Text = "Expiration Date"
        Me.lbExpirationDate1.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ceEnrollmentDate1
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ceExpirationDate1
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(384, 24)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(27, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'tabAccessCard2
        '
        Me.tabAccessCard2.CustomizationFormText = "LayoutControlGroup27"
        Me.tabAccessCard2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpAccessRight2, Me.grpCreditFunction2, Me.grpCardMode2, Me.LayoutControlItem21, Me.grpCardPassword2, Me.EmptySpaceItem28, Me.grpOutputGroup2, Me.grpValidDate2})
        Me.tabAccessCard2.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessCard2.Name = "tabAccessCard2"
        Me.tabAccessCard2.Size = New System.Drawing.Size(1116, 559)
        Me.tabAccessCard2.Text = "Access Card #2"
        '
        'grpAccessRight2
        '
        Me.grpAccessRight2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccessRight2.AppearanceGroup.Options.UseFont = True
        Me.grpAccessRight2.CustomizationFormText = "LayoutControlGroup29"
        Me.grpAccessRight2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbAccessRight21, Me.lbAccessRight22, Me.lbAccessRight23, Me.lbAccessRightList2, Me.lbAccessRightType2, Me.lbAccessRightIndiSetup2})
        Me.grpAccessRight2.Location = New System.Drawing.Point(0, 114)
        Me.grpAccessRight2.Name = "grpAccessRight2"
        Me.grpAccessRight2.Size = New System.Drawing.Size(681, 445)
        Me.grpAccessRight2.Text = "Access Rights"
        '
        'lbAccessRight21
        '
        Me.lbAccessRight21.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight21.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbAccessRight21.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight21.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbAccessRight21.Control = Me.cbAccessRight21
        Me.lbAccessRight21.CustomizationFormText = "LayoutControlItem25"
        Me.lbAccessRight21.Location = New System.Drawing.Point(0, 30)
        Me.lbAccessRight21.Name = "lbAccessRight21"
        Me.lbAccessRight21.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight21.Text = "Access Right #1"
        Me.lbAccessRight21.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight22
        '
        Me.lbAccessRight22.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight22.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight22.Control = Me.cbAccessRight22
        Me.lbAccessRight22.CustomizationFormText = "LayoutControlItem26"
        Me.lbAccessRight22.Location = New System.Drawing.Point(0, 54)
        Me.lbAccessRight22.Name = "lbAccessRight22"
        Me.lbAccessRight22.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight22.Text = "Access Right #2"
        Me.lbAccessRight22.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight23
        '
        Me.lbAccessRight23.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight23.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight23.Control = Me.cbAccessRight23
        Me.lbAccessRight23.CustomizationFormText = "LayoutControlItem27"
        Me.lbAccessRight23.Location = New System.Drawing.Point(0, 78)
        Me.lbAccessRight23.Name = "lbAccessRight23"
        Me.lbAccessRight23.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight23.Text = "Access Right #3"
        Me.lbAccessRight23.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightList2
        '
        Me.lbAccessRightList2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightList2.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRightList2.Control = Me.grdAccessRightList2
        Me.lbAccessRightList2.CustomizationFormText = "LayoutControlItem28"
        Me.lbAccessRightList2.Location = New System.Drawing.Point(0, 102)
        Me.lbAccessRightList2.Name = "lbAccessRightList2"
        Me.lbAccessRightList2.Size = New System.Drawing.Size(657, 300)
        Me.lbAccessRightList2.Text = "Access Rights"
        Me.lbAccessRightList2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightType2
        '
        Me.lbAccessRightType2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightType2.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRightType2.Control = Me.rgAccessRightType2
        Me.lbAccessRightType2.CustomizationFormText = "Access Right Type"
        Me.lbAccessRightType2.Location = New System.Drawing.Point(0, 0)
        Me.lbAccessRightType2.MaxSize = New System.Drawing.Size(0, 30)
        Me.lbAccessRightType2.MinSize = New System.Drawing.Size(152, 30)
        Me.lbAccessRightType2.Name = "lbAccessRightType2"
        Me.lbAccessRightType2.Size = New System.Drawing.Size(537, 30)
        Me.lbAccessRightType2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbAccessRightType2.Text = "Access Right Type"
        Me.lbAccessRightType2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightIndiSetup2
        '
        Me.lbAccessRightIndiSetup2.Control = Me.btIndiAccessRight2
        Me.lbAccessRightIndiSetup2.CustomizationFormText = "LayoutControlItem1"
        Me.lbAccessRightIndiSetup2.Location = New System.Drawing.Point(537, 0)
        Me.lbAccessRightIndiSetup2.MinSize = New System.Drawing.Size(43, 26)
        Me.lbAccessRightIndiSetup2.Name = "lbAccessRightIndiSetup2"
        Me.lbAccessRightIndiSetup2.Size = New System.Drawing.Size(120, 30)
        Me.lbAccessRightIndiSetup2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbAccessRightIndiSetup2.Text = "lbAccessRightIndiSetup2"
        Me.lbAccessRightIndiSetup2.TextSize = New System.Drawing.Size(0, 0)
        Me.lbAccessRightIndiSetup2.TextToControlDistance = 0
        Me.lbAccessRightIndiSetup2.TextVisible = False
        '
        'grpCreditFunction2
        '
        Me.grpCreditFunction2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCreditFunction2.AppearanceGroup.Options.UseFont = True
        Me.grpCreditFunction2.CustomizationFormText = "LayoutControlGroup31"
        Me.grpCreditFunction2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCredit2, Me.LayoutControlItem31})
        Me.grpCreditFunction2.Location = New System.Drawing.Point(681, 181)
        Me.grpCreditFunction2.Name = "grpCreditFunction2"
        Me.grpCreditFunction2.Size = New System.Drawing.Size(435, 67)
        Me.grpCreditFunction2.Text = "Credit Function"
        '
        'lbPersonCredit2
        '
        Me.lbPersonCredit2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCredit2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCredit2.Control = Me.tbPersonCredit2
        Me.lbPersonCredit2.CustomizationFormText = "LayoutControlItem36"
        Me.lbPersonCredit2.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCredit2.Name = "lbPersonCredit2"
        Me.lbPersonCredit2.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonCredit2.Text = "Credits"
        Me.lbPersonCredit2.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cePersonCredit2
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem31"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'grpCardMode2
        '
        Me.grpCardMode2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardMode2.AppearanceGroup.Options.UseFont = True
        Me.grpCardMode2.CustomizationFormText = "LayoutControlGroup32"
        Me.grpCardMode2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCardMode2, Me.LayoutControlItem32})
        Me.grpCardMode2.Location = New System.Drawing.Point(681, 248)
        Me.grpCardMode2.Name = "grpCardMode2"
        Me.grpCardMode2.Size = New System.Drawing.Size(435, 67)
        Me.grpCardMode2.Text = "Card Mode"
        '
        'lbPersonCardMode2
        '
        Me.lbPersonCardMode2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardMode2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardMode2.Control = Me.cbPersonCardMode2
        Me.lbPersonCardMode2.CustomizationFormText = "LayoutControlItem34"
        Me.lbPersonCardMode2.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCardMode2.Name = "lbPersonCardMode2"
        Me.lbPersonCardMode2.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonCardMode2.Text = "Card Mode"
        Me.lbPersonCardMode2.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.cePersonCardMode2
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem32"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextToControlDistance = 0
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.ceAccessCardEnable2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(1116, 23)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'grpCardPassword2
        '
        Me.grpCardPassword2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardPassword2.AppearanceGroup.Options.UseFont = True
        Me.grpCardPassword2.CustomizationFormText = "LayoutControlGroup28"
        Me.grpCardPassword2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCardType2, Me.lbPersonCardID2, Me.lbPersonPassword2})
        Me.grpCardPassword2.Location = New System.Drawing.Point(0, 23)
        Me.grpCardPassword2.Name = "grpCardPassword2"
        Me.grpCardPassword2.Size = New System.Drawing.Size(681, 91)
        Me.grpCardPassword2.Text = "Card && Password"
        '
        'lbPersonCardType2
        '
        Me.lbPersonCardType2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardType2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardType2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardType2.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardType2.Control = Me.cbPersonCardType2
        Me.lbPersonCardType2.CustomizationFormText = "LayoutControlItem22"
        Me.lbPersonCardType2.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCardType2.Name = "lbPersonCardType2"
        Me.lbPersonCardType2.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonCardType2.Text = "Card Type"
        Me.lbPersonCardType2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonCardID2
        '
        Me.lbPersonCardID2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardID2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardID2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardID2.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardID2.Control = Me.tbPersonCardNo2
        Me.lbPersonCardID2.CustomizationFormText = "LayoutControlItem23"
        Me.lbPersonCardID2.Location = New System.Drawing.Point(0, 24)
        Me.lbPersonCardID2.MinSize = New System.Drawing.Size(152, 24)
        Me.lbPersonCardID2.Name = "lbPersonCardID2"
        Me.lbPersonCardID2.Size = New System.Drawing.Size(330, 24)
        Me.lbPersonCardID2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbPersonCardID2.Text = "Card No."
        Me.lbPersonCardID2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonPassword2
        '
        Me.lbPersonPassword2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPassword2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonPassword2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPassword2.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonPassword2.Control = Me.tbPersonPassword2
        Me.lbPersonPassword2.CustomizationFormText = "LayoutControlItem24"
        Me.lbPersonPassword2.Location = New System.Drawing.Point(330, 24)
        Me.lbPersonPassword2.Name = "lbPersonPassword2"
        Me.lbPersonPassword2.Size = New System.Drawing.Size(327, 24)
        Me.lbPersonPassword2.Text = "Password"
        Me.lbPersonPassword2.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(681, 315)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(435, 244)
        Me.EmptySpaceItem28.Text = "EmptySpaceItem28"
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpOutputGroup2
        '
        Me.grpOutputGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutputGroup2.AppearanceGroup.Options.UseFont = True
        Me.grpOutputGroup2.CustomizationFormText = "Output Group"
        Me.grpOutputGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonOutputGroup2, Me.LayoutControlItem33})
        Me.grpOutputGroup2.Location = New System.Drawing.Point(681, 114)
        Me.grpOutputGroup2.Name = "grpOutputGroup2"
        Me.grpOutputGroup2.Size = New System.Drawing.Size(435, 67)
        Me.grpOutputGroup2.Text = "Output Group"
        Me.grpOutputGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbPersonOutputGroup2
        '
        Me.lbPersonOutputGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonOutputGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonOutputGroup2.Control = Me.cbPersonOutputGroup2
        Me.lbPersonOutputGroup2.CustomizationFormText = "LayoutControlItem35"
        Me.lbPersonOutputGroup2.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonOutputGroup2.Name = "lbPersonOutputGroup2"
        Me.lbPersonOutputGroup2.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonOutputGroup2.Text = "Output Group"
        Me.lbPersonOutputGroup2.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.cePersonOutputGroup2
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(384, 0)
    End Sub

End Class
