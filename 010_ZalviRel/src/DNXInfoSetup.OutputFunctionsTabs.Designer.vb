Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Public Class DNXInfoSetup
    Inherits XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentOutputFunctionsTabs()
        '
        'tabOutput
        '
        Me.tabOutput.CustomizationFormText = "Output Device Setup"
        Me.tabOutput.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabOuBasic, Me.tabOuRemark, Me.tabOuAdvanced, Me.EmptySpaceItem8, Me.LayoutControlItem40, Me.EmptySpaceItem52, Me.EmptySpaceItem56, Me.LayoutControlGroup10, Me.EmptySpaceItem26})
        Me.tabOutput.Location = New System.Drawing.Point(0, 0)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.Size = New System.Drawing.Size(775, 654)
        Me.tabOutput.Text = "Output"
        '
        'tabOuBasic
        '
        Me.tabOuBasic.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOuBasic.AppearanceGroup.Options.UseFont = True
        Me.tabOuBasic.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOuBasic.AppearanceItemCaption.Options.UseFont = True
        Me.tabOuBasic.CustomizationFormText = "Output Basic Setup"
        Me.tabOuBasic.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbOuLocationArea, Me.lbOuLocationFloor, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem28, Me.lbOuType})
        Me.tabOuBasic.Location = New System.Drawing.Point(0, 98)
        Me.tabOuBasic.Name = "tabOuBasic"
        Me.tabOuBasic.Size = New System.Drawing.Size(775, 129)
        Me.tabOuBasic.Text = "Basic Setup"
        '
        'lbOuLocationArea
        '
        Me.lbOuLocationArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuLocationArea.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbOuLocationArea.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuLocationArea.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbOuLocationArea.Control = Me.cbeOuArea
        Me.lbOuLocationArea.CustomizationFormText = "LayoutControlItem12"
        Me.lbOuLocationArea.Location = New System.Drawing.Point(0, 0)
        Me.lbOuLocationArea.Name = "lbOuArea"
        Me.lbOuLocationArea.Size = New System.Drawing.Size(631, 26)
        Me.lbOuLocationArea.Text = "Area"
        Me.lbOuLocationArea.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbOuLocationFloor
        '
        Me.lbOuLocationFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuLocationFloor.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbOuLocationFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuLocationFloor.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbOuLocationFloor.Control = Me.cbeOuFloor
        Me.lbOuLocationFloor.CustomizationFormText = "LayoutControlItem13"
        Me.lbOuLocationFloor.Location = New System.Drawing.Point(0, 26)
        Me.lbOuLocationFloor.Name = "lbOuLocationFloor"
        Me.lbOuLocationFloor.Size = New System.Drawing.Size(631, 26)
        Me.lbOuLocationFloor.Text = "Floor"
        Me.lbOuLocationFloor.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btOuAreaMngt
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btOuFloorMngt
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(631, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(0, 52)
        Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem28.Text = "EmptySpaceItem28"
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbOuType
        '
        Me.lbOuType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuType.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbOuType.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuType.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbOuType.Control = Me.cbeOuType
        Me.lbOuType.CustomizationFormText = "Output Device Type"
        Me.lbOuType.Location = New System.Drawing.Point(0, 62)
        Me.lbOuType.Name = "lbOuType"
        Me.lbOuType.Size = New System.Drawing.Size(751, 24)
        Me.lbOuType.Text = "Output Device Type"
        Me.lbOuType.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabOuRemark
        '
        Me.tabOuRemark.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOuRemark.AppearanceGroup.Options.UseFont = True
        Me.tabOuRemark.CustomizationFormText = "Memo"
        Me.tabOuRemark.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbOuRemark})
        Me.tabOuRemark.Location = New System.Drawing.Point(0, 333)
        Me.tabOuRemark.Name = "tabOuRemark"
        Me.tabOuRemark.Size = New System.Drawing.Size(775, 321)
        Me.tabOuRemark.Text = "Memo"
        '
        'lbOuRemark
        '
        Me.lbOuRemark.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuRemark.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuRemark.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lbOuRemark.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbOuRemark.Control = Me.teOuMemo
        Me.lbOuRemark.CustomizationFormText = "LayoutControlItem44"
        Me.lbOuRemark.Location = New System.Drawing.Point(0, 0)
        Me.lbOuRemark.Name = "lbOuRemark"
        Me.lbOuRemark.Size = New System.Drawing.Size(751, 278)
        Me.lbOuRemark.Text = "Memo"
        Me.lbOuRemark.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabOuAdvanced
        '
        Me.tabOuAdvanced.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOuAdvanced.AppearanceGroup.Options.UseFont = True
        Me.tabOuAdvanced.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOuAdvanced.AppearanceItemCaption.Options.UseFont = True
        Me.tabOuAdvanced.CustomizationFormText = "Advanced Setup"
        Me.tabOuAdvanced.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbOuTimeschedule, Me.lbOuTimescheduleOption})
        Me.tabOuAdvanced.Location = New System.Drawing.Point(0, 242)
        Me.tabOuAdvanced.Name = "tabOuAdvanced"
        Me.tabOuAdvanced.Size = New System.Drawing.Size(775, 91)
        Me.tabOuAdvanced.Text = "Advanced Setup"
        '
        'lbOuTimeschedule
        '
        Me.lbOuTimeschedule.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuTimeschedule.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbOuTimeschedule.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuTimeschedule.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbOuTimeschedule.Control = Me.cbeOuTimeschedule
        Me.lbOuTimeschedule.CustomizationFormText = "LayoutControlItem43"
        Me.lbOuTimeschedule.Location = New System.Drawing.Point(0, 0)
        Me.lbOuTimeschedule.Name = "lbOuTimeschedule"
        Me.lbOuTimeschedule.Size = New System.Drawing.Size(751, 24)
        Me.lbOuTimeschedule.Text = "Operating Timeschedule"
        Me.lbOuTimeschedule.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbOuTimescheduleOption
        '
        Me.lbOuTimescheduleOption.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuTimescheduleOption.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuTimescheduleOption.Control = Me.cbeOuTimescheduleOption
        Me.lbOuTimescheduleOption.CustomizationFormText = "Operating Timeschedule Option"
        Me.lbOuTimescheduleOption.Location = New System.Drawing.Point(0, 24)
        Me.lbOuTimescheduleOption.Name = "lbOuTimescheduleOption"
        Me.lbOuTimescheduleOption.Size = New System.Drawing.Size(751, 24)
        Me.lbOuTimescheduleOption.Text = "Operating Timeschedule Option"
        Me.lbOuTimescheduleOption.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.btOuSave
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(518, 0)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(257, 40)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.Text = "LayoutControlItem40"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextToControlDistance = 0
        Me.LayoutControlItem40.TextVisible = False
        '
        'EmptySpaceItem52
        '
        Me.EmptySpaceItem52.AllowHotTrack = False
        Me.EmptySpaceItem52.CustomizationFormText = "EmptySpaceItem52"
        Me.EmptySpaceItem52.Location = New System.Drawing.Point(259, 0)
        Me.EmptySpaceItem52.MaxSize = New System.Drawing.Size(0, 40)
        Me.EmptySpaceItem52.MinSize = New System.Drawing.Size(10, 40)
        Me.EmptySpaceItem52.Name = "EmptySpaceItem52"
        Me.EmptySpaceItem52.Size = New System.Drawing.Size(259, 40)
        Me.EmptySpaceItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem52.Text = "EmptySpaceItem52"
        Me.EmptySpaceItem52.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem56
        '
        Me.EmptySpaceItem56.AllowHotTrack = False
        Me.EmptySpaceItem56.CustomizationFormText = "EmptySpaceItem56"
        Me.EmptySpaceItem56.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem56.Name = "EmptySpaceItem56"
        Me.EmptySpaceItem56.Size = New System.Drawing.Size(259, 40)
        Me.EmptySpaceItem56.Text = "EmptySpaceItem56"
        Me.EmptySpaceItem56.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbOuName, Me.LayoutControlItem50})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(775, 48)
        Me.LayoutControlGroup10.Text = "LayoutControlGroup10"
        Me.LayoutControlGroup10.TextVisible = False
        '
        'lbOuName
        '
        Me.lbOuName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOuName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbOuName.AppearanceItemCaption.Options.UseFont = True
        Me.lbOuName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbOuName.Control = Me.teOutputName
        Me.lbOuName.CustomizationFormText = "LayoutControlItem38"
        Me.lbOuName.Location = New System.Drawing.Point(0, 0)
        Me.lbOuName.Name = "lbOuName"
        Me.lbOuName.Size = New System.Drawing.Size(631, 24)
        Me.lbOuName.Text = "Output Device Name"
        Me.lbOuName.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.ceOuOutputEnable
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(0, 227)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(775, 15)
        Me.EmptySpaceItem26.Text = "EmptySpaceItem26"
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabFunctions
        '
        Me.tabFunctions.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFunctions.AppearanceTabPage.Header.ForeColor = System.Drawing.Color.DarkOrange
        Me.tabFunctions.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabFunctions.AppearanceTabPage.Header.Options.UseForeColor = True
        Me.tabFunctions.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFunctions.AppearanceTabPage.HeaderHotTracked.ForeColor = System.Drawing.Color.OrangeRed
        Me.tabFunctions.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.tabFunctions.AppearanceTabPage.HeaderHotTracked.Options.UseForeColor = True
        Me.tabFunctions.CustomizationFormText = "Time Setup && Initialization"
        Me.tabFunctions.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabFuTimeInit, Me.LayoutControlGroup1})
        Me.tabFunctions.Location = New System.Drawing.Point(0, 0)
        Me.tabFunctions.Name = "tabFunctions"
        Me.tabFunctions.Size = New System.Drawing.Size(775, 654)
        Me.tabFunctions.Text = "Functions"
        '
        'tabFuTimeInit
        '
        Me.tabFuTimeInit.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFuTimeInit.AppearanceGroup.Options.UseFont = True
        Me.tabFuTimeInit.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFuTimeInit.AppearanceItemCaption.Options.UseFont = True
        Me.tabFuTimeInit.CustomizationFormText = "Informations / Time / Initialization"
        Me.tabFuTimeInit.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabFuControllerList, Me.tabFuDateTime, Me.tabFuInitialization, Me.EmptySpaceItem6, Me.tabFuFunctionList, Me.EmptySpaceItem27})
        Me.tabFuTimeInit.Location = New System.Drawing.Point(0, 56)
        Me.tabFuTimeInit.Name = "tabFuTimeInit"
        Me.tabFuTimeInit.Size = New System.Drawing.Size(775, 598)
        Me.tabFuTimeInit.Text = "Informations / Time / Initialization"
        Me.tabFuTimeInit.TextVisible = False
        '
        'tabFuControllerList
        '
        Me.tabFuControllerList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFuControllerList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tabFuControllerList.AppearanceGroup.Options.UseFont = True
        Me.tabFuControllerList.AppearanceGroup.Options.UseForeColor = True
        Me.tabFuControllerList.CustomizationFormText = "Controller List"
        Me.tabFuControllerList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem51, Me.LayoutControlItem16})
        Me.tabFuControllerList.Location = New System.Drawing.Point(0, 65)
        Me.tabFuControllerList.Name = "tabFuControllerList"
        Me.tabFuControllerList.Size = New System.Drawing.Size(751, 347)
        Me.tabFuControllerList.Text = "Controller List"
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.clbFuDeviceList
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(550, 304)
        Me.LayoutControlItem51.Text = "LayoutControlItem51"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextToControlDistance = 0
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btFuUpload
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(550, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(177, 304)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'tabFuDateTime
        '
        Me.tabFuDateTime.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFuDateTime.AppearanceGroup.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tabFuDateTime.AppearanceGroup.Options.UseFont = True
        Me.tabFuDateTime.AppearanceGroup.Options.UseForeColor = True
        Me.tabFuDateTime.CustomizationFormText = "LayoutControlGroup11"
        Me.tabFuDateTime.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuTime, Me.LayoutControlItem18, Me.lblFuDate})
        Me.tabFuDateTime.Location = New System.Drawing.Point(0, 422)
        Me.tabFuDateTime.Name = "tabFuDateTime"
        Me.tabFuDateTime.Size = New System.Drawing.Size(395, 152)
        Me.tabFuDateTime.Text = "Date && Time Setup"
        '
        'lblFuTime
        '
        Me.lblFuTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuTime.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuTime.Control = Me.deFuTime
        Me.lblFuTime.CustomizationFormText = "Time"
        Me.lblFuTime.Location = New System.Drawing.Point(0, 69)
        Me.lblFuTime.Name = "lblFuTime"
        Me.lblFuTime.Size = New System.Drawing.Size(371, 40)
        Me.lblFuTime.Text = "Time"
        Me.lblFuTime.TextLocation = DevExpress.Utils.Locations.Right
        Me.lblFuTime.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.rgpFuDateTime
        Me.LayoutControlItem18.CustomizationFormText = " "
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 29)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(54, 29)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(371, 29)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = " "
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'lblFuDate
        '
        Me.lblFuDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuDate.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuDate.Control = Me.deFuDate
        Me.lblFuDate.CustomizationFormText = "Date"
        Me.lblFuDate.Location = New System.Drawing.Point(0, 29)
        Me.lblFuDate.Name = "lblFuDate"
        Me.lblFuDate.Size = New System.Drawing.Size(371, 40)
        Me.lblFuDate.Text = "Date"
        Me.lblFuDate.TextLocation = DevExpress.Utils.Locations.Right
        Me.lblFuDate.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabFuInitialization
        '
        Me.tabFuInitialization.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabFuInitialization.AppearanceGroup.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tabFuInitialization.AppearanceGroup.Options.UseFont = True
        Me.tabFuInitialization.AppearanceGroup.Options.UseForeColor = True
        Me.tabFuInitialization.CustomizationFormText = "LayoutControlGroup15"
        Me.tabFuInitialization.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuInitializationType})
        Me.tabFuInitialization.Location = New System.Drawing.Point(395, 422)
        Me.tabFuInitialization.Name = "tabFuInitialization"
        Me.tabFuInitialization.Size = New System.Drawing.Size(356, 152)
        Me.tabFuInitialization.Text = "Initialization"
        '
        'lblFuInitializationType
        '
        Me.lblFuInitializationType.Control = Me.clbFuInitialization
        Me.lblFuInitializationType.CustomizationFormText = "LayoutControlItem52"
        Me.lblFuInitializationType.Location = New System.Drawing.Point(0, 0)
        Me.lblFuInitializationType.Name = "lblFuInitializationType"
        Me.lblFuInitializationType.Size = New System.Drawing.Size(332, 109)
        Me.lblFuInitializationType.Text = "Initialization Type"
        Me.lblFuInitializationType.TextSize = New System.Drawing.Size(0, 0)
        Me.lblFuInitializationType.TextToControlDistance = 0
        Me.lblFuInitializationType.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 412)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabFuFunctionList
        '
        Me.tabFuFunctionList.CustomizationFormText = "LayoutControlGroup16"
        Me.tabFuFunctionList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
        Me.tabFuFunctionList.Location = New System.Drawing.Point(0, 0)
        Me.tabFuFunctionList.Name = "tabFuFunctionList"
        Me.tabFuFunctionList.Size = New System.Drawing.Size(751, 55)
        Me.tabFuFunctionList.Text = "Functions"
        Me.tabFuFunctionList.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.rgpFuFunction
        Me.LayoutControlItem17.CustomizationFormText = " "
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(727, 31)
        Me.LayoutControlItem17.Text = " "
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem26})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(775, 56)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btRdOutputOPMgnt
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(247, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(375, 32)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btFunction
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(375, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(63, 32)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(376, 32)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(360, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 701)
        '
        'tabDeviceList
        '
        Me.tabDeviceList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDeviceList.AppearanceGroup.Options.UseFont = True
        Me.tabDeviceList.CustomizationFormText = "LayoutControlGroup4"
        Me.tabDeviceList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem13})
        Me.tabDeviceList.Location = New System.Drawing.Point(0, 0)
        Me.tabDeviceList.Name = "tabDeviceList"
        Me.tabDeviceList.Size = New System.Drawing.Size(360, 701)
        Me.tabDeviceList.Text = "Device List"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tvwDeviceList
        Me.LayoutControlItem1.CustomizationFormText = "tvwDeviceList"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(336, 618)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"

    End Sub

End Class
