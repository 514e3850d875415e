Partial Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentInputTab()
        Me.lbRdIrisPassword.AppearanceItemCaption.Options.UseFont = True
        Me.lbRdIrisPassword.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbRdIrisPassword.Control = Me.teRdIrisPassword
        Me.lbRdIrisPassword.CustomizationFormText = "Password"
        Me.lbRdIrisPassword.Location = New System.Drawing.Point(0, 106)
        Me.lbRdIrisPassword.Name = "lbRdIrisPassword"
        Me.lbRdIrisPassword.Size = New System.Drawing.Size(727, 24)
        Me.lbRdIrisPassword.Text = "Password"
        Me.lbRdIrisPassword.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.btRDIrisConnectTest
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem62.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem62.MinSize = New System.Drawing.Size(83, 36)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(727, 36)
        Me.LayoutControlItem62.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem62.Text = "LayoutControlItem62"
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextToControlDistance = 0
        Me.LayoutControlItem62.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(727, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btRdSave
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(518, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(257, 40)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem54
        '
        Me.EmptySpaceItem54.AllowHotTrack = False
        Me.EmptySpaceItem54.CustomizationFormText = "EmptySpaceItem54"
        Me.EmptySpaceItem54.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem54.Name = "EmptySpaceItem54"
        Me.EmptySpaceItem54.Size = New System.Drawing.Size(518, 40)
        Me.EmptySpaceItem54.Text = "EmptySpaceItem54"
        Me.EmptySpaceItem54.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbReaderName, Me.LayoutControlItem48})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(775, 48)
        Me.LayoutControlGroup8.Text = "LayoutControlGroup8"
        Me.LayoutControlGroup8.TextVisible = False
        '
        'lbReaderName
        '
        Me.lbReaderName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReaderName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbReaderName.AppearanceItemCaption.Options.UseFont = True
        Me.lbReaderName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbReaderName.Control = Me.teReaderName
        Me.lbReaderName.CustomizationFormText = "LayoutControlItem18"
        Me.lbReaderName.Location = New System.Drawing.Point(0, 0)
        Me.lbReaderName.Name = "lbReaderName"
        Me.lbReaderName.Size = New System.Drawing.Size(631, 24)
        Me.lbReaderName.Text = "Reader Name"
        Me.lbReaderName.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.ceRdReaderEnable
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItem48.Text = "LayoutControlItem48"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextToControlDistance = 0
        Me.LayoutControlItem48.TextVisible = False
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 165)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Text = "EmptySpaceItem22"
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabInput
        '
        Me.tabInput.CustomizationFormText = "Input Device Setup"
        Me.tabInput.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabInBasic, Me.tabInAdvanced, Me.tabInRemark, Me.EmptySpaceItem13, Me.LayoutControlItem35, Me.EmptySpaceItem55, Me.LayoutControlGroup9, Me.EmptySpaceItem24})
        Me.tabInput.Location = New System.Drawing.Point(0, 0)
        Me.tabInput.Name = "tabInput"
        Me.tabInput.Size = New System.Drawing.Size(775, 654)
        Me.tabInput.Text = "Input"
        '
        'tabInBasic
        '
        Me.tabInBasic.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabInBasic.AppearanceGroup.Options.UseFont = True
        Me.tabInBasic.CustomizationFormText = "Input Basic Setup"
        Me.tabInBasic.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbInLocationArea, Me.lbInLocationFloor, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.lbInType, Me.LayoutControlItem54})
        Me.tabInBasic.Location = New System.Drawing.Point(0, 98)
        Me.tabInBasic.Name = "tabInBasic"
        Me.tabInBasic.Size = New System.Drawing.Size(775, 129)
        Me.tabInBasic.Text = "Basic"
        '
        'lbInLocationArea
        '
        Me.lbInLocationArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocationArea.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbInLocationArea.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocationArea.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbInLocationArea.Control = Me.cbeInArea
        Me.lbInLocationArea.CustomizationFormText = "Area"
        Me.lbInLocationArea.Location = New System.Drawing.Point(0, 0)
        Me.lbInLocationArea.Name = "lbInLocationArea"
        Me.lbInLocationArea.Size = New System.Drawing.Size(631, 26)
        Me.lbInLocationArea.Text = "Area"
        Me.lbInLocationArea.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbInLocationFloor
        '
        Me.lbInLocationFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInLocationFloor.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbInLocationFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lbInLocationFloor.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbInLocationFloor.Control = Me.cbeInFloor
        Me.lbInLocationFloor.CustomizationFormText = "Floor"
        Me.lbInLocationFloor.Location = New System.Drawing.Point(0, 26)
        Me.lbInLocationFloor.Name = "lbInLocationFloor"
        Me.lbInLocationFloor.Size = New System.Drawing.Size(631, 26)
        Me.lbInLocationFloor.Text = "Floor"
        Me.lbInLocationFloor.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btInAreaMngt
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btInFloorMngt
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(631, 26)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(27, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 52)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbInType
        '
        Me.lbInType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInType.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbInType.AppearanceItemCaption.Options.UseFont = True
        Me.lbInType.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbInType.Control = Me.cbeInType
        Me.lbInType.CustomizationFormText = "Input Device Type"
        Me.lbInType.Location = New System.Drawing.Point(0, 62)
        Me.lbInType.Name = "lbInType"
        Me.lbInType.Size = New System.Drawing.Size(520, 24)
        Me.lbInType.Text = "Input Device Type"
        Me.lbInType.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.ceInNotification
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(520, 62)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem54.Text = "LayoutControlItem54"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextToControlDistance = 0
        Me.LayoutControlItem54.TextVisible = False
        '
        'tabInAdvanced
        '
        Me.tabInAdvanced.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabInAdvanced.AppearanceGroup.Options.UseFont = True
        Me.tabInAdvanced.CustomizationFormText = "Advanced Setup"
        Me.tabInAdvanced.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbInTimeschedule, Me.lbInPointType, Me.EmptySpaceItem72, Me.EmptySpaceItem25, Me.EmptySpaceItem51, Me.lbInDoorContactDoorLock, Me.lbInDoorOpenAlarmDelayTime, Me.lbInDoorForcedOpenAlarmDelayTime, Me.LayoutControlItem89, Me.LayoutControlItem90, Me.lbInDoorContactAlarmEnable, Me.lbInputOPType, Me.EmptySpaceItem57})
        Me.tabInAdvanced.Location = New System.Drawing.Point(0, 237)
        Me.tabInAdvanced.Name = "tabInAdvanced"
        Me.tabInAdvanced.Size = New System.Drawing.Size(775, 251)
        Me.tabInAdvanced.Text = "Advanced"
        '
        'lbInTimeschedule
        '
        Me.lbInTimeschedule.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInTimeschedule.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbInTimeschedule.AppearanceItemCaption.Options.UseFont = True
        Me.lbInTimeschedule.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbInTimeschedule.Control = Me.cbeInTimeschedule
        Me.lbInTimeschedule.CustomizationFormText = "Input Operation Timeschedule"
        Me.lbInTimeschedule.Location = New System.Drawing.Point(0, 34)
        Me.lbInTimeschedule.Name = "lbInTimeschedule"
        Me.lbInTimeschedule.Size = New System.Drawing.Size(751, 24)
        Me.lbInTimeschedule.Text = "Input Operation Timeschedule"
        Me.lbInTimeschedule.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbInPointType
        '
        Me.lbInPointType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInPointType.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbInPointType.AppearanceItemCaption.Options.UseFont = True
        Me.lbInPointType.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbInPointType.Control = Me.cbeInPointType
        Me.lbInPointType.CustomizationFormText = "LayoutControlItem45"
        Me.lbInPointType.Location = New System.Drawing.Point(0, 0)
        Me.lbInPointType.Name = "lbInPointType"
        Me.lbInPointType.Size = New System.Drawing.Size(751, 24)
        Me.lbInPointType.Text = "Input Device Point Type (NO/NC)"
        Me.lbInPointType.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem72
        '
        Me.EmptySpaceItem72.AllowHotTrack = False
        Me.EmptySpaceItem72.CustomizationFormText = "EmptySpaceItem72"
        Me.EmptySpaceItem72.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem72.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem72.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem72.Name = "EmptySpaceItem72"
        Me.EmptySpaceItem72.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem72.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem72.Text = "EmptySpaceItem72"
        Me.EmptySpaceItem72.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem25.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem25.Text = "EmptySpaceItem25"
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem51
        '
        Me.EmptySpaceItem51.AllowHotTrack = False
        Me.EmptySpaceItem51.CustomizationFormText = "EmptySpaceItem51"
        Me.EmptySpaceItem51.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem51.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem51.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem51.Name = "EmptySpaceItem51"
        Me.EmptySpaceItem51.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem51.Text = "EmptySpaceItem51"
        Me.EmptySpaceItem51.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbInDoorContactDoorLock
        '
        Me.lbInDoorContactDoorLock.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInDoorContactDoorLock.AppearanceItemCaption.Options.UseFont = True
        Me.lbInDoorContactDoorLock.Control = Me.cbeInDoorContactDoorLock
        Me.lbInDoorContactDoorLock.CustomizationFormText = "Door Lock Info. of Door Contact"
        Me.lbInDoorContactDoorLock.Location = New System.Drawing.Point(0, 92)
        Me.lbInDoorContactDoorLock.Name = "lbInDoorContactDoorLock"
        Me.lbInDoorContactDoorLock.Size = New System.Drawing.Size(751, 24)
        Me.lbInDoorContactDoorLock.Text = "Door Lock Info. of Door Contact"
        Me.lbInDoorContactDoorLock.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbInDoorOpenAlarmDelayTime
        '
        Me.lbInDoorOpenAlarmDelayTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInDoorOpenAlarmDelayTime.AppearanceItemCaption.Options.UseFont = True
        Me.lbInDoorOpenAlarmDelayTime.Control = Me.cbeInDoorOpenAlarmDelayTime
        Me.lbInDoorOpenAlarmDelayTime.CustomizationFormText = "Door-Open Alarm Delay Time(100ms)"
        Me.lbInDoorOpenAlarmDelayTime.Location = New System.Drawing.Point(0, 126)
        Me.lbInDoorOpenAlarmDelayTime.Name = "lbInDoorOpenAlarmDelayTime"
        Me.lbInDoorOpenAlarmDelayTime.Size = New System.Drawing.Size(520, 24)
        Me.lbInDoorOpenAlarmDelayTime.Text = "Door-Open Alarm Delay Time(sec.)"
        Me.lbInDoorOpenAlarmDelayTime.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbInDoorForcedOpenAlarmDelayTime
        '
        Me.lbInDoorForcedOpenAlarmDelayTime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInDoorForcedOpenAlarmDelayTime.AppearanceItemCaption.Options.UseFont = True
        Me.lbInDoorForcedOpenAlarmDelayTime.Control = Me.cbeInDoorForcedOpenAlarmDelayTime
        Me.lbInDoorForcedOpenAlarmDelayTime.CustomizationFormText = "Door-Forced-Open Alarm Delay Time(100ms)"
        Me.lbInDoorForcedOpenAlarmDelayTime.Location = New System.Drawing.Point(0, 150)
        Me.lbInDoorForcedOpenAlarmDelayTime.Name = "lbInDoorForcedOpenAlarmDelayTime"
        Me.lbInDoorForcedOpenAlarmDelayTime.Size = New System.Drawing.Size(520, 24)
        Me.lbInDoorForcedOpenAlarmDelayTime.Text = "Door-Forced-Open Alarm Delay Time(sec.)"
        Me.lbInDoorForcedOpenAlarmDelayTime.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.ceInDoorOpenAlarmEnable
        Me.LayoutControlItem89.CustomizationFormText = "LayoutControlItem89"
        Me.LayoutControlItem89.Location = New System.Drawing.Point(520, 126)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem89.Text = "LayoutControlItem89"
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextToControlDistance = 0
        Me.LayoutControlItem89.TextVisible = False
        '
        'LayoutControlItem90
        '
        Me.LayoutControlItem90.Control = Me.ceInDoorForcedOpenAlarmEnable
        Me.LayoutControlItem90.CustomizationFormText = "LayoutControlItem90"
        Me.LayoutControlItem90.Location = New System.Drawing.Point(520, 150)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem90.Text = "LayoutControlItem90"
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextToControlDistance = 0
        Me.LayoutControlItem90.TextVisible = False
        '
        'lbInDoorContactAlarmEnable
        '
        Me.lbInDoorContactAlarmEnable.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInDoorContactAlarmEnable.AppearanceItemCaption.Options.UseFont = True
        Me.lbInDoorContactAlarmEnable.Control = Me.cbeInDoorContactAlarmEnable
        Me.lbInDoorContactAlarmEnable.CustomizationFormText = "Door Contact Alarm Enable"
        Me.lbInDoorContactAlarmEnable.Location = New System.Drawing.Point(0, 68)
        Me.lbInDoorContactAlarmEnable.Name = "lbInDoorContactAlarmEnable"
        Me.lbInDoorContactAlarmEnable.Size = New System.Drawing.Size(751, 24)
        Me.lbInDoorContactAlarmEnable.Text = "Door Contact Alarm Enable"
        Me.lbInDoorContactAlarmEnable.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbInputOPType
        '
        Me.lbInputOPType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInputOPType.AppearanceItemCaption.Options.UseFont = True
        Me.lbInputOPType.Control = Me.cbeInputOPType
        Me.lbInputOPType.CustomizationFormText = "Input 4 Status Function Enable"
        Me.lbInputOPType.Location = New System.Drawing.Point(0, 184)
        Me.lbInputOPType.Name = "lbInputOPType"
        Me.lbInputOPType.Size = New System.Drawing.Size(751, 24)
        Me.lbInputOPType.Text = "Input 4 Status Function Enable"
        Me.lbInputOPType.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem57
        '
        Me.EmptySpaceItem57.AllowHotTrack = False
        Me.EmptySpaceItem57.CustomizationFormText = "EmptySpaceItem57"
        Me.EmptySpaceItem57.Location = New System.Drawing.Point(0, 174)
        Me.EmptySpaceItem57.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem57.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem57.Name = "EmptySpaceItem57"
        Me.EmptySpaceItem57.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem57.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem57.Text = "EmptySpaceItem57"
        Me.EmptySpaceItem57.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabInRemark
        '
        Me.tabInRemark.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabInRemark.AppearanceGroup.Options.UseFont = True
        Me.tabInRemark.CustomizationFormText = "Memo"
        Me.tabInRemark.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbInRemark})
        Me.tabInRemark.Location = New System.Drawing.Point(0, 488)
        Me.tabInRemark.Name = "tabInRemark"
        Me.tabInRemark.Size = New System.Drawing.Size(775, 166)
        Me.tabInRemark.Text = "Memo"
        '
        'lbInRemark
        '
        Me.lbInRemark.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInRemark.AppearanceItemCaption.Options.UseFont = True
        Me.lbInRemark.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lbInRemark.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbInRemark.Control = Me.teInMemo
        Me.lbInRemark.CustomizationFormText = "Input Memo"
        Me.lbInRemark.Location = New System.Drawing.Point(0, 0)
        Me.lbInRemark.Name = "lbInRemark"
        Me.lbInRemark.Size = New System.Drawing.Size(751, 123)
        Me.lbInRemark.Text = "Memo"
        Me.lbInRemark.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btInSave
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(518, 0)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(257, 40)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'EmptySpaceItem55
        '
        Me.EmptySpaceItem55.AllowHotTrack = False
        Me.EmptySpaceItem55.CustomizationFormText = "EmptySpaceItem55"
        Me.EmptySpaceItem55.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem55.MaxSize = New System.Drawing.Size(0, 40)
        Me.EmptySpaceItem55.MinSize = New System.Drawing.Size(10, 40)
        Me.EmptySpaceItem55.Name = "EmptySpaceItem55"
        Me.EmptySpaceItem55.Size = New System.Drawing.Size(518, 40)
        Me.EmptySpaceItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem55.Text = "EmptySpaceItem55"
        Me.EmptySpaceItem55.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbInputName, Me.LayoutControlItem49})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(775, 48)
        Me.LayoutControlGroup9.Text = "LayoutControlGroup9"
        Me.LayoutControlGroup9.TextVisible = False
        '
        'lbInputName
        '
        Me.lbInputName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInputName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbInputName.AppearanceItemCaption.Options.UseFont = True
        Me.lbInputName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbInputName.Control = Me.teInputName
        Me.lbInputName.CustomizationFormText = "Input Device Name"
        Me.lbInputName.Location = New System.Drawing.Point(0, 0)
        Me.lbInputName.Name = "lbInputName"
        Me.lbInputName.Size = New System.Drawing.Size(631, 24)
        Me.lbInputName.Text = "Input Device Name"
        Me.lbInputName.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.ceInInputEnable
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 227)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.Text = "EmptySpaceItem24"
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
    End Sub

End Class
