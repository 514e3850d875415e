Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewCard1And2Layout()
        'LayoutControlItem117
        Me.LayoutControlItem117.CustomizationFormText = "LayoutControlItem117"
        Me.LayoutControlItem117.Location = New System.Drawing.Point(646, 237)
        Me.LayoutControlItem117.MaxSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem117.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem117.Name = "LayoutControlItem117"
        Me.LayoutControlItem117.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem117.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem117.Text = "LayoutControlItem117"
        Me.LayoutControlItem117.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem117.TextToControlDistance = 0
        Me.LayoutControlItem117.TextVisible = False
        'lbPersonOutputGroup1New
        Me.lbPersonOutputGroup1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonOutputGroup1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonOutputGroup1New.Control = Me.cbPersonOutputGroup1New
        Me.lbPersonOutputGroup1New.CustomizationFormText = "Output Group"
        Me.lbPersonOutputGroup1New.Location = New System.Drawing.Point(0, 319)
        Me.lbPersonOutputGroup1New.Name = "lbPersonOutputGroup1New"
        Me.lbPersonOutputGroup1New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonOutputGroup1New.Text = "Output Group"
        Me.lbPersonOutputGroup1New.TextSize = New System.Drawing.Size(95, 13)
        'LayoutControlItem140
        Me.LayoutControlItem140.Control = Me.cePersonOutputGroup1New
        Me.LayoutControlItem140.CustomizationFormText = "LayoutControlItem140"
        Me.LayoutControlItem140.Location = New System.Drawing.Point(646, 319)
        Me.LayoutControlItem140.MaxSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem140.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem140.Name = "LayoutControlItem140"
        Me.LayoutControlItem140.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem140.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem140.Text = "LayoutControlItem140"
        Me.LayoutControlItem140.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem140.TextToControlDistance = 0
        Me.LayoutControlItem140.TextVisible = False
        'lbPersonCredit1New
        Me.lbPersonCredit1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCredit1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCredit1New.Control = Me.tbPersonCredit1New
        Me.lbPersonCredit1New.CustomizationFormText = "Credits"
        Me.lbPersonCredit1New.Location = New System.Drawing.Point(0, 343)
        Me.lbPersonCredit1New.Name = "lbPersonCredit1New"
        Me.lbPersonCredit1New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonCredit1New.Text = "Credits"
        Me.lbPersonCredit1New.TextSize = New System.Drawing.Size(95, 13)
        'LayoutControlItem142
        Me.LayoutControlItem142.Control = Me.cePersonCredit1New
        Me.LayoutControlItem142.CustomizationFormText = "LayoutControlItem142"
        Me.LayoutControlItem142.Location = New System.Drawing.Point(646, 343)
        Me.LayoutControlItem142.MaxSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem142.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem142.Name = "LayoutControlItem142"
        Me.LayoutControlItem142.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem142.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem142.Text = "LayoutControlItem142"
        Me.LayoutControlItem142.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem142.TextToControlDistance = 0
        Me.LayoutControlItem142.TextVisible = False
        'EmptySpaceItem39
        Me.EmptySpaceItem39.AllowHotTrack = False
        Me.EmptySpaceItem39.CustomizationFormText = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Location = New System.Drawing.Point(0, 261)
        Me.EmptySpaceItem39.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem39.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem39.Name = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem39.Text = "EmptySpaceItem39"
        Me.EmptySpaceItem39.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem124
        Me.LayoutControlItem124.Control = Me.btFingerMngmt1New
        Me.LayoutControlItem124.CustomizationFormText = "LayoutControlItem124"
        Me.LayoutControlItem124.Location = New System.Drawing.Point(0, 380)
        Me.LayoutControlItem124.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem124.MinSize = New System.Drawing.Size(155, 34)
        Me.LayoutControlItem124.Name = "LayoutControlItem124"
        Me.LayoutControlItem124.Size = New System.Drawing.Size(334, 34)
        Me.LayoutControlItem124.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem124.Text = "LayoutControlItem124"
        Me.LayoutControlItem124.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem124.TextToControlDistance = 0
        Me.LayoutControlItem124.TextVisible = False
        'LayoutControlItem125
        Me.LayoutControlItem125.Control = Me.btIrisMngmt1New
        Me.LayoutControlItem125.CustomizationFormText = "LayoutControlItem125"
        Me.LayoutControlItem125.Location = New System.Drawing.Point(334, 380)
        Me.LayoutControlItem125.MinSize = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem125.Name = "LayoutControlItem125"
        Me.LayoutControlItem125.Size = New System.Drawing.Size(335, 34)
        Me.LayoutControlItem125.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem125.Text = "LayoutControlItem125"
        Me.LayoutControlItem125.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem125.TextToControlDistance = 0
        Me.LayoutControlItem125.TextVisible = False
        'LayoutControlItem95
        Me.LayoutControlItem95.Control = Me.ceAccessCardEnable1New
        Me.LayoutControlItem95.CustomizationFormText = "LayoutControlItem95"
        Me.LayoutControlItem95.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem95.Name = "LayoutControlItem95"
        Me.LayoutControlItem95.Size = New System.Drawing.Size(669, 23)
        Me.LayoutControlItem95.Text = "LayoutControlItem95"
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem95.TextToControlDistance = 0
        Me.LayoutControlItem95.TextVisible = False
        'lbPersonCardMode1New
        Me.lbPersonCardMode1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardMode1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardMode1New.Control = Me.cbPersonCardMode1New
        Me.lbPersonCardMode1New.CustomizationFormText = "Card Mode"
        Me.lbPersonCardMode1New.Location = New System.Drawing.Point(0, 271)
        Me.lbPersonCardMode1New.Name = "lbPersonCardMode1New"
        Me.lbPersonCardMode1New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonCardMode1New.Text = "Card Mode"
        Me.lbPersonCardMode1New.TextSize = New System.Drawing.Size(95, 13)
        'LayoutControlItem144
        Me.LayoutControlItem144.Control = Me.cePersonCardMode1New
        Me.LayoutControlItem144.CustomizationFormText = "LayoutControlItem144"
        Me.LayoutControlItem144.Location = New System.Drawing.Point(646, 271)
        Me.LayoutControlItem144.MaxSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem144.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem144.Name = "LayoutControlItem144"
        Me.LayoutControlItem144.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem144.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem144.Text = "LayoutControlItem144"
        Me.LayoutControlItem144.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem144.TextToControlDistance = 0
        Me.LayoutControlItem144.TextVisible = False
        'lbPersonCardID1New
        Me.lbPersonCardID1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardID1New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardID1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardID1New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardID1New.Control = Me.tbPersonCardNo1New
        Me.lbPersonCardID1New.CustomizationFormText = "LayoutControlItem108"
        Me.lbPersonCardID1New.Location = New System.Drawing.Point(0, 47)
        Me.lbPersonCardID1New.Name = "lbPersonCardID1New"
        Me.lbPersonCardID1New.Size = New System.Drawing.Size(509, 26)
        Me.lbPersonCardID1New.Text = "Card No."
        Me.lbPersonCardID1New.TextSize = New System.Drawing.Size(95, 13)
        'lbPersonCardType1New
        Me.lbPersonCardType1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardType1New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardType1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardType1New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardType1New.Control = Me.cbPersonCardType1New
        Me.lbPersonCardType1New.CustomizationFormText = "LayoutControlItem107"
        Me.lbPersonCardType1New.Location = New System.Drawing.Point(0, 23)
        Me.lbPersonCardType1New.Name = "lbPersonCardType1New"
        Me.lbPersonCardType1New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonCardType1New.Text = "Card Type"
        Me.lbPersonCardType1New.TextSize = New System.Drawing.Size(95, 13)
        'lbPersonPassword1New
        Me.lbPersonPassword1New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPassword1New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonPassword1New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPassword1New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonPassword1New.Control = Me.tbPersonPassword1New
        Me.lbPersonPassword1New.CustomizationFormText = "LayoutControlItem110"
        Me.lbPersonPassword1New.Location = New System.Drawing.Point(0, 295)
        Me.lbPersonPassword1New.Name = "lbPersonPassword1New"
        Me.lbPersonPassword1New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonPassword1New.Text = "Password"
        Me.lbPersonPassword1New.TextSize = New System.Drawing.Size(95, 13)
        'EmptySpaceItem59
        Me.EmptySpaceItem59.AllowHotTrack = False
        Me.EmptySpaceItem59.CustomizationFormText = "EmptySpaceItem59"
        Me.EmptySpaceItem59.Location = New System.Drawing.Point(646, 295)
        Me.EmptySpaceItem59.MaxSize = New System.Drawing.Size(23, 0)
        Me.EmptySpaceItem59.MinSize = New System.Drawing.Size(23, 10)
        Me.EmptySpaceItem59.Name = "EmptySpaceItem59"
        Me.EmptySpaceItem59.Size = New System.Drawing.Size(23, 24)
        Me.EmptySpaceItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem59.Text = "EmptySpaceItem59"
        Me.EmptySpaceItem59.TextSize = New System.Drawing.Size(0, 0)
        'lcReadCardByUSBUCNew
        Me.lcReadCardByUSBUCNew.Control = Me.btReadCardByUSBUCNew
        Me.lcReadCardByUSBUCNew.CustomizationFormText = "LayoutControlItem103"
        Me.lcReadCardByUSBUCNew.Location = New System.Drawing.Point(509, 47)
        Me.lcReadCardByUSBUCNew.Name = "lcReadCardByUSBUCNew"
        Me.lcReadCardByUSBUCNew.Size = New System.Drawing.Size(160, 26)
        Me.lcReadCardByUSBUCNew.Text = "lcReadCardByUSBUCNew"
        Me.lcReadCardByUSBUCNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lcReadCardByUSBUCNew.TextToControlDistance = 0
        Me.lcReadCardByUSBUCNew.TextVisible = False
        Me.lcReadCardByUSBUCNew.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'tabAccessCard2New
        Me.tabAccessCard2New.CustomizationFormText = "Access Card #2"
        Me.tabAccessCard2New.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem45, Me.lbPersonCardType2New, Me.LayoutControlItem96, Me.lbPersonCardID2New, Me.EmptySpaceItem46, Me.lbAccessRight21New, Me.lbAccessRight22New, Me.lbAccessRight23New, Me.lbAccessRight24New, Me.lbAccessRight25New, Me.EmptySpaceItem48, Me.lbEnrollmentDate2New, Me.lbExpirationDate2New, Me.lbPersonOutputGroup2New, Me.lbPersonCredit2New, Me.LayoutControlItem145, Me.LayoutControlItem146, Me.LayoutControlItem147, Me.LayoutControlItem148, Me.lbPersonCardMode2New, Me.LayoutControlItem149, Me.lbPersonPassword2New, Me.EmptySpaceItem60, Me.EmptySpaceItem50})
        Me.tabAccessCard2New.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessCard2New.Name = "tabAccessCard2New"
        Me.tabAccessCard2New.Size = New System.Drawing.Size(669, 414)
        Me.tabAccessCard2New.Text = "Access Card #2"
        'EmptySpaceItem45
        Me.EmptySpaceItem45.AllowHotTrack = False
        Me.EmptySpaceItem45.CustomizationFormText = "EmptySpaceItem45"
        Me.EmptySpaceItem45.Location = New System.Drawing.Point(0, 71)
        Me.EmptySpaceItem45.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem45.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem45.Name = "EmptySpaceItem45"
        Me.EmptySpaceItem45.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem45.Text = "EmptySpaceItem45"
        Me.EmptySpaceItem45.TextSize = New System.Drawing.Size(0, 0)
        'lbPersonCardType2New
        Me.lbPersonCardType2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardType2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardType2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardType2New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardType2New.Control = Me.cbPersonCardType2New
        Me.lbPersonCardType2New.CustomizationFormText = "LayoutControlItem1"
        Me.lbPersonCardType2New.Location = New System.Drawing.Point(0, 23)
        Me.lbPersonCardType2New.Name = "lbPersonCardType2New"
        Me.lbPersonCardType2New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonCardType2New.Text = "Card Type"
        Me.lbPersonCardType2New.TextSize = New System.Drawing.Size(95, 13)
        'LayoutControlItem96
        Me.LayoutControlItem96.Control = Me.ceAccessCardEnable2New
        Me.LayoutControlItem96.CustomizationFormText = "LayoutControlItem96"
        Me.LayoutControlItem96.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(669, 23)
        Me.LayoutControlItem96.Text = "LayoutControlItem96"
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem96.TextToControlDistance = 0
        Me.LayoutControlItem96.TextVisible = False
        'lbPersonCardID2New
        Me.lbPersonCardID2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardID2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardID2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardID2New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardID2New.Control = Me.tbPersonCardNo2New
        Me.lbPersonCardID2New.CustomizationFormText = "LayoutControlItem103"
        Me.lbPersonCardID2New.Location = New System.Drawing.Point(0, 47)
        Me.lbPersonCardID2New.Name = "lbPersonCardID2New"
        Me.lbPersonCardID2New.Size = New System.Drawing.Size(669, 24)
        Me.lbPersonCardID2New.Text = "Card No."
        Me.lbPersonCardID2New.TextSize = New System.Drawing.Size(95, 13)
        'EmptySpaceItem46
        Me.EmptySpaceItem46.AllowHotTrack = False
        Me.EmptySpaceItem46.CustomizationFormText = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Location = New System.Drawing.Point(0, 201)
        Me.EmptySpaceItem46.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem46.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem46.Name = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem46.Text = "EmptySpaceItem46"
        Me.EmptySpaceItem46.TextSize = New System.Drawing.Size(0, 0)
        'lbAccessRight21New
        Me.lbAccessRight21New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight21New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbAccessRight21New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight21New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbAccessRight21New.Control = Me.cbAccessRight21New
        Me.lbAccessRight21New.CustomizationFormText = "LayoutControlItem110"
        Me.lbAccessRight21New.Location = New System.Drawing.Point(0, 81)
        Me.lbAccessRight21New.Name = "lbAccessRight21New"
        Me.lbAccessRight21New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight21New.Text = "Access Right #1"
        Me.lbAccessRight21New.TextSize = New System.Drawing.Size(95, 13)
        'lbAccessRight22New
        Me.lbAccessRight22New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight22New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight22New.Control = Me.cbAccessRight22New
        Me.lbAccessRight22New.CustomizationFormText = "LayoutControlItem113"
        Me.lbAccessRight22New.Location = New System.Drawing.Point(0, 105)
        Me.lbAccessRight22New.Name = "lbAccessRight22New"
        Me.lbAccessRight22New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight22New.Text = "Access Right #2"
        Me.lbAccessRight22New.TextSize = New System.Drawing.Size(95, 13)
        'lbAccessRight23New
        Me.lbAccessRight23New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight23New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight23New.Control = Me.cbAccessRight23New
        Me.lbAccessRight23New.CustomizationFormText = "LayoutControlItem114"
        Me.lbAccessRight23New.Location = New System.Drawing.Point(0, 129)
        Me.lbAccessRight23New.Name = "lbAccessRight23New"
        Me.lbAccessRight23New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight23New.Text = "Access Right #3"
        Me.lbAccessRight23New.TextSize = New System.Drawing.Size(95, 13)
        'lbAccessRight24New
        Me.lbAccessRight24New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight24New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight24New.Control = Me.cbAccessRight24New
        Me.lbAccessRight24New.CustomizationFormText = "LayoutControlItem115"
        Me.lbAccessRight24New.Location = New System.Drawing.Point(0, 153)
        Me.lbAccessRight24New.Name = "lbAccessRight24New"
        Me.lbAccessRight24New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight24New.Text = "Access Right #4"
        Me.lbAccessRight24New.TextSize = New System.Drawing.Size(95, 13)
        'lbAccessRight25New
        Me.lbAccessRight25New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight25New.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight25New.Control = Me.cbAccessRight25New
        Me.lbAccessRight25New.CustomizationFormText = "LayoutControlItem116"
        Me.lbAccessRight25New.Location = New System.Drawing.Point(0, 177)
        Me.lbAccessRight25New.Name = "lbAccessRight25New"
        Me.lbAccessRight25New.Size = New System.Drawing.Size(669, 24)
        Me.lbAccessRight25New.Text = "Access Right #5"
        Me.lbAccessRight25New.TextSize = New System.Drawing.Size(95, 13)
        'EmptySpaceItem48
        Me.EmptySpaceItem48.AllowHotTrack = False
        Me.EmptySpaceItem48.CustomizationFormText = "EmptySpaceItem48"
        Me.EmptySpaceItem48.Location = New System.Drawing.Point(0, 259)
        Me.EmptySpaceItem48.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem48.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem48.Name = "EmptySpaceItem48"
        Me.EmptySpaceItem48.Size = New System.Drawing.Size(669, 10)
        Me.EmptySpaceItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem48.Text = "EmptySpaceItem48"
        Me.EmptySpaceItem48.TextSize = New System.Drawing.Size(0, 0)
        'lbEnrollmentDate2New
        Me.lbEnrollmentDate2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentDate2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentDate2New.Control = Me.deEnrollmentDate2New
        Me.lbEnrollmentDate2New.CustomizationFormText = "LayoutControlItem130"
        Me.lbEnrollmentDate2New.Location = New System.Drawing.Point(0, 211)
        Me.lbEnrollmentDate2New.Name = "lbEnrollmentDate2New"
        Me.lbEnrollmentDate2New.Size = New System.Drawing.Size(646, 24)
        Me.lbEnrollmentDate2New.Text = "Enrollment Date"
        Me.lbEnrollmentDate2New.TextSize = New System.Drawing.Size(95, 13)
        'lbExpirationDate2New
        Me.lbExpirationDate2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpirationDate2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpirationDate2New.Control = Me.deExpirationDate2New
        Me.lbExpirationDate2New.CustomizationFormText = "LayoutControlItem131"
        Me.lbExpirationDate2New.Location = New System.Drawing.Point(0, 235)
        Me.lbExpirationDate2New.Name = "lbExpirationDate2New"
        Me.lbExpirationDate2New.Size = New System.Drawing.Size(646, 24)
        Me.lbExpirationDate2New.Text = "Expiration Date"
        Me.lbExpirationDate2New.TextSize = New System.Drawing.Size(95, 13)
        'lbPersonOutputGroup2New
        Me.lbPersonOutputGroup2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonOutputGroup2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonOutputGroup2New.Control = Me.cbPersonOutputGroup2New
        Me.lbPersonOutputGroup2New.CustomizationFormText = "LayoutControlItem134"
        Me.lbPersonOutputGroup2New.Location = New System.Drawing.Point(0, 317)
        Me.lbPersonOutputGroup2New.Name = "lbPersonOutputGroup2New"
        Me.lbPersonOutputGroup2New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonOutputGroup2New.Text = "Output Group"
        Me.lbPersonOutputGroup2New.TextSize = New System.Drawing.Size(95, 13)
        'lbPersonCredit2New
        Me.lbPersonCredit2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCredit2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCredit2New.Control = Me.tbPersonCredit2New
        Me.lbPersonCredit2New.CustomizationFormText = "LayoutControlItem136"
        Me.lbPersonCredit2New.Location = New System.Drawing.Point(0, 341)
        Me.lbPersonCredit2New.Name = "lbPersonCredit2New"
        Me.lbPersonCredit2New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonCredit2New.Text = "Credits"
        Me.lbPersonCredit2New.TextSize = New System.Drawing.Size(95, 13)
        'LayoutControlItem145
        Me.LayoutControlItem145.Control = Me.ceEnrollmentDate2New
        Me.LayoutControlItem145.CustomizationFormText = "LayoutControlItem145"
        Me.LayoutControlItem145.Location = New System.Drawing.Point(646, 211)
        Me.LayoutControlItem145.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem145.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem145.Name = "LayoutControlItem145"
        Me.LayoutControlItem145.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem145.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem145.Text = "LayoutControlItem145"
        Me.LayoutControlItem145.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem145.TextToControlDistance = 0
        Me.LayoutControlItem145.TextVisible = False
        'LayoutControlItem146
        Me.LayoutControlItem146.Control = Me.ceExpirationDate2New
        Me.LayoutControlItem146.CustomizationFormText = "LayoutControlItem146"
        Me.LayoutControlItem146.Location = New System.Drawing.Point(646, 235)
        Me.LayoutControlItem146.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem146.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem146.Name = "LayoutControlItem146"
        Me.LayoutControlItem146.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem146.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem146.Text = "LayoutControlItem146"
        Me.LayoutControlItem146.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem146.TextToControlDistance = 0
        Me.LayoutControlItem146.TextVisible = False
        'LayoutControlItem147
        Me.LayoutControlItem147.Control = Me.cePersonOutputGroup2New
        Me.LayoutControlItem147.CustomizationFormText = "LayoutControlItem147"
        Me.LayoutControlItem147.Location = New System.Drawing.Point(646, 317)
        Me.LayoutControlItem147.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem147.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem147.Name = "LayoutControlItem147"
        Me.LayoutControlItem147.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem147.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem147.Text = "LayoutControlItem147"
        Me.LayoutControlItem147.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem147.TextToControlDistance = 0
        Me.LayoutControlItem147.TextVisible = False
        'LayoutControlItem148
        Me.LayoutControlItem148.Control = Me.cePersonCredit2New
        Me.LayoutControlItem148.CustomizationFormText = "LayoutControlItem148"
        Me.LayoutControlItem148.Location = New System.Drawing.Point(646, 341)
        Me.LayoutControlItem148.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem148.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem148.Name = "LayoutControlItem148"
        Me.LayoutControlItem148.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem148.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem148.Text = "LayoutControlItem148"
        Me.LayoutControlItem148.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem148.TextToControlDistance = 0
        Me.LayoutControlItem148.TextVisible = False
        'lbPersonCardMode2New
        Me.lbPersonCardMode2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardMode2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardMode2New.Control = Me.cbPersonCardMode2New
        Me.lbPersonCardMode2New.CustomizationFormText = "LayoutControlItem139"
        Me.lbPersonCardMode2New.Location = New System.Drawing.Point(0, 269)
        Me.lbPersonCardMode2New.Name = "lbPersonCardMode2New"
        Me.lbPersonCardMode2New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonCardMode2New.Text = "Card Mode"
        Me.lbPersonCardMode2New.TextSize = New System.Drawing.Size(95, 13)
        'LayoutControlItem149
        Me.LayoutControlItem149.Control = Me.cePersonCardMode2New
        Me.LayoutControlItem149.CustomizationFormText = "LayoutControlItem149"
        Me.LayoutControlItem149.Location = New System.Drawing.Point(646, 269)
        Me.LayoutControlItem149.MaxSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem149.MinSize = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem149.Name = "LayoutControlItem149"
        Me.LayoutControlItem149.Size = New System.Drawing.Size(23, 24)
        Me.LayoutControlItem149.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem149.Text = "LayoutControlItem149"
        Me.LayoutControlItem149.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem149.TextToControlDistance = 0
        Me.LayoutControlItem149.TextVisible = False
        'lbPersonPassword2New
        Me.lbPersonPassword2New.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPassword2New.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonPassword2New.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPassword2New.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonPassword2New.Control = Me.tbPersonPassword2New
        Me.lbPersonPassword2New.CustomizationFormText = "LayoutControlItem108"
        Me.lbPersonPassword2New.Location = New System.Drawing.Point(0, 293)
        Me.lbPersonPassword2New.Name = "lbPersonPassword2New"
        Me.lbPersonPassword2New.Size = New System.Drawing.Size(646, 24)
        Me.lbPersonPassword2New.Text = "Password"
        Me.lbPersonPassword2New.TextSize = New System.Drawing.Size(95, 13)
        'EmptySpaceItem60
        Me.EmptySpaceItem60.AllowHotTrack = False
        Me.EmptySpaceItem60.CustomizationFormText = "EmptySpaceItem60"
        Me.EmptySpaceItem60.Location = New System.Drawing.Point(0, 365)
        Me.EmptySpaceItem60.Name = "EmptySpaceItem60"
        Me.EmptySpaceItem60.Size = New System.Drawing.Size(669, 49)
        Me.EmptySpaceItem60.Text = "EmptySpaceItem60"
        Me.EmptySpaceItem60.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem50
        Me.EmptySpaceItem50.AllowHotTrack = False
    End Sub
End Class
