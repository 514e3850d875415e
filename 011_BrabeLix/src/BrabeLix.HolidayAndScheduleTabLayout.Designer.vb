Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentHolidayAndScheduleTabLayout()
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbHM_12
        '
        Me.lbHM_12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_12.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_12.Control = Me.tmExceptionTimeE2
        Me.lbHM_12.CustomizationFormText = "LayoutControlItem16"
        Me.lbHM_12.Location = New System.Drawing.Point(306, 24)
        Me.lbHM_12.Name = "lbHM_12"
        Me.lbHM_12.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_12.Text = "시:분~"
        Me.lbHM_12.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbHM_13
        '
        Me.lbHM_13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_13.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_13.Control = Me.tmExceptionTimeE3
        Me.lbHM_13.CustomizationFormText = "LayoutControlItem37"
        Me.lbHM_13.Location = New System.Drawing.Point(306, 48)
        Me.lbHM_13.Name = "lbHM_13"
        Me.lbHM_13.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_13.Text = "시:분~"
        Me.lbHM_13.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbHM_14
        '
        Me.lbHM_14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_14.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_14.Control = Me.tmExceptionTimeE4
        Me.lbHM_14.CustomizationFormText = "LayoutControlItem17"
        Me.lbHM_14.Location = New System.Drawing.Point(306, 72)
        Me.lbHM_14.Name = "lbHM_14"
        Me.lbHM_14.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_14.Text = "시:분~"
        Me.lbHM_14.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(583, 24)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem28.Text = "EmptySpaceItem28"
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbHM_15
        '
        Me.lbHM_15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_15.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_15.Control = Me.tmExceptionTimeE5
        Me.lbHM_15.CustomizationFormText = "LayoutControlItem38"
        Me.lbHM_15.Location = New System.Drawing.Point(306, 96)
        Me.lbHM_15.Name = "lbHM_15"
        Me.lbHM_15.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_15.Text = "시:분~"
        Me.lbHM_15.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(583, 48)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem29.Text = "EmptySpaceItem29"
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(583, 72)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem30.Text = "EmptySpaceItem30"
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.CustomizationFormText = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(583, 96)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem31.Text = "EmptySpaceItem31"
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.lbHM_17
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(593, 24)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.Text = "LayoutControlItem39"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextToControlDistance = 0
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.lbHM_18
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(593, 48)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.Text = "LayoutControlItem40"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextToControlDistance = 0
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.lbHM_19
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(593, 72)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.Text = "LayoutControlItem41"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.lbHM_20
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(593, 96)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(76, 17)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.Text = "LayoutControlItem42"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextToControlDistance = 0
        Me.LayoutControlItem42.TextVisible = False
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.AllowHotTrack = False
        Me.EmptySpaceItem32.CustomizationFormText = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem32.MaxSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem32.MinSize = New System.Drawing.Size(916, 10)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(1313, 10)
        Me.EmptySpaceItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem32.Text = "EmptySpaceItem32"
        Me.EmptySpaceItem32.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabHolidaySetting
        '
        Me.tabHolidaySetting.CustomizationFormText = "LayoutControlGroup5"
        Me.tabHolidaySetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlItem2, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlGroup16})
        Me.tabHolidaySetting.Location = New System.Drawing.Point(0, 0)
        Me.tabHolidaySetting.Name = "tabHolidaySetting"
        Me.tabHolidaySetting.Size = New System.Drawing.Size(1337, 701)
        Me.tabHolidaySetting.Text = "근무휴일 설정"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbWorkHolidayName})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(710, 48)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lbWorkHolidayName
        '
        Me.lbWorkHolidayName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWorkHolidayName.AppearanceItemCaption.Options.UseFont = True
        Me.lbWorkHolidayName.Control = Me.tbWorkHolidayName
        Me.lbWorkHolidayName.CustomizationFormText = "LayoutControlItem1"
        Me.lbWorkHolidayName.Location = New System.Drawing.Point(0, 0)
        Me.lbWorkHolidayName.Name = "lbWorkHolidayName"
        Me.lbWorkHolidayName.Size = New System.Drawing.Size(686, 24)
        Me.lbWorkHolidayName.Text = "근무휴일그룹명"
        Me.lbWorkHolidayName.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btWorkHolidayNew
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(710, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(209, 48)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.btWorkHolidaySave
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(919, 0)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(208, 48)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextToControlDistance = 0
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.btWorkHolidayDelete
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(1127, 0)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(210, 48)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.Text = "LayoutControlItem45"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextToControlDistance = 0
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup16.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup16.CustomizationFormText = "LayoutControlGroup16"
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem46, Me.EmptySpaceItem36, Me.EmptySpaceItem45, Me.lbHolidayDate, Me.EmptySpaceItem46, Me.lbHolidayName, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(1337, 653)
        Me.LayoutControlGroup16.Text = "등록된 근무휴일 목록"
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.grdHolidayList
        Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(1313, 536)
        Me.LayoutControlItem46.Text = "LayoutControlItem46"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextToControlDistance = 0
        Me.LayoutControlItem46.TextVisible = False
        '
        'EmptySpaceItem36
        '
        Me.EmptySpaceItem36.AllowHotTrack = False
        Me.EmptySpaceItem36.CustomizationFormText = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(681, 24)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(632, 24)
        Me.EmptySpaceItem36.Text = "EmptySpaceItem36"
        Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem45
        '
        Me.EmptySpaceItem45.AllowHotTrack = False
        Me.EmptySpaceItem45.CustomizationFormText = "EmptySpaceItem45"
        Me.EmptySpaceItem45.Location = New System.Drawing.Point(681, 0)
        Me.EmptySpaceItem45.Name = "EmptySpaceItem45"
        Me.EmptySpaceItem45.Size = New System.Drawing.Size(632, 24)
        Me.EmptySpaceItem45.Text = "EmptySpaceItem45"
        Me.EmptySpaceItem45.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbHolidayDate
        '
        Me.lbHolidayDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHolidayDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbHolidayDate.Control = Me.deHolidayDate
        Me.lbHolidayDate.CustomizationFormText = "LayoutControlItem1"
        Me.lbHolidayDate.Location = New System.Drawing.Point(0, 24)
        Me.lbHolidayDate.Name = "lbHolidayDate"
        Me.lbHolidayDate.Size = New System.Drawing.Size(681, 24)
        Me.lbHolidayDate.Text = "휴일일자"
        Me.lbHolidayDate.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem46
        '
        Me.EmptySpaceItem46.AllowHotTrack = False
        Me.EmptySpaceItem46.CustomizationFormText = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Location = New System.Drawing.Point(681, 48)
        Me.EmptySpaceItem46.Name = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Size = New System.Drawing.Size(632, 26)
        Me.EmptySpaceItem46.Text = "EmptySpaceItem46"
        Me.EmptySpaceItem46.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbHolidayName
        '
        Me.lbHolidayName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHolidayName.AppearanceItemCaption.Options.UseFont = True
        Me.lbHolidayName.Control = Me.tbHolidayName
        Me.lbHolidayName.CustomizationFormText = "휴일명"
        Me.lbHolidayName.Location = New System.Drawing.Point(0, 0)
        Me.lbHolidayName.Name = "lbHolidayName"
        Me.lbHolidayName.Size = New System.Drawing.Size(681, 24)
        Me.lbHolidayName.Text = "휴일명"
        Me.lbHolidayName.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btAddHoliday
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(340, 26)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btReomveHoliday
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(340, 48)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(341, 26)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'tabWorkTimeScheduleNPersonelSetting
        '
        Me.tabWorkTimeScheduleNPersonelSetting.CustomizationFormText = "LayoutControlGroup6"
        Me.tabWorkTimeScheduleNPersonelSetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup17, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.grWeekdayTimeRule, Me.grPersonelMapping, Me.LayoutControlGroup4})
        Me.tabWorkTimeScheduleNPersonelSetting.Location = New System.Drawing.Point(0, 0)
        Me.tabWorkTimeScheduleNPersonelSetting.Name = "tabWorkTimeScheduleNPersonelSetting"
        Me.tabWorkTimeScheduleNPersonelSetting.Size = New System.Drawing.Size(1337, 701)
        Me.tabWorkTimeScheduleNPersonelSetting.Text = "요일별 근무시간규칙 및 출입자별 설정"
        '
        'LayoutControlGroup17
        '
        Me.LayoutControlGroup17.CustomizationFormText = "LayoutControlGroup17"
        Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbWorkScheduleName})
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
        Me.LayoutControlGroup17.Size = New System.Drawing.Size(710, 48)
        Me.LayoutControlGroup17.Text = "LayoutControlGroup17"
        Me.LayoutControlGroup17.TextVisible = False
        '
        'lbWorkScheduleName
        '
        Me.lbWorkScheduleName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWorkScheduleName.AppearanceItemCaption.Options.UseFont = True
        Me.lbWorkScheduleName.Control = Me.tbWorkScheduleName
        Me.lbWorkScheduleName.CustomizationFormText = "LayoutControlItem50"
        Me.lbWorkScheduleName.Location = New System.Drawing.Point(0, 0)
        Me.lbWorkScheduleName.Name = "lbWorkScheduleName"
        Me.lbWorkScheduleName.Size = New System.Drawing.Size(686, 24)
        Me.lbWorkScheduleName.Text = "요일별 근무시간규칙명"
        Me.lbWorkScheduleName.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.btWorkScheduleNew
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(710, 0)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(209, 48)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.btWorkScheduleSave
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(919, 0)
        Me.LayoutControlItem48.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(208, 48)
        Me.LayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem48.Text = "LayoutControlItem48"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextToControlDistance = 0
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.btWorkScheduleDelete
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(1127, 0)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(210, 48)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'grWeekdayTimeRule
        '
        Me.grWeekdayTimeRule.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grWeekdayTimeRule.AppearanceGroup.Options.UseFont = True
        Me.grWeekdayTimeRule.CustomizationFormText = "LayoutControlGroup18"
        Me.grWeekdayTimeRule.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbMonday, Me.lbTuesday, Me.lbWednesday, Me.lbThursday, Me.lbFriday, Me.lbSaturday, Me.lbSunday, Me.lbHoliday})
        Me.grWeekdayTimeRule.Location = New System.Drawing.Point(0, 48)
        Me.grWeekdayTimeRule.Name = "grWeekdayTimeRule"
        Me.grWeekdayTimeRule.Size = New System.Drawing.Size(710, 235)
        Me.grWeekdayTimeRule.Text = "요일별 근무시간규칙"
        '
        'lbMonday
        '
        Me.lbMonday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMonday.AppearanceItemCaption.Options.UseFont = True
        Me.lbMonday.Control = Me.cbMonday
        Me.lbMonday.CustomizationFormText = "Monday"
        Me.lbMonday.Location = New System.Drawing.Point(0, 0)
        Me.lbMonday.Name = "lbMonday"
        Me.lbMonday.Size = New System.Drawing.Size(686, 24)
        Me.lbMonday.Text = "Monday"
        Me.lbMonday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbTuesday
        '
        Me.lbTuesday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTuesday.AppearanceItemCaption.Options.UseFont = True
        Me.lbTuesday.Control = Me.cbTuesday
        Me.lbTuesday.CustomizationFormText = "Tuesday"
        Me.lbTuesday.Location = New System.Drawing.Point(0, 24)
        Me.lbTuesday.Name = "lbTuesday"
        Me.lbTuesday.Size = New System.Drawing.Size(686, 24)
        Me.lbTuesday.Text = "Tuesday"
        Me.lbTuesday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbWednesday
        '
        Me.lbWednesday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWednesday.AppearanceItemCaption.Options.UseFont = True
        Me.lbWednesday.Control = Me.cbWednesday
        Me.lbWednesday.CustomizationFormText = "Wednesday"
        Me.lbWednesday.Location = New System.Drawing.Point(0, 48)
        Me.lbWednesday.Name = "lbWednesday"
        Me.lbWednesday.Size = New System.Drawing.Size(686, 24)
        Me.lbWednesday.Text = "Wednesday"
        Me.lbWednesday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbThursday
        '
        Me.lbThursday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbThursday.AppearanceItemCaption.Options.UseFont = True
        Me.lbThursday.Control = Me.cbThursday
        Me.lbThursday.CustomizationFormText = "Thursday"
        Me.lbThursday.Location = New System.Drawing.Point(0, 72)
        Me.lbThursday.Name = "lbThursday"
        Me.lbThursday.Size = New System.Drawing.Size(686, 24)
        Me.lbThursday.Text = "Thursday"
        Me.lbThursday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbFriday
        '
        Me.lbFriday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFriday.AppearanceItemCaption.Options.UseFont = True
        Me.lbFriday.Control = Me.cbFriday
        Me.lbFriday.CustomizationFormText = "Friday"
        Me.lbFriday.Location = New System.Drawing.Point(0, 96)
        Me.lbFriday.Name = "lbFriday"
        Me.lbFriday.Size = New System.Drawing.Size(686, 24)
        Me.lbFriday.Text = "Friday"
        Me.lbFriday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbSaturday
        '
        Me.lbSaturday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSaturday.AppearanceItemCaption.Options.UseFont = True
        Me.lbSaturday.Control = Me.cbSaturday
        Me.lbSaturday.CustomizationFormText = "Saturday"
        Me.lbSaturday.Location = New System.Drawing.Point(0, 120)
        Me.lbSaturday.Name = "lbSaturday"
        Me.lbSaturday.Size = New System.Drawing.Size(686, 24)
        Me.lbSaturday.Text = "Saturday"
        Me.lbSaturday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbSunday
        '
        Me.lbSunday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSunday.AppearanceItemCaption.Options.UseFont = True
        Me.lbSunday.Control = Me.cbSunday
        Me.lbSunday.CustomizationFormText = "Sunday"
        Me.lbSunday.Location = New System.Drawing.Point(0, 144)
        Me.lbSunday.Name = "lbSunday"
        Me.lbSunday.Size = New System.Drawing.Size(686, 24)
        Me.lbSunday.Text = "Sunday"
        Me.lbSunday.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbHoliday
        '
        Me.lbHoliday.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHoliday.AppearanceItemCaption.Options.UseFont = True
        Me.lbHoliday.Control = Me.cbHoliday
        Me.lbHoliday.CustomizationFormText = "Holiday"
        Me.lbHoliday.Location = New System.Drawing.Point(0, 168)
        Me.lbHoliday.Name = "lbHoliday"
        Me.lbHoliday.Size = New System.Drawing.Size(686, 24)
        Me.lbHoliday.Text = "Holiday"
        Me.lbHoliday.TextSize = New System.Drawing.Size(113, 13)
        '
        'grPersonelMapping
        '
        Me.grPersonelMapping.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grPersonelMapping.AppearanceGroup.Options.UseFont = True
        Me.grPersonelMapping.CustomizationFormText = "LayoutControlGroup19"
        Me.grPersonelMapping.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem34, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.LayoutControlItem61, Me.EmptySpaceItem40, Me.LayoutControlItem62, Me.EmptySpaceItem41})
        Me.grPersonelMapping.Location = New System.Drawing.Point(0, 283)
        Me.grPersonelMapping.Name = "grPersonelMapping"
        Me.grPersonelMapping.Size = New System.Drawing.Size(1337, 418)
        Me.grPersonelMapping.Text = "출입자별 근무규칙 설정"
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(681, 0)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(39, 75)
        Me.EmptySpaceItem34.Text = "EmptySpaceItem34"
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.grdPersonList
        Me.LayoutControlItem59.CustomizationFormText = "LayoutControlItem59"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(681, 375)
        Me.LayoutControlItem59.Text = "LayoutControlItem59"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem59.TextToControlDistance = 0
        Me.LayoutControlItem59.TextVisible = False
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.grdPersonWorkRuleList
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(720, 0)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(593, 375)
        Me.LayoutControlItem60.Text = "LayoutControlItem60"
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextToControlDistance = 0
    End Sub

End Class
