Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewCard3AndAdvancedOptionLayout()
        Me.EmptySpaceItem50.CustomizationFormText = "EmptySpaceItem50"
        Me.EmptySpaceItem50.Location = New System.Drawing.Point(646, 293)
        Me.EmptySpaceItem50.MaxSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem50.MinSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem50.Name = "EmptySpaceItem50"
        Me.EmptySpaceItem50.Size = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem50.Text = "EmptySpaceItem50"
        Me.EmptySpaceItem50.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabAccessCard3New
        '
        Me.tabAccessCard3New.CustomizationFormText = "Access Card #3"
        Me.tabAccessCard3New.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem40, Me.LayoutControlItem98, Me.lbPersonCardType3New, Me.lbPersonCardID3New, Me.EmptySpaceItem47, Me.lbAccessRight31New, Me.lbAccessRight32New, Me.lbAccessRight33New, Me.lbAccessRight34New, Me.lbAccessRight35New, Me.EmptySpaceItem49, Me.lbEnrollmentDate3New, Me.lbExpirationDate3New, Me.lbPersonOutputGroup3New, Me.lbPersonCredit3New, Me.LayoutControlItem150, Me.LayoutControlItem151, Me.LayoutControlItem152, Me.LayoutControlItem153, Me.lbPersonCardMode3New, Me.LayoutControlItem154, Me.lbPersonPassword3New, Me.EmptySpaceItem61, Me.EmptySpaceItem51})
        Me.tabAccessCard3New.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessCard3New.Name = "tabAccessCard3New"
        Me.tabAccessCard3New.Size = New System.Drawing.Size(669, 414)
        Me.tabAccessCard3New.Text = "Access Card #3"
        '
        'EmptySpaceItem40
        '
        Me.EmptySpaceItem40.AllowHotTrack = False
        Me.EmptySpaceItem40.CustomizationFormText = "EmptySpaceItem40"
        Me.EmptySpaceItem40.Location = New System.Drawing.Point(0, 71)
        Me.EmptySpaceItem40.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem40.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem40.Name = "EmptySpaceItem40"
        Me.EmptySpaceItem40.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem40.Text = "EmptySpaceItem40"
        Me.EmptySpaceItem40.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem98
        '
        Me.LayoutControlItem98.Control = Me.ceAccessCardEnable3New
        Me.LayoutControlItem98.CustomizationFormText = "LayoutControlItem98"
        Me.LayoutControlItem98.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem98.Name = "LayoutControlItem98"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(669, 23)
        Me.LayoutControlItem98.Text = "LayoutControlItem98"
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem98.TextToControlDistance = 0
        Me.LayoutControlItem98.TextVisible = False
        '
        'lbPersonCardType3New
        '
        Me.lbPersonCardType3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardType3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardType3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardType3New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardType3New.Control = Me.cbPersonCardType3New
        Me.lbPersonCardType3New.CustomizationFormText = "LayoutControlItem99"
        Me.lbPersonCardType3New.Location = New System.Drawing.Point(0, 23)
        Me.lbPersonCardType3New.Name = "lbPersonCardType3New"
        Me.lbPersonCardType3New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonCardType3New.Text = "Card Type"
        Me.lbPersonCardType3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonCardID3New
        '
        Me.lbPersonCardID3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardID3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardID3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardID3New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardID3New.Control = Me.tbPersonCardNo3New
        Me.lbPersonCardID3New.CustomizationFormText = "LayoutControlItem107"
        Me.lbPersonCardID3New.Location = New System.Drawing.Point(0, 47)
        Me.lbPersonCardID3New.Name = "lbPersonCardID3New"
        Me.lbPersonCardID3New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonCardID3New.Text = "Card No."
        Me.lbPersonCardID3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem47
        '
        Me.EmptySpaceItem47.AllowHotTrack = False
        Me.EmptySpaceItem47.CustomizationFormText = "EmptySpaceItem47"
        Me.EmptySpaceItem47.Location = New System.Drawing.Point(0, 201)
        Me.EmptySpaceItem47.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem47.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem47.Name = "EmptySpaceItem47"
        Me.EmptySpaceItem47.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem47.Text = "EmptySpaceItem47"
        Me.EmptySpaceItem47.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbAccessRight31New
        '
        Me.lbAccessRight31New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight31New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbAccessRight31New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight31New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbAccessRight31New.Control = Me.cbAccessRight31New
        Me.lbAccessRight31New.CustomizationFormText = "LayoutControlItem112"
        Me.lbAccessRight31New.Location = New System.Drawing.Point(0, 81)
        Me.lbAccessRight31New.Name = "lbAccessRight31New"
        Me.lbAccessRight31New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight31New.Text = "Access Right #1"
        Me.lbAccessRight31New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight32New
        '
        Me.lbAccessRight32New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight32New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight32New.Control = Me.cbAccessRight32New
        Me.lbAccessRight32New.CustomizationFormText = "LayoutControlItem122"
        Me.lbAccessRight32New.Location = New System.Drawing.Point(0, 105)
        Me.lbAccessRight32New.Name = "lbAccessRight32New"
        Me.lbAccessRight32New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight32New.Text = "Access Right #2"
        Me.lbAccessRight32New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight33New
        '
        Me.lbAccessRight33New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight33New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight33New.Control = Me.cbAccessRight33New
        Me.lbAccessRight33New.CustomizationFormText = "LayoutControlItem123"
        Me.lbAccessRight33New.Location = New System.Drawing.Point(0, 129)
        Me.lbAccessRight33New.Name = "lbAccessRight33New"
        Me.lbAccessRight33New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight33New.Text = "Access Right #3"
        Me.lbAccessRight33New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight34New
        '
        Me.lbAccessRight34New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight34New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight34New.Control = Me.cbAccessRight34New
        Me.lbAccessRight34New.CustomizationFormText = "LayoutControlItem128"
        Me.lbAccessRight34New.Location = New System.Drawing.Point(0, 153)
        Me.lbAccessRight34New.Name = "lbAccessRight34New"
        Me.lbAccessRight34New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight34New.Text = "Access Right #4"
        Me.lbAccessRight34New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight35New
        '
        Me.lbAccessRight35New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight35New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight35New.Control = Me.cbAccessRight35New
        Me.lbAccessRight35New.CustomizationFormText = "LayoutControlItem129"
        Me.lbAccessRight35New.Location = New System.Drawing.Point(0, 177)
        Me.lbAccessRight35New.Name = "lbAccessRight35New"
        Me.lbAccessRight35New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight35New.Text = "Access Right #5"
        Me.lbAccessRight35New.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem49
        '
        Me.EmptySpaceItem49.AllowHotTrack = False
        Me.EmptySpaceItem49.CustomizationFormText = "EmptySpaceItem49"
        Me.EmptySpaceItem49.Location = New System.Drawing.Point(0, 259)
        Me.EmptySpaceItem49.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem49.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem49.Name = "EmptySpaceItem49"
        Me.EmptySpaceItem49.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem49.Text = "EmptySpaceItem49"
        Me.EmptySpaceItem49.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbEnrollmentDate3New
        '
        Me.lbEnrollmentDate3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentDate3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentDate3New.Control = Me.deEnrollmentDate3New
        Me.lbEnrollmentDate3New.CustomizationFormText = "LayoutControlItem132"
        Me.lbEnrollmentDate3New.Location = New System.Drawing.Point(0, 211)
        Me.lbEnrollmentDate3New.Name = "lbEnrollmentDate3New"
        Me.lbEnrollmentDate3New.Size = New System.Drawing.Size(646, 24)
        Me.lbEnrollmentDate3New.Text = "Enrollment Date"
        Me.lbEnrollmentDate3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbExpirationDate3New
        '
        Me.lbExpirationDate3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpirationDate3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpirationDate3New.Control = Me.deExpirationDate3New
        Me.lbExpirationDate3New.CustomizationFormText = "LayoutControlItem133"
        Me.lbExpirationDate3New.Location = New System.Drawing.Point(0, 235)
        Me.lbExpirationDate3New.Name = "lbExpirationDate3New"
        Me.lbExpirationDate3New.Size = New System.Drawing.Size(646, 24)
        Me.lbExpirationDate3New.Text = "Expiration Date"
        Me.lbExpirationDate3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonOutputGroup3New
        '
        Me.lbPersonOutputGroup3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonOutputGroup3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonOutputGroup3New.Control = Me.cbPersonOutputGroup3New
        Me.lbPersonOutputGroup3New.CustomizationFormText = "LayoutControlItem135"
        Me.lbPersonOutputGroup3New.Location = New System.Drawing.Point(0, 317)
        Me.lbPersonOutputGroup3New.Name = "lbPersonOutputGroup3New"
        Me.lbPersonOutputGroup3New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonOutputGroup3New.Text = "Output Group"
        Me.lbPersonOutputGroup3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonCredit3New
        '
        Me.lbPersonCredit3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCredit3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCredit3New.Control = Me.tbPersonCredit3New
        Me.lbPersonCredit3New.CustomizationFormText = "LayoutControlItem137"
        Me.lbPersonCredit3New.Location = New System.Drawing.Point(0, 341)
        Me.lbPersonCredit3New.Name = "lbPersonCredit3New"
        Me.lbPersonCredit3New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonCredit3New.Text = "Credits"
        Me.lbPersonCredit3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem150
        '
        Me.LayoutControlItem150.Control = Me.ceEnrollmentDate3New
        Me.LayoutControlItem150.CustomizationFormText = "LayoutControlItem150"
        Me.LayoutControlItem150.Location = New System.Drawing.Point(646, 211)
        Me.LayoutControlItem150.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem150.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem150.Name = "LayoutControlItem150"
        Me.LayoutControlItem150.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem150.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem150.Text = "LayoutControlItem150"
        Me.LayoutControlItem150.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem150.TextToControlDistance = 0
        Me.LayoutControlItem150.TextVisible = False
        '
        'LayoutControlItem151
        '
        Me.LayoutControlItem151.Control = Me.ceExpirationDate3New
        Me.LayoutControlItem151.CustomizationFormText = "LayoutControlItem151"
        Me.LayoutControlItem151.Location = New System.Drawing.Point(646, 235)
        Me.LayoutControlItem151.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem151.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem151.Name = "LayoutControlItem151"
        Me.LayoutControlItem151.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem151.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem151.Text = "LayoutControlItem151"
        Me.LayoutControlItem151.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem151.TextToControlDistance = 0
        Me.LayoutControlItem151.TextVisible = False
        '
        'LayoutControlItem152
        '
        Me.LayoutControlItem152.Control = Me.cePersonOutputGroup3New
        Me.LayoutControlItem152.CustomizationFormText = "LayoutControlItem152"
        Me.LayoutControlItem152.Location = New System.Drawing.Point(646, 317)
        Me.LayoutControlItem152.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem152.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem152.Name = "LayoutControlItem152"
        Me.LayoutControlItem152.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem152.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem152.Text = "LayoutControlItem152"
        Me.LayoutControlItem152.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem152.TextToControlDistance = 0
        Me.LayoutControlItem152.TextVisible = False
        '
        'LayoutControlItem153
        '
        Me.LayoutControlItem153.Control = Me.cePersonCredit3New
        Me.LayoutControlItem153.CustomizationFormText = "LayoutControlItem153"
        Me.LayoutControlItem153.Location = New System.Drawing.Point(646, 341)
        Me.LayoutControlItem153.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem153.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem153.Name = "LayoutControlItem153"
        Me.LayoutControlItem153.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem153.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem153.Text = "LayoutControlItem153"
        Me.LayoutControlItem153.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem153.TextToControlDistance = 0
        Me.LayoutControlItem153.TextVisible = False
        '
        'lbPersonCardMode3New
        '
        Me.lbPersonCardMode3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardMode3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardMode3New.Control = Me.cbPersonCardMode3New
        Me.lbPersonCardMode3New.CustomizationFormText = "LayoutControlItem141"
        Me.lbPersonCardMode3New.Location = New System.Drawing.Point(0, 269)
        Me.lbPersonCardMode3New.Name = "lbPersonCardMode3New"
        Me.lbPersonCardMode3New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonCardMode3New.Text = "Card Mode"
        Me.lbPersonCardMode3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem154
        '
        Me.LayoutControlItem154.Control = Me.cePersonCardMode3New
        Me.LayoutControlItem154.CustomizationFormText = "LayoutControlItem154"
        Me.LayoutControlItem154.Location = New System.Drawing.Point(646, 269)
        Me.LayoutControlItem154.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem154.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem154.Name = "LayoutControlItem154"
        Me.LayoutControlItem154.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem154.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem154.Text = "LayoutControlItem154"
        Me.LayoutControlItem154.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem154.TextToControlDistance = 0
        Me.LayoutControlItem154.TextVisible = False
        '
        'lbPersonPassword3New
        '
        Me.lbPersonPassword3New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPassword3New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonPassword3New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPassword3New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonPassword3New.Control = Me.tbPersonPassword3New
        Me.lbPersonPassword3New.CustomizationFormText = "LayoutControlItem109"
        Me.lbPersonPassword3New.Location = New System.Drawing.Point(0, 293)
        Me.lbPersonPassword3New.Name = "lbPersonPassword3New"
        Me.lbPersonPassword3New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonPassword3New.Text = "Password"
        Me.lbPersonPassword3New.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem61
        '
        Me.EmptySpaceItem61.AllowHotTrack = False
        Me.EmptySpaceItem61.CustomizationFormText = "EmptySpaceItem61"
        Me.EmptySpaceItem61.Location = New System.Drawing.Point(0, 365)
        Me.EmptySpaceItem61.Name = "EmptySpaceItem61"
        Me.EmptySpaceItem61.Size = New System.Drawing.Size(669, 49)
        Me.EmptySpaceItem61.Text = "EmptySpaceItem61"
        Me.EmptySpaceItem61.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem51
        '
        Me.EmptySpaceItem51.AllowHotTrack = False
        Me.EmptySpaceItem51.CustomizationFormText = "EmptySpaceItem51"
        Me.EmptySpaceItem51.Location = New System.Drawing.Point(646, 293)
        Me.EmptySpaceItem51.MaxSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem51.MinSize = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem51.Name = "EmptySpaceItem51"
        Me.EmptySpaceItem51.Size = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem51.Text = "EmptySpaceItem51"
        Me.EmptySpaceItem51.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabAdvancedOptionNew
        '
        Me.tabAdvancedOptionNew.CustomizationFormText = "Advanced Option"
        Me.tabAdvancedOptionNew.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem52, Me.lbPersonAccessLevelNew, Me.EmptySpaceItem53, Me.lbPersonAccessModeLevelNew, Me.lbPersonAccessPINLevelNew, Me.lbPersonAntipassbackLevelNew, Me.lbPersonAntipassbackModeLevelNew, Me.lbPersonArmDisarmLevelNew, Me.lbPersonVisitorLevelNew, Me.EmptySpaceItem54, Me.EmptySpaceItem55, Me.EmptySpaceItem56, Me.EmptySpaceItem57, Me.EmptySpaceItem58})
        Me.tabAdvancedOptionNew.Location = New System.Drawing.Point(0, 0)
        Me.tabAdvancedOptionNew.Name = "tabAdvancedOptionNew"
        Me.tabAdvancedOptionNew.Size = New System.Drawing.Size(669, 414)
        Me.tabAdvancedOptionNew.Text = "Advanced Option"
        '
        'EmptySpaceItem52
        '
        Me.EmptySpaceItem52.AllowHotTrack = False
        Me.EmptySpaceItem52.CustomizationFormText = "EmptySpaceItem52"
        Me.EmptySpaceItem52.Location = New System.Drawing.Point(0, 241)
        Me.EmptySpaceItem52.Name = "EmptySpaceItem52"
        Me.EmptySpaceItem52.Size = New System.Drawing.Size(669, 173)
        Me.EmptySpaceItem52.Text = "EmptySpaceItem52"
        Me.EmptySpaceItem52.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonAccessLevelNew
        '
        Me.lbPersonAccessLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAccessLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAccessLevelNew.Control = Me.cbPersonAccessLevelNew
        Me.lbPersonAccessLevelNew.CustomizationFormText = "Access Level"
        Me.lbPersonAccessLevelNew.Location = New System.Drawing.Point(0, 23)
        Me.lbPersonAccessLevelNew.Name = "lbPersonAccessLevelNew"
        Me.lbPersonAccessLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonAccessLevelNew.Text = "Access Level"
        Me.lbPersonAccessLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem53
        '
        Me.EmptySpaceItem53.AllowHotTrack = False
        Me.EmptySpaceItem53.CustomizationFormText = "EmptySpaceItem53"
        Me.EmptySpaceItem53.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem53.MaxSize = New System.Drawing.Size(0, 23)
        Me.EmptySpaceItem53.MinSize = New System.Drawing.Size(10, 23)
        Me.EmptySpaceItem53.Name = "EmptySpaceItem53"
        Me.EmptySpaceItem53.Size = New System.Drawing.Size(669, 23)
        Me.EmptySpaceItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem53.Text = "EmptySpaceItem53"
        Me.EmptySpaceItem53.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbPersonAccessModeLevelNew
        '
        Me.lbPersonAccessModeLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAccessModeLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAccessModeLevelNew.Control = Me.cbPersonAccessModeLevelNew
        Me.lbPersonAccessModeLevelNew.CustomizationFormText = "Access Mode Level"
        Me.lbPersonAccessModeLevelNew.Location = New System.Drawing.Point(0, 57)
        Me.lbPersonAccessModeLevelNew.Name = "lbPersonAccessModeLevelNew"
        Me.lbPersonAccessModeLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonAccessModeLevelNew.Text = "Access Mode Level"
        Me.lbPersonAccessModeLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonAccessPINLevelNew
        '
        Me.lbPersonAccessPINLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAccessPINLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAccessPINLevelNew.Control = Me.cbPersonAccessPINLevelNew
        Me.lbPersonAccessPINLevelNew.CustomizationFormText = "Access PIN Level"
        Me.lbPersonAccessPINLevelNew.Location = New System.Drawing.Point(0, 91)
        Me.lbPersonAccessPINLevelNew.Name = "lbPersonAccessPINLevelNew"
        Me.lbPersonAccessPINLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonAccessPINLevelNew.Text = "Access PIN Level"
        Me.lbPersonAccessPINLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonAntipassbackLevelNew
        '
        Me.lbPersonAntipassbackLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAntipassbackLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAntipassbackLevelNew.Control = Me.cbPersonAntipassbackLevelNew
        Me.lbPersonAntipassbackLevelNew.CustomizationFormText = "APB Level"
        Me.lbPersonAntipassbackLevelNew.Location = New System.Drawing.Point(0, 125)
        Me.lbPersonAntipassbackLevelNew.Name = "lbPersonAntipassbackLevelNew"
        Me.lbPersonAntipassbackLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonAntipassbackLevelNew.Text = "APB Level"
        Me.lbPersonAntipassbackLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonAntipassbackModeLevelNew
        '
        Me.lbPersonAntipassbackModeLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAntipassbackModeLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAntipassbackModeLevelNew.Control = Me.cbPersonAntipassbackModeLevelNew
        Me.lbPersonAntipassbackModeLevelNew.CustomizationFormText = "APB Mode Level"
        Me.lbPersonAntipassbackModeLevelNew.Location = New System.Drawing.Point(0, 149)
        Me.lbPersonAntipassbackModeLevelNew.Name = "lbPersonAntipassbackModeLevelNew"
        Me.lbPersonAntipassbackModeLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonAntipassbackModeLevelNew.Text = "APB Mode Level"
        Me.lbPersonAntipassbackModeLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonArmDisarmLevelNew
        '
        Me.lbPersonArmDisarmLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonArmDisarmLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonArmDisarmLevelNew.Control = Me.cbPersonArmDisarmLevelNew
        Me.lbPersonArmDisarmLevelNew.CustomizationFormText = "Arm/Disarm Level"
        Me.lbPersonArmDisarmLevelNew.Location = New System.Drawing.Point(0, 183)
        Me.lbPersonArmDisarmLevelNew.Name = "lbPersonArmDisarmLevelNew"
        Me.lbPersonArmDisarmLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonArmDisarmLevelNew.Text = "Arm/Disarm Level"
        Me.lbPersonArmDisarmLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonVisitorLevelNew
        '
        Me.lbPersonVisitorLevelNew.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonVisitorLevelNew.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonVisitorLevelNew.Control = Me.cbPersonVisitorLevelNew
        Me.lbPersonVisitorLevelNew.CustomizationFormText = "Visitor Level"
        Me.lbPersonVisitorLevelNew.Location = New System.Drawing.Point(0, 217)
        Me.lbPersonVisitorLevelNew.Name = "lbPersonVisitorLevelNew"
        Me.lbPersonVisitorLevelNew.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonVisitorLevelNew.Text = "Visitor Level"
        Me.lbPersonVisitorLevelNew.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem54
        '
        Me.EmptySpaceItem54.AllowHotTrack = False
        Me.EmptySpaceItem54.CustomizationFormText = "EmptySpaceItem54"
        Me.EmptySpaceItem54.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem54.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem54.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem54.Name = "EmptySpaceItem54"
        Me.EmptySpaceItem54.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem54.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem54.Text = "EmptySpaceItem54"
        Me.EmptySpaceItem54.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem55
        '
        Me.EmptySpaceItem55.AllowHotTrack = False
        Me.EmptySpaceItem55.CustomizationFormText = "EmptySpaceItem55"
        Me.EmptySpaceItem55.Location = New System.Drawing.Point(0, 81)
        Me.EmptySpaceItem55.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem55.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem55.Name = "EmptySpaceItem55"
        Me.EmptySpaceItem55.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem55.Text = "EmptySpaceItem55"
        Me.EmptySpaceItem55.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem56
        '
        Me.EmptySpaceItem56.AllowHotTrack = False
        Me.EmptySpaceItem56.CustomizationFormText = "EmptySpaceItem56"
        Me.EmptySpaceItem56.Location = New System.Drawing.Point(0, 115)
        Me.EmptySpaceItem56.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem56.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem56.Name = "EmptySpaceItem56"
        Me.EmptySpaceItem56.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem56.Text = "EmptySpaceItem56"
        Me.EmptySpaceItem56.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem57
        '
        Me.EmptySpaceItem57.AllowHotTrack = False
        Me.EmptySpaceItem57.CustomizationFormText = "EmptySpaceItem57"
        Me.EmptySpaceItem57.Location = New System.Drawing.Point(0, 173)
        Me.EmptySpaceItem57.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem57.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem57.Name = "EmptySpaceItem57"
        Me.EmptySpaceItem57.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem57.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem57.Text = "EmptySpaceItem57"
        Me.EmptySpaceItem57.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem58
        '
        Me.EmptySpaceItem58.AllowHotTrack = False
        Me.EmptySpaceItem58.CustomizationFormText = "EmptySpaceItem58"
        Me.EmptySpaceItem58.Location = New System.Drawing.Point(0, 207)
        Me.EmptySpaceItem58.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem58.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem58.Name = "EmptySpaceItem58"
        Me.EmptySpaceItem58.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem58.Text = "EmptySpaceItem58"
        Me.EmptySpaceItem58.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabDetailInfoNew
        '
        Me.tabDetailInfoNew.CustomizationFormText = "Detail Information"
    End Sub

End Class
