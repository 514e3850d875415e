Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentCard3AndAdvancedOptionLayout()
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "LayoutControlItem33"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextToControlDistance = 0
        Me.LayoutControlItem33.TextVisible = False
        '
        'grpValidDate2
        '
        Me.grpValidDate2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpValidDate2.AppearanceGroup.Options.UseFont = True
        Me.grpValidDate2.CustomizationFormText = "LayoutControlGroup30"
        Me.grpValidDate2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrollmentDate2, Me.lbExpirationDate2, Me.LayoutControlItem29, Me.LayoutControlItem30})
        Me.grpValidDate2.Location = New System.Drawing.Point(681, 23)
        Me.grpValidDate2.Name = "grpValidDate2"
        Me.grpValidDate2.Size = New System.Drawing.Size(435, 91)
        Me.grpValidDate2.Text = "Valid Date"
        '
        'lbEnrollmentDate2
        '
        Me.lbEnrollmentDate2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentDate2.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentDate2.Control = Me.deEnrollmentDate2
        Me.lbEnrollmentDate2.CustomizationFormText = "LayoutControlItem37"
        Me.lbEnrollmentDate2.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrollmentDate2.Name = "lbEnrollmentDate2"
        Me.lbEnrollmentDate2.Size = New System.Drawing.Size(384, 24)
        Me.lbEnrollmentDate2.Text = "Enrollment Date"
        Me.lbEnrollmentDate2.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbExpirationDate2
        '
        Me.lbExpirationDate2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpirationDate2.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpirationDate2.Control = Me.deExpirationDate2
        Me.lbExpirationDate2.CustomizationFormText = "LayoutControlItem38"
        Me.lbExpirationDate2.Location = New System.Drawing.Point(0, 24)
        Me.lbExpirationDate2.Name = "lbExpirationDate2"
        Me.lbExpirationDate2.Size = New System.Drawing.Size(384, 24)
        Me.lbExpirationDate2.Text = "Expiration Date"
        Me.lbExpirationDate2.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.ceEnrollmentDate2
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.ceExpirationDate2
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(384, 24)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'tabAccessCard3
        '
        Me.tabAccessCard3.CustomizationFormText = "LayoutControlGroup25"
        Me.tabAccessCard3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem71, Me.grpAccessRight3, Me.grpCreditFunction3, Me.grpCardMode3, Me.LayoutControlItem39, Me.grpCardPassword3, Me.grpOutputGroup3, Me.grpValidDate3})
        Me.tabAccessCard3.Location = New System.Drawing.Point(0, 0)
        Me.tabAccessCard3.Name = "tabAccessCard3"
        Me.tabAccessCard3.Size = New System.Drawing.Size(1116, 559)
        Me.tabAccessCard3.Text = "Access Card #3"
        '
        'EmptySpaceItem71
        '
        Me.EmptySpaceItem71.AllowHotTrack = False
        Me.EmptySpaceItem71.CustomizationFormText = "EmptySpaceItem71"
        Me.EmptySpaceItem71.Location = New System.Drawing.Point(681, 315)
        Me.EmptySpaceItem71.Name = "EmptySpaceItem71"
        Me.EmptySpaceItem71.Size = New System.Drawing.Size(435, 244)
        Me.EmptySpaceItem71.Text = "EmptySpaceItem71"
        Me.EmptySpaceItem71.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpAccessRight3
        '
        Me.grpAccessRight3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccessRight3.AppearanceGroup.Options.UseFont = True
        Me.grpAccessRight3.CustomizationFormText = "Access Rights"
        Me.grpAccessRight3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbAccessRight31, Me.lbAccessRight32, Me.lbAccessRight33, Me.lbAccessRightList3, Me.lbAccessRightType3, Me.lbAccessRightIndiSetup3})
        Me.grpAccessRight3.Location = New System.Drawing.Point(0, 114)
        Me.grpAccessRight3.Name = "grpAccessRight3"
        Me.grpAccessRight3.Size = New System.Drawing.Size(681, 445)
        Me.grpAccessRight3.Text = "Access Rights"
        '
        'lbAccessRight31
        '
        Me.lbAccessRight31.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight31.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbAccessRight31.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight31.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbAccessRight31.Control = Me.cbAccessRight31
        Me.lbAccessRight31.CustomizationFormText = "Access Right #1"
        Me.lbAccessRight31.Location = New System.Drawing.Point(0, 30)
        Me.lbAccessRight31.Name = "lbAccessRight31"
        Me.lbAccessRight31.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight31.Text = "Access Right #1"
        Me.lbAccessRight31.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight32
        '
        Me.lbAccessRight32.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight32.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight32.Control = Me.cbAccessRight32
        Me.lbAccessRight32.CustomizationFormText = "Access Right #2"
        Me.lbAccessRight32.Location = New System.Drawing.Point(0, 54)
        Me.lbAccessRight32.Name = "lbAccessRight32"
        Me.lbAccessRight32.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight32.Text = "Access Right #2"
        Me.lbAccessRight32.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRight33
        '
        Me.lbAccessRight33.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight33.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight33.Control = Me.cbAccessRight33
        Me.lbAccessRight33.CustomizationFormText = "Access Right #3"
        Me.lbAccessRight33.Location = New System.Drawing.Point(0, 78)
        Me.lbAccessRight33.Name = "lbAccessRight33"
        Me.lbAccessRight33.Size = New System.Drawing.Size(657, 24)
        Me.lbAccessRight33.Text = "Access Right #3"
        Me.lbAccessRight33.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightList3
        '
        Me.lbAccessRightList3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightList3.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRightList3.Control = Me.grdAccessRightList3
        Me.lbAccessRightList3.CustomizationFormText = "Access Rights"
        Me.lbAccessRightList3.Location = New System.Drawing.Point(0, 102)
        Me.lbAccessRightList3.Name = "lbAccessRightList3"
        Me.lbAccessRightList3.Size = New System.Drawing.Size(657, 300)
        Me.lbAccessRightList3.Text = "Access Rights"
        Me.lbAccessRightList3.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightType3
        '
        Me.lbAccessRightType3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRightType3.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRightType3.Control = Me.rgAccessRightType3
        Me.lbAccessRightType3.CustomizationFormText = "Access Right Type"
        Me.lbAccessRightType3.Location = New System.Drawing.Point(0, 0)
        Me.lbAccessRightType3.MaxSize = New System.Drawing.Size(0, 30)
        Me.lbAccessRightType3.MinSize = New System.Drawing.Size(152, 30)
        Me.lbAccessRightType3.Name = "lbAccessRightType3"
        Me.lbAccessRightType3.Size = New System.Drawing.Size(537, 30)
        Me.lbAccessRightType3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbAccessRightType3.Text = "Access Right Type"
        Me.lbAccessRightType3.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbAccessRightIndiSetup3
        '
        Me.lbAccessRightIndiSetup3.Control = Me.btIndiAccessRight3
        Me.lbAccessRightIndiSetup3.CustomizationFormText = "LayoutControlItem19"
        Me.lbAccessRightIndiSetup3.Location = New System.Drawing.Point(537, 0)
        Me.lbAccessRightIndiSetup3.MinSize = New System.Drawing.Size(43, 26)
        Me.lbAccessRightIndiSetup3.Name = "lbAccessRightIndiSetup3"
        Me.lbAccessRightIndiSetup3.Size = New System.Drawing.Size(120, 30)
        Me.lbAccessRightIndiSetup3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbAccessRightIndiSetup3.Text = "lbAccessRightIndiSetup3"
        Me.lbAccessRightIndiSetup3.TextSize = New System.Drawing.Size(0, 0)
        Me.lbAccessRightIndiSetup3.TextToControlDistance = 0
        Me.lbAccessRightIndiSetup3.TextVisible = False
        '
        'grpCreditFunction3
        '
        Me.grpCreditFunction3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCreditFunction3.AppearanceGroup.Options.UseFont = True
        Me.grpCreditFunction3.CustomizationFormText = "Credit Function"
        Me.grpCreditFunction3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCredit3, Me.LayoutControlItem56})
        Me.grpCreditFunction3.Location = New System.Drawing.Point(681, 181)
        Me.grpCreditFunction3.Name = "grpCreditFunction3"
        Me.grpCreditFunction3.Size = New System.Drawing.Size(435, 67)
        Me.grpCreditFunction3.Text = "Credit Function"
        '
        'lbPersonCredit3
        '
        Me.lbPersonCredit3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCredit3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCredit3.Control = Me.tbPersonCredit3
        Me.lbPersonCredit3.CustomizationFormText = "Credits"
        Me.lbPersonCredit3.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCredit3.Name = "lbPersonCredit3"
        Me.lbPersonCredit3.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonCredit3.Text = "Credits"
        Me.lbPersonCredit3.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.cePersonCredit3
        Me.LayoutControlItem56.CustomizationFormText = "LayoutControlItem56"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem56.MaxSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem56.MinSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem56.Text = "LayoutControlItem56"
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem56.TextToControlDistance = 0
        Me.LayoutControlItem56.TextVisible = False
        '
        'grpCardMode3
        '
        Me.grpCardMode3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardMode3.AppearanceGroup.Options.UseFont = True
        Me.grpCardMode3.CustomizationFormText = "Card Mode"
        Me.grpCardMode3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCardMode3, Me.LayoutControlItem55})
        Me.grpCardMode3.Location = New System.Drawing.Point(681, 248)
        Me.grpCardMode3.Name = "grpCardMode3"
        Me.grpCardMode3.Size = New System.Drawing.Size(435, 67)
        Me.grpCardMode3.Text = "Card Mode"
        '
        'lbPersonCardMode3
        '
        Me.lbPersonCardMode3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardMode3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardMode3.Control = Me.cbPersonCardMode3
        Me.lbPersonCardMode3.CustomizationFormText = "Card Mode"
        Me.lbPersonCardMode3.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCardMode3.Name = "lbPersonCardMode3"
        Me.lbPersonCardMode3.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonCardMode3.Text = "Card Mode"
        Me.lbPersonCardMode3.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.cePersonCardMode3
        Me.LayoutControlItem55.CustomizationFormText = "LayoutControlItem55"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem55.Text = "LayoutControlItem55"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextToControlDistance = 0
        Me.LayoutControlItem55.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.ceAccessCardEnable3
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(1116, 23)
        Me.LayoutControlItem39.Text = "LayoutControlItem39"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextToControlDistance = 0
        Me.LayoutControlItem39.TextVisible = False
        '
        'grpCardPassword3
        '
        Me.grpCardPassword3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCardPassword3.AppearanceGroup.Options.UseFont = True
        Me.grpCardPassword3.CustomizationFormText = "Card && Password"
        Me.grpCardPassword3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonCardType3, Me.lbPersonCardID3, Me.lbPersonPassword3})
        Me.grpCardPassword3.Location = New System.Drawing.Point(0, 23)
        Me.grpCardPassword3.Name = "grpCardPassword3"
        Me.grpCardPassword3.Size = New System.Drawing.Size(681, 91)
        Me.grpCardPassword3.Text = "Card && Password"
        '
        'lbPersonCardType3
        '
        Me.lbPersonCardType3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardType3.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardType3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardType3.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardType3.Control = Me.cbPersonCardType3
        Me.lbPersonCardType3.CustomizationFormText = "Card Type"
        Me.lbPersonCardType3.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonCardType3.Name = "lbPersonCardType3"
        Me.lbPersonCardType3.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonCardType3.Text = "Card Type"
        Me.lbPersonCardType3.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonCardID3
        '
        Me.lbPersonCardID3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonCardID3.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonCardID3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonCardID3.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonCardID3.Control = Me.tbPersonCardNo3
        Me.lbPersonCardID3.CustomizationFormText = "Card No."
        Me.lbPersonCardID3.Location = New System.Drawing.Point(0, 24)
        Me.lbPersonCardID3.Name = "lbPersonCardID3"
        Me.lbPersonCardID3.Size = New System.Drawing.Size(330, 24)
        Me.lbPersonCardID3.Text = "Card No."
        Me.lbPersonCardID3.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonPassword3
        '
        Me.lbPersonPassword3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonPassword3.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbPersonPassword3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonPassword3.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbPersonPassword3.Control = Me.tbPersonPassword3
        Me.lbPersonPassword3.CustomizationFormText = "Password"
        Me.lbPersonPassword3.Location = New System.Drawing.Point(330, 24)
        Me.lbPersonPassword3.Name = "lbPersonPassword3"
        Me.lbPersonPassword3.Size = New System.Drawing.Size(327, 24)
        Me.lbPersonPassword3.Text = "Password"
        Me.lbPersonPassword3.TextSize = New System.Drawing.Size(95, 13)
        '
        'grpOutputGroup3
        '
        Me.grpOutputGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutputGroup3.AppearanceGroup.Options.UseFont = True
        Me.grpOutputGroup3.CustomizationFormText = "Output Group"
        Me.grpOutputGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonOutputGroup3, Me.LayoutControlItem57})
        Me.grpOutputGroup3.Location = New System.Drawing.Point(681, 114)
        Me.grpOutputGroup3.Name = "grpOutputGroup3"
        Me.grpOutputGroup3.Size = New System.Drawing.Size(435, 67)
        Me.grpOutputGroup3.Text = "Output Group"
        Me.grpOutputGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbPersonOutputGroup3
        '
        Me.lbPersonOutputGroup3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonOutputGroup3.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonOutputGroup3.Control = Me.cbPersonOutputGroup3
        Me.lbPersonOutputGroup3.CustomizationFormText = "Output Group"
        Me.lbPersonOutputGroup3.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonOutputGroup3.Name = "lbPersonOutputGroup3"
        Me.lbPersonOutputGroup3.Size = New System.Drawing.Size(384, 24)
        Me.lbPersonOutputGroup3.Text = "Output Group"
        Me.lbPersonOutputGroup3.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.cePersonOutputGroup3
        Me.LayoutControlItem57.CustomizationFormText = "LayoutControlItem57"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem57.MaxSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem57.MinSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem57.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem57.Text = "LayoutControlItem57"
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextToControlDistance = 0
        Me.LayoutControlItem57.TextVisible = False
        '
        'grpValidDate3
        '
        Me.grpValidDate3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpValidDate3.AppearanceGroup.Options.UseFont = True
        Me.grpValidDate3.CustomizationFormText = "Valid Date"
        Me.grpValidDate3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrollmentDate3, Me.lbExpirationDate3, Me.LayoutControlItem40, Me.LayoutControlItem53})
        Me.grpValidDate3.Location = New System.Drawing.Point(681, 23)
        Me.grpValidDate3.Name = "grpValidDate3"
        Me.grpValidDate3.Size = New System.Drawing.Size(435, 91)
        Me.grpValidDate3.Text = "Valid Date"
        '
        'lbEnrollmentDate3
        '
        Me.lbEnrollmentDate3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrollmentDate3.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrollmentDate3.Control = Me.deEnrollmentDate3
        Me.lbEnrollmentDate3.CustomizationFormText = "Enrollment Date"
        Me.lbEnrollmentDate3.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrollmentDate3.Name = "lbEnrollmentDate3"
        Me.lbEnrollmentDate3.Size = New System.Drawing.Size(384, 24)
        Me.lbEnrollmentDate3.Text = "Enrollment Date"
        Me.lbEnrollmentDate3.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbExpirationDate3
        '
        Me.lbExpirationDate3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExpirationDate3.AppearanceItemCaption.Options.UseFont = True
        Me.lbExpirationDate3.Control = Me.deExpirationDate3
        Me.lbExpirationDate3.CustomizationFormText = "Expiration Date"
        Me.lbExpirationDate3.Location = New System.Drawing.Point(0, 24)
        Me.lbExpirationDate3.Name = "lbExpirationDate3"
        Me.lbExpirationDate3.Size = New System.Drawing.Size(384, 24)
        Me.lbExpirationDate3.Text = "Expiration Date"
        Me.lbExpirationDate3.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.ceEnrollmentDate3
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.Text = "LayoutControlItem40"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextToControlDistance = 0
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.ceExpirationDate3
        Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(384, 24)
        Me.LayoutControlItem53.MaxSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem53.MinSize = New System.Drawing.Size(27, 23)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem53.Text = "LayoutControlItem53"
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextToControlDistance = 0
        Me.LayoutControlItem53.TextVisible = False
        '
        'tabAdvancedOption
        '
        Me.tabAdvancedOption.CustomizationFormText = "LayoutControlGroup13"
        Me.tabAdvancedOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpAdvancedOption, Me.EmptySpaceItem20, Me.EmptySpaceItem14, Me.EmptySpaceItem10})
        Me.tabAdvancedOption.Location = New System.Drawing.Point(0, 0)
        Me.tabAdvancedOption.Name = "tabAdvancedOption"
        Me.tabAdvancedOption.Size = New System.Drawing.Size(1116, 559)
        Me.tabAdvancedOption.Text = "Advanced Options"
        '
        'grpAdvancedOption
        '
        Me.grpAdvancedOption.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAdvancedOption.AppearanceGroup.Options.UseFont = True
        Me.grpAdvancedOption.CustomizationFormText = "Level Information"
        Me.grpAdvancedOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonAccessLevel, Me.lbPersonAntipassbackLevel, Me.lbPersonArmDisarmLevel, Me.lbPersonVisitorLevel, Me.EmptySpaceItem21, Me.EmptySpaceItem23, Me.EmptySpaceItem85})
        Me.grpAdvancedOption.Location = New System.Drawing.Point(0, 0)
        Me.grpAdvancedOption.Name = "grpAdvancedOption"
        Me.grpAdvancedOption.Size = New System.Drawing.Size(681, 169)
        Me.grpAdvancedOption.Text = "Access Level Information"
        '
        'lbPersonAccessLevel
        '
        Me.lbPersonAccessLevel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAccessLevel.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAccessLevel.Control = Me.cbPersonAccessLevel
        Me.lbPersonAccessLevel.CustomizationFormText = "LayoutControlItem36"
        Me.lbPersonAccessLevel.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonAccessLevel.Name = "lbPersonAccessLevel"
        Me.lbPersonAccessLevel.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonAccessLevel.Text = "Access Level"
        Me.lbPersonAccessLevel.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonAntipassbackLevel
        '
        Me.lbPersonAntipassbackLevel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonAntipassbackLevel.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonAntipassbackLevel.Control = Me.cbPersonAntipassbackLevel
        Me.lbPersonAntipassbackLevel.CustomizationFormText = "LayoutControlItem37"
        Me.lbPersonAntipassbackLevel.Location = New System.Drawing.Point(0, 34)
        Me.lbPersonAntipassbackLevel.Name = "lbPersonAntipassbackLevel"
        Me.lbPersonAntipassbackLevel.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonAntipassbackLevel.Text = "Anti-Passback Level"
        Me.lbPersonAntipassbackLevel.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonArmDisarmLevel
        '
        Me.lbPersonArmDisarmLevel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonArmDisarmLevel.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonArmDisarmLevel.Control = Me.cbPersonArmDisarmLevel
        Me.lbPersonArmDisarmLevel.CustomizationFormText = "LayoutControlItem38"
        Me.lbPersonArmDisarmLevel.Location = New System.Drawing.Point(0, 68)
        Me.lbPersonArmDisarmLevel.Name = "lbPersonArmDisarmLevel"
        Me.lbPersonArmDisarmLevel.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonArmDisarmLevel.Text = "Arm/Disarm Level"
        Me.lbPersonArmDisarmLevel.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbPersonVisitorLevel
        '
        Me.lbPersonVisitorLevel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonVisitorLevel.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonVisitorLevel.Control = Me.cbPersonVisitorLevel
        Me.lbPersonVisitorLevel.CustomizationFormText = "LayoutControlItem39"
        Me.lbPersonVisitorLevel.Location = New System.Drawing.Point(0, 102)
        Me.lbPersonVisitorLevel.Name = "lbPersonVisitorLevel"
        Me.lbPersonVisitorLevel.Size = New System.Drawing.Size(657, 24)
        Me.lbPersonVisitorLevel.Text = "Visitor Level"
        Me.lbPersonVisitorLevel.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(657, 10)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
    End Sub

End Class
