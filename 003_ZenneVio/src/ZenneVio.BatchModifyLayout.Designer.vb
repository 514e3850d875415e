Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentBatchModifyLayout()
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.LabelControl1
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(159, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(13, 24)
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.dtBatchCHRRegistrationEndDate
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(133, 24)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.btBatchCHRSearch
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(329, 192)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(48, 32)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(328, 32)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.Text = "LayoutControlItem36"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextToControlDistance = 0
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 32)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(329, 32)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchCHRCardHolderList
        '
        Me.grpBatchCHRCardHolderList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchCHRCardHolderList.AppearanceGroup.Options.UseFont = True
        Me.grpBatchCHRCardHolderList.CustomizationFormText = "LayoutControlGroup11"
        Me.grpBatchCHRCardHolderList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem80})
        Me.grpBatchCHRCardHolderList.Location = New System.Drawing.Point(0, 277)
        Me.grpBatchCHRCardHolderList.Name = "grpBatchCHRCardHolderList"
        Me.grpBatchCHRCardHolderList.Size = New System.Drawing.Size(1116, 330)
        Me.grpBatchCHRCardHolderList.Text = "Card Holder List"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdCardReport
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1092, 270)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem80
        '
        Me.LayoutControlItem80.Control = Me.lblMultiSelection1
        Me.LayoutControlItem80.CustomizationFormText = "LayoutControlItem80"
        Me.LayoutControlItem80.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(1092, 17)
        Me.LayoutControlItem80.Text = "LayoutControlItem80"
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem80.TextToControlDistance = 0
        Me.LayoutControlItem80.TextVisible = False
        Me.LayoutControlItem80.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 267)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1116, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(681, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 267)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchCHRController
        '
        Me.grpBatchCHRController.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchCHRController.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpBatchCHRController.AppearanceGroup.Options.UseFont = True
        Me.grpBatchCHRController.AppearanceGroup.Options.UseForeColor = True
        Me.grpBatchCHRController.CustomizationFormText = "LayoutControlGroup9"
        Me.grpBatchCHRController.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem74, Me.LayoutControlItem84, Me.LayoutControlItem85})
        Me.grpBatchCHRController.Location = New System.Drawing.Point(691, 0)
        Me.grpBatchCHRController.Name = "grpBatchCHRController"
        Me.grpBatchCHRController.Size = New System.Drawing.Size(425, 267)
        Me.grpBatchCHRController.Text = "Controller"
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.clbBatchCardHolderController
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(401, 160)
        Me.LayoutControlItem35.Text = "Controller"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.btBatchCHRRegister
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(98, 32)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.Text = "LayoutControlItem37"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextToControlDistance = 0
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.btBatchCHRUnregister
        Me.LayoutControlItem74.CustomizationFormText = "LayoutControlItem74"
        Me.LayoutControlItem74.Location = New System.Drawing.Point(200, 160)
        Me.LayoutControlItem74.MinSize = New System.Drawing.Size(78, 26)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(201, 32)
        Me.LayoutControlItem74.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem74.Text = "LayoutControlItem74"
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextToControlDistance = 0
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.Control = Me.btBatchFingerprint
        Me.LayoutControlItem84.CustomizationFormText = "LayoutControlItem84"
        Me.LayoutControlItem84.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem84.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem84.MinSize = New System.Drawing.Size(98, 32)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem84.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem84.Text = "LayoutControlItem84"
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextToControlDistance = 0
        Me.LayoutControlItem84.TextVisible = False
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.Control = Me.btBatchIris
        Me.LayoutControlItem85.CustomizationFormText = "LayoutControlItem85"
        Me.LayoutControlItem85.Location = New System.Drawing.Point(200, 192)
        Me.LayoutControlItem85.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem85.MinSize = New System.Drawing.Size(98, 32)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(201, 32)
        Me.LayoutControlItem85.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem85.Text = "LayoutControlItem85"
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.TextToControlDistance = 0
        Me.LayoutControlItem85.TextVisible = False
        '
        'tabBatchModiCardHolder
        '
        Me.tabBatchModiCardHolder.CustomizationFormText = "LayoutControlGroup1"
        Me.tabBatchModiCardHolder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatchModiCHRCardHolderList, Me.EmptySpaceItem17, Me.grpBatchModiCHRFilter, Me.grpBatchModiCHR, Me.EmptySpaceItem7})
        Me.tabBatchModiCardHolder.Location = New System.Drawing.Point(0, 0)
        Me.tabBatchModiCardHolder.Name = "tabBatchModiCardHolder"
        Me.tabBatchModiCardHolder.Size = New System.Drawing.Size(1116, 607)
        Me.tabBatchModiCardHolder.Text = "Card Holder Batch Modification"
        '
        'grpBatchModiCHRCardHolderList
        '
        Me.grpBatchModiCHRCardHolderList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchModiCHRCardHolderList.AppearanceGroup.Options.UseFont = True
        Me.grpBatchModiCHRCardHolderList.CustomizationFormText = "LayoutControlGroup6"
        Me.grpBatchModiCHRCardHolderList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem38, Me.LayoutControlItem78})
        Me.grpBatchModiCHRCardHolderList.Location = New System.Drawing.Point(0, 325)
        Me.grpBatchModiCHRCardHolderList.Name = "grpBatchModiCHRCardHolderList"
        Me.grpBatchModiCHRCardHolderList.Size = New System.Drawing.Size(1116, 282)
        Me.grpBatchModiCHRCardHolderList.Text = "Card Holder List"
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.grdCardModiReport
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(1092, 222)
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextToControlDistance = 0
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.lblMultiSelection2
        Me.LayoutControlItem78.CustomizationFormText = "LayoutControlItem78"
        Me.LayoutControlItem78.Location = New System.Drawing.Point(0, 222)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(1092, 17)
        Me.LayoutControlItem78.Text = "LayoutControlItem78"
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextToControlDistance = 0
        Me.LayoutControlItem78.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 315)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(1116, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchModiCHRFilter
        '
        Me.grpBatchModiCHRFilter.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchModiCHRFilter.AppearanceGroup.Options.UseFont = True
        Me.grpBatchModiCHRFilter.CustomizationFormText = "Filter"
        Me.grpBatchModiCHRFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpBatchModiCHRCardHolder, Me.grpBatchModiCHRIndividual, Me.grpBatchModiCHRRegistration, Me.LayoutControlItem68, Me.EmptySpaceItem22})
        Me.grpBatchModiCHRFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpBatchModiCHRFilter.Name = "grpBatchModiCHRFilter"
        Me.grpBatchModiCHRFilter.Size = New System.Drawing.Size(681, 315)
        Me.grpBatchModiCHRFilter.Text = "Filter"
        '
        'grpBatchModiCHRCardHolder
        '
        Me.grpBatchModiCHRCardHolder.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchModiCHRCardHolder.AppearanceGroup.Options.UseFont = True
        Me.grpBatchModiCHRCardHolder.CustomizationFormText = "Card Holder"
        Me.grpBatchModiCHRCardHolder.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbBatchModiCHRCompany, Me.lbBatchModiCHRDepartment, Me.lbBatchModiCHRCardHolder, Me.lbBatchModiCHRAccessRight})
        Me.grpBatchModiCHRCardHolder.Location = New System.Drawing.Point(329, 0)
        Me.grpBatchModiCHRCardHolder.Name = "grpBatchModiCHRCardHolder"
        Me.grpBatchModiCHRCardHolder.Size = New System.Drawing.Size(328, 240)
        Me.grpBatchModiCHRCardHolder.Text = "Card Holder"
        '
        'lbBatchModiCHRCompany
        '
        Me.lbBatchModiCHRCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRCompany.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRCompany.Control = Me.cbeBatchModiCHRCompany
        Me.lbBatchModiCHRCompany.CustomizationFormText = "Company"
        Me.lbBatchModiCHRCompany.Location = New System.Drawing.Point(0, 0)
        Me.lbBatchModiCHRCompany.Name = "lbBatchModiCHRCompany"
        Me.lbBatchModiCHRCompany.Size = New System.Drawing.Size(304, 24)
        Me.lbBatchModiCHRCompany.Text = "Company"
        Me.lbBatchModiCHRCompany.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbBatchModiCHRDepartment
        '
        Me.lbBatchModiCHRDepartment.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRDepartment.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRDepartment.Control = Me.cbeBatchModiCHRDepartment
        Me.lbBatchModiCHRDepartment.CustomizationFormText = "Department"
        Me.lbBatchModiCHRDepartment.Location = New System.Drawing.Point(0, 24)
        Me.lbBatchModiCHRDepartment.Name = "lbBatchModiCHRDepartment"
        Me.lbBatchModiCHRDepartment.Size = New System.Drawing.Size(304, 24)
        Me.lbBatchModiCHRDepartment.Text = "Department"
        Me.lbBatchModiCHRDepartment.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbBatchModiCHRCardHolder
        '
        Me.lbBatchModiCHRCardHolder.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRCardHolder.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRCardHolder.Control = Me.clbBatchModiCardHolderList
        Me.lbBatchModiCHRCardHolder.CustomizationFormText = "Card Holder"
        Me.lbBatchModiCHRCardHolder.Location = New System.Drawing.Point(0, 48)
        Me.lbBatchModiCHRCardHolder.Name = "lbBatchModiCHRCardHolder"
        Me.lbBatchModiCHRCardHolder.Size = New System.Drawing.Size(304, 125)
        Me.lbBatchModiCHRCardHolder.Text = "Card Holder"
        Me.lbBatchModiCHRCardHolder.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbBatchModiCHRAccessRight
        '
        Me.lbBatchModiCHRAccessRight.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRAccessRight.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRAccessRight.Control = Me.cbeBatchModiCHRAccessRight
        Me.lbBatchModiCHRAccessRight.CustomizationFormText = "LayoutControlItem88"
        Me.lbBatchModiCHRAccessRight.Location = New System.Drawing.Point(0, 173)
        Me.lbBatchModiCHRAccessRight.Name = "lbBatchModiCHRAccessRight"
        Me.lbBatchModiCHRAccessRight.Size = New System.Drawing.Size(304, 24)
        Me.lbBatchModiCHRAccessRight.Text = "Access Rights"
        Me.lbBatchModiCHRAccessRight.TextSize = New System.Drawing.Size(95, 13)
        '
        'grpBatchModiCHRIndividual
        '
        Me.grpBatchModiCHRIndividual.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchModiCHRIndividual.AppearanceGroup.Options.UseFont = True
        Me.grpBatchModiCHRIndividual.CustomizationFormText = "LayoutControlGroup7"
        Me.grpBatchModiCHRIndividual.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbBatchModiCHRID, Me.lbBatchModiCHRName, Me.lbBatchModiCHRCardNo, Me.EmptySpaceItem9})
        Me.grpBatchModiCHRIndividual.Location = New System.Drawing.Point(0, 0)
        Me.grpBatchModiCHRIndividual.Name = "grpBatchModiCHRIndividual"
        Me.grpBatchModiCHRIndividual.Size = New System.Drawing.Size(329, 173)
        Me.grpBatchModiCHRIndividual.Text = "Individual"
        '
        'lbBatchModiCHRID
        '
        Me.lbBatchModiCHRID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRID.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRID.Control = Me.teBatchModiCHRID
        Me.lbBatchModiCHRID.CustomizationFormText = "LayoutControlItem63"
        Me.lbBatchModiCHRID.Location = New System.Drawing.Point(0, 0)
        Me.lbBatchModiCHRID.Name = "lbBatchModiCHRID"
        Me.lbBatchModiCHRID.Size = New System.Drawing.Size(305, 24)
        Me.lbBatchModiCHRID.Text = "ID"
        Me.lbBatchModiCHRID.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbBatchModiCHRName
        '
        Me.lbBatchModiCHRName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRName.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRName.Control = Me.teBatchModiCHRName
        Me.lbBatchModiCHRName.CustomizationFormText = "LayoutControlItem64"
        Me.lbBatchModiCHRName.Location = New System.Drawing.Point(0, 24)
        Me.lbBatchModiCHRName.Name = "lbBatchModiCHRName"
        Me.lbBatchModiCHRName.Size = New System.Drawing.Size(305, 24)
        Me.lbBatchModiCHRName.Text = "Name"
        Me.lbBatchModiCHRName.TextSize = New System.Drawing.Size(95, 13)
        '
        'lbBatchModiCHRCardNo
        '
        Me.lbBatchModiCHRCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBatchModiCHRCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lbBatchModiCHRCardNo.Control = Me.teBatchModiCHRCardNo
        Me.lbBatchModiCHRCardNo.CustomizationFormText = "LayoutControlItem65"
        Me.lbBatchModiCHRCardNo.Location = New System.Drawing.Point(0, 48)
        Me.lbBatchModiCHRCardNo.Name = "lbBatchModiCHRCardNo"
        Me.lbBatchModiCHRCardNo.Size = New System.Drawing.Size(305, 24)
        Me.lbBatchModiCHRCardNo.Text = "Card No."
        Me.lbBatchModiCHRCardNo.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(305, 58)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchModiCHRRegistration
        '
        Me.grpBatchModiCHRRegistration.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchModiCHRRegistration.AppearanceGroup.Options.UseFont = True
        Me.grpBatchModiCHRRegistration.CustomizationFormText = "LayoutControlGroup9"
        Me.grpBatchModiCHRRegistration.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem66, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem71})
        Me.grpBatchModiCHRRegistration.Location = New System.Drawing.Point(0, 173)
        Me.grpBatchModiCHRRegistration.Name = "grpBatchModiCHRRegistration"
        Me.grpBatchModiCHRRegistration.Size = New System.Drawing.Size(329, 67)
        Me.grpBatchModiCHRRegistration.Text = "Registration Date"
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.ceBatchModiCHRRegistrationDate
        Me.LayoutControlItem66.CustomizationFormText = "LayoutControlItem66"
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem66.MaxSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem66.MinSize = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(27, 24)
        Me.LayoutControlItem66.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem66.Text = "LayoutControlItem66"
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem66.TextToControlDistance = 0
        Me.LayoutControlItem66.TextVisible = False
        '
        'LayoutControlItem69
        '
        Me.LayoutControlItem69.Control = Me.dtBatchModiCHRRegistrationStartDate
        Me.LayoutControlItem69.CustomizationFormText = "LayoutControlItem69"
        Me.LayoutControlItem69.Location = New System.Drawing.Point(27, 0)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(132, 24)
        Me.LayoutControlItem69.Text = "LayoutControlItem69"
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem69.TextToControlDistance = 0
        Me.LayoutControlItem69.TextVisible = False
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.dtBatchModiCHRRegistrationEndDate
        Me.LayoutControlItem70.CustomizationFormText = "LayoutControlItem70"
        Me.LayoutControlItem70.Location = New System.Drawing.Point(171, 0)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(134, 24)
        Me.LayoutControlItem70.Text = "LayoutControlItem70"
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextToControlDistance = 0
        Me.LayoutControlItem70.TextVisible = False
        '
        'LayoutControlItem71
        '
        Me.LayoutControlItem71.Control = Me.LabelControl2
        Me.LayoutControlItem71.CustomizationFormText = "LayoutControlItem71"
        Me.LayoutControlItem71.Location = New System.Drawing.Point(159, 0)
        Me.LayoutControlItem71.MaxSize = New System.Drawing.Size(12, 17)
        Me.LayoutControlItem71.MinSize = New System.Drawing.Size(12, 17)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(12, 24)
        Me.LayoutControlItem71.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem71.Text = "LayoutControlItem71"
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextToControlDistance = 0
        Me.LayoutControlItem71.TextVisible = False
        '
        'LayoutControlItem68
        '
        Me.LayoutControlItem68.Control = Me.btBatchModiCHRSearch
        Me.LayoutControlItem68.CustomizationFormText = "LayoutControlItem68"
        Me.LayoutControlItem68.Location = New System.Drawing.Point(329, 240)
        Me.LayoutControlItem68.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(328, 32)
        Me.LayoutControlItem68.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem68.Text = "LayoutControlItem68"
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem68.TextToControlDistance = 0
        Me.LayoutControlItem68.TextVisible = False
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 240)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 32)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(329, 32)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Text = "EmptySpaceItem22"
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpBatchModiCHR
        '
        Me.grpBatchModiCHR.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBatchModiCHR.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        Me.grpBatchModiCHR.AppearanceGroup.Options.UseFont = True
        Me.grpBatchModiCHR.AppearanceGroup.Options.UseForeColor = True
        Me.grpBatchModiCHR.CustomizationFormText = "LayoutControlGroup8"
        Me.grpBatchModiCHR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblBatchModiCompany, Me.lblBatchModiDepartment, Me.lblBatchModiTitle, Me.lblBatchModiAccessRight3, Me.LayoutControlItem62, Me.LayoutControlItem67, Me.lblBatchModiEnrollDate, Me.lblBatchModiExpDate, Me.LayoutControlItem58, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.LayoutControlItem61, Me.LayoutControlItem63, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.LayoutControlItem72, Me.lblBatchModiAccessRight1, Me.lblBatchModiAccessRight2, Me.LayoutControlItem1, Me.LayoutControlItem99, Me.lblBatchModiAccessRight4, Me.lblBatchModiAccessRight5})
        Me.grpBatchModiCHR.Location = New System.Drawing.Point(691, 0)
        Me.grpBatchModiCHR.Name = "grpBatchModiCHR"
        Me.grpBatchModiCHR.Size = New System.Drawing.Size(425, 315)
        Me.grpBatchModiCHR.Text = "Batch Modification"
        '
        'lblBatchModiCompany
        '
        Me.lblBatchModiCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchModiCompany.AppearanceItemCaption.Options.UseFont = True
        Me.lblBatchModiCompany.Control = Me.cbeBatchModiCompany
        Me.lblBatchModiCompany.CustomizationFormText = "LayoutControlItem58"
        Me.lblBatchModiCompany.Location = New System.Drawing.Point(27, 0)
        Me.lblBatchModiCompany.Name = "lblBatchModiCompany"
        Me.lblBatchModiCompany.Size = New System.Drawing.Size(374, 24)
        Me.lblBatchModiCompany.Text = "Company"
        Me.lblBatchModiCompany.TextSize = New System.Drawing.Size(95, 13)
        '
        'lblBatchModiDepartment
        '
        Me.lblBatchModiDepartment.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchModiDepartment.AppearanceItemCaption.Options.UseFont = True
        Me.lblBatchModiDepartment.Control = Me.cbeBatchModiDepartment
        Me.lblBatchModiDepartment.CustomizationFormText = "LayoutControlItem59"
        Me.lblBatchModiDepartment.Location = New System.Drawing.Point(27, 24)
        Me.lblBatchModiDepartment.Name = "lblBatchModiDepartment"
        Me.lblBatchModiDepartment.Size = New System.Drawing.Size(374, 24)
        Me.lblBatchModiDepartment.Text = "Department"
        Me.lblBatchModiDepartment.TextSize = New System.Drawing.Size(95, 13)
        '
        'lblBatchModiTitle
        '
        Me.lblBatchModiTitle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchModiTitle.AppearanceItemCaption.Options.UseFont = True
    End Sub
End Class
