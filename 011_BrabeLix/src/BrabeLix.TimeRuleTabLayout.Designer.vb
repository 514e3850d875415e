Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentTimeRuleTabLayout()

        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbBasicWorkingHour
        '
        Me.lbBasicWorkingHour.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBasicWorkingHour.AppearanceItemCaption.Options.UseFont = True
        Me.lbBasicWorkingHour.Control = Me.tmBasicWorkingHour
        Me.lbBasicWorkingHour.CustomizationFormText = "LayoutControlItem19"
        Me.lbBasicWorkingHour.Location = New System.Drawing.Point(20, 172)
        Me.lbBasicWorkingHour.Name = "lbBasicWorkingHour"
        Me.lbBasicWorkingHour.Size = New System.Drawing.Size(276, 24)
        Me.lbBasicWorkingHour.Text = "기본근무시간"
        Me.lbBasicWorkingHour.TextSize = New System.Drawing.Size(113, 13)
        Me.lbBasicWorkingHour.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lbHM_05
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(296, 172)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(1017, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        Me.LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 33)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 139)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1313, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 57)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.Text = "EmptySpaceItem24"
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbMinimumWorkingHour
        '
        Me.lbMinimumWorkingHour.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMinimumWorkingHour.AppearanceItemCaption.Options.UseFont = True
        Me.lbMinimumWorkingHour.Control = Me.tmMinimunWorkingHour
        Me.lbMinimumWorkingHour.CustomizationFormText = "LayoutControlItem21"
        Me.lbMinimumWorkingHour.Location = New System.Drawing.Point(20, 91)
        Me.lbMinimumWorkingHour.Name = "lbMinimumWorkingHour"
        Me.lbMinimumWorkingHour.Size = New System.Drawing.Size(276, 24)
        Me.lbMinimumWorkingHour.Text = "근무인정최소시간"
        Me.lbMinimumWorkingHour.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 91)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lbHM_06
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(306, 91)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(1007, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(296, 91)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 81)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(1313, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblOneDayHour
        '
        Me.lblOneDayHour.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOneDayHour.AppearanceItemCaption.Options.UseFont = True
        Me.lblOneDayHour.Control = Me.tmOneDayHour
        Me.lblOneDayHour.CustomizationFormText = "LayoutControlItem23"
        Me.lblOneDayHour.Location = New System.Drawing.Point(20, 115)
        Me.lblOneDayHour.Name = "lblOneDayHour"
        Me.lblOneDayHour.Size = New System.Drawing.Size(276, 24)
        Me.lblOneDayHour.Text = "하루기준시간"
        Me.lblOneDayHour.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 115)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.lbHM_07
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(306, 115)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(1007, 24)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 172)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.CustomizationFormText = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(0, 196)
        Me.EmptySpaceItem33.MaxSize = New System.Drawing.Size(0, 18)
        Me.EmptySpaceItem33.MinSize = New System.Drawing.Size(10, 18)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(1313, 18)
        Me.EmptySpaceItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem33.Text = "EmptySpaceItem33"
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(1313, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'grOverTimeSetting
        '
        Me.grOverTimeSetting.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grOverTimeSetting.AppearanceGroup.Options.UseFont = True
        Me.grOverTimeSetting.CustomizationFormText = "LayoutControlGroup14"
        Me.grOverTimeSetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem15, Me.lbOvertimeHour, Me.EmptySpaceItem17, Me.lbHM_08, Me.EmptySpaceItem18, Me.LayoutControlItem27, Me.lbMinimunOvertimeHour, Me.EmptySpaceItem19, Me.LayoutControlItem29, Me.EmptySpaceItem13})
        Me.grOverTimeSetting.Location = New System.Drawing.Point(0, 305)
        Me.grOverTimeSetting.Name = "grOverTimeSetting"
        Me.grOverTimeSetting.Size = New System.Drawing.Size(1337, 223)
        Me.grOverTimeSetting.Text = "야근시간설정"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbOvertimeHour
        '
        Me.lbOvertimeHour.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOvertimeHour.AppearanceItemCaption.Options.UseFont = True
        Me.lbOvertimeHour.Control = Me.tmOvertimeHourS
        Me.lbOvertimeHour.CustomizationFormText = "LayoutControlItem25"
        Me.lbOvertimeHour.Location = New System.Drawing.Point(20, 0)
        Me.lbOvertimeHour.Name = "lbOvertimeHour"
        Me.lbOvertimeHour.Size = New System.Drawing.Size(276, 24)
        Me.lbOvertimeHour.Text = "야근근무시간"
        Me.lbOvertimeHour.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(296, 0)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbHM_08
        '
        Me.lbHM_08.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_08.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_08.Control = Me.tmOvertimeHourE
        Me.lbHM_08.CustomizationFormText = "LayoutControlItem26"
        Me.lbHM_08.Location = New System.Drawing.Point(306, 0)
        Me.lbHM_08.Name = "lbHM_08"
        Me.lbHM_08.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_08.Text = "시:분"
        Me.lbHM_08.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(583, 0)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lbHM_09
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(593, 0)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'lbMinimunOvertimeHour
        '
        Me.lbMinimunOvertimeHour.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMinimunOvertimeHour.AppearanceItemCaption.Options.UseFont = True
        Me.lbMinimunOvertimeHour.Control = Me.tmMinimumOverTimeHour
        Me.lbMinimunOvertimeHour.CustomizationFormText = "LayoutControlItem28"
        Me.lbMinimunOvertimeHour.Location = New System.Drawing.Point(20, 24)
        Me.lbMinimunOvertimeHour.Name = "lbMinimunOvertimeHour"
        Me.lbMinimunOvertimeHour.Size = New System.Drawing.Size(276, 24)
        Me.lbMinimunOvertimeHour.Text = "야근인정최소시간"
        Me.lbMinimunOvertimeHour.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(296, 24)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lbHM_10
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(306, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(1007, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(1313, 132)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'grETCSetting
        '
        Me.grETCSetting.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grETCSetting.AppearanceGroup.Options.UseFont = True
        Me.grETCSetting.CustomizationFormText = "LayoutControlGroup15"
        Me.grETCSetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbExceptionWorkTime1, Me.EmptySpaceItem22, Me.lbHM_11, Me.LayoutControlItem32, Me.EmptySpaceItem4, Me.lbExceptionWorkTime2, Me.lbExceptionWorkTime3, Me.lbExceptionWorkTime4, Me.lbExceptionWorkTime5, Me.EmptySpaceItem21, Me.EmptySpaceItem23, Me.EmptySpaceItem25, Me.EmptySpaceItem26, Me.EmptySpaceItem27, Me.lbHM_12, Me.lbHM_13, Me.lbHM_14, Me.EmptySpaceItem28, Me.lbHM_15, Me.EmptySpaceItem29, Me.EmptySpaceItem30, Me.EmptySpaceItem31, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.EmptySpaceItem32})
        Me.grETCSetting.Location = New System.Drawing.Point(0, 528)
        Me.grETCSetting.Name = "grETCSetting"
        Me.grETCSetting.Size = New System.Drawing.Size(1337, 173)
        Me.grETCSetting.Text = "기타설정"
        Me.grETCSetting.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbExceptionWorkTime1
        '
        Me.lbExceptionWorkTime1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExceptionWorkTime1.AppearanceItemCaption.Options.UseFont = True
        Me.lbExceptionWorkTime1.Control = Me.tmExceptionTimeS1
        Me.lbExceptionWorkTime1.CustomizationFormText = "LayoutControlItem30"
        Me.lbExceptionWorkTime1.Location = New System.Drawing.Point(20, 0)
        Me.lbExceptionWorkTime1.Name = "lbExceptionWorkTime1"
        Me.lbExceptionWorkTime1.Size = New System.Drawing.Size(276, 24)
        Me.lbExceptionWorkTime1.Text = "예외근무시간1"
        Me.lbExceptionWorkTime1.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(296, 0)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Text = "EmptySpaceItem22"
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbHM_11
        '
        Me.lbHM_11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_11.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_11.Control = Me.tmExceptionTimeE1
        Me.lbHM_11.CustomizationFormText = "LayoutControlItem31"
        Me.lbHM_11.Location = New System.Drawing.Point(306, 0)
        Me.lbHM_11.Name = "lbHM_11"
        Me.lbHM_11.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_11.Text = "시:분~"
        Me.lbHM_11.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.lbHM_16
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(593, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem32"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextToControlDistance = 0
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(583, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbExceptionWorkTime2
        '
        Me.lbExceptionWorkTime2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExceptionWorkTime2.AppearanceItemCaption.Options.UseFont = True
        Me.lbExceptionWorkTime2.Control = Me.tmExceptionTimeS2
        Me.lbExceptionWorkTime2.CustomizationFormText = "LayoutControlItem33"
        Me.lbExceptionWorkTime2.Location = New System.Drawing.Point(20, 24)
        Me.lbExceptionWorkTime2.Name = "lbExceptionWorkTime2"
        Me.lbExceptionWorkTime2.Size = New System.Drawing.Size(276, 24)
        Me.lbExceptionWorkTime2.Text = "예외근무시간2"
        Me.lbExceptionWorkTime2.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbExceptionWorkTime3
        '
        Me.lbExceptionWorkTime3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExceptionWorkTime3.AppearanceItemCaption.Options.UseFont = True
        Me.lbExceptionWorkTime3.Control = Me.tmExceptionTimeS3
        Me.lbExceptionWorkTime3.CustomizationFormText = "LayoutControlItem34"
        Me.lbExceptionWorkTime3.Location = New System.Drawing.Point(20, 48)
        Me.lbExceptionWorkTime3.Name = "lbExceptionWorkTime3"
        Me.lbExceptionWorkTime3.Size = New System.Drawing.Size(276, 24)
        Me.lbExceptionWorkTime3.Text = "예외근무시간3"
        Me.lbExceptionWorkTime3.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbExceptionWorkTime4
        '
        Me.lbExceptionWorkTime4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExceptionWorkTime4.AppearanceItemCaption.Options.UseFont = True
        Me.lbExceptionWorkTime4.Control = Me.tmExceptionTimeS4
        Me.lbExceptionWorkTime4.CustomizationFormText = "LayoutControlItem35"
        Me.lbExceptionWorkTime4.Location = New System.Drawing.Point(20, 72)
        Me.lbExceptionWorkTime4.Name = "lbExceptionWorkTime4"
        Me.lbExceptionWorkTime4.Size = New System.Drawing.Size(276, 24)
        Me.lbExceptionWorkTime4.Text = "예외근무시간4"
        Me.lbExceptionWorkTime4.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbExceptionWorkTime5
        '
        Me.lbExceptionWorkTime5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExceptionWorkTime5.AppearanceItemCaption.Options.UseFont = True
        Me.lbExceptionWorkTime5.Control = Me.tmExceptionTimeS5
        Me.lbExceptionWorkTime5.CustomizationFormText = "LayoutControlItem36"
        Me.lbExceptionWorkTime5.Location = New System.Drawing.Point(20, 96)
        Me.lbExceptionWorkTime5.Name = "lbExceptionWorkTime5"
        Me.lbExceptionWorkTime5.Size = New System.Drawing.Size(276, 24)
        Me.lbExceptionWorkTime5.Text = "예외근무시간5"
        Me.lbExceptionWorkTime5.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(20, 120)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(296, 24)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem23.Text = "EmptySpaceItem23"
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(296, 48)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem25.Text = "EmptySpaceItem25"
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(296, 72)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem26.Text = "EmptySpaceItem26"
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(296, 96)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
    End Sub

End Class
