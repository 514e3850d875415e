Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentTimeRuleAndSearchControls()
        '
        'btWorkHolidayDelete
        '
        Me.btWorkHolidayDelete.StyleController = Me.LayoutControl1
        Me.btWorkHolidayDelete.TabIndex = 38
        Me.btWorkHolidayDelete.Text = "삭제"
        '
        'btWorkHolidaySave
        '
        Me.btWorkHolidaySave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkHolidaySave.Appearance.Options.UseFont = True
        Me.btWorkHolidaySave.Location = New System.Drawing.Point(943, 46)
        Me.btWorkHolidaySave.Name = "btWorkHolidaySave"
        Me.btWorkHolidaySave.Size = New System.Drawing.Size(204, 44)
        Me.btWorkHolidaySave.StyleController = Me.LayoutControl1
        Me.btWorkHolidaySave.TabIndex = 38
        Me.btWorkHolidaySave.Text = "저장"
        '
        'btWorkHolidayNew
        '
        Me.btWorkHolidayNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkHolidayNew.Appearance.Options.UseFont = True
        Me.btWorkHolidayNew.Location = New System.Drawing.Point(734, 46)
        Me.btWorkHolidayNew.Name = "btWorkHolidayNew"
        Me.btWorkHolidayNew.Size = New System.Drawing.Size(205, 44)
        Me.btWorkHolidayNew.StyleController = Me.LayoutControl1
        Me.btWorkHolidayNew.TabIndex = 37
        Me.btWorkHolidayNew.Text = "신규"
        '
        'lbHM_20
        '
        Me.lbHM_20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_20.Location = New System.Drawing.Point(629, 701)
        Me.lbHM_20.Name = "lbHM_20"
        Me.lbHM_20.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_20.StyleController = Me.LayoutControl1
        Me.lbHM_20.TabIndex = 34
        Me.lbHM_20.Text = "시:분"
        '
        'lbHM_19
        '
        Me.lbHM_19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_19.Location = New System.Drawing.Point(629, 677)
        Me.lbHM_19.Name = "lbHM_19"
        Me.lbHM_19.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_19.StyleController = Me.LayoutControl1
        Me.lbHM_19.TabIndex = 34
        Me.lbHM_19.Text = "시:분"
        '
        'lbHM_18
        '
        Me.lbHM_18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_18.Location = New System.Drawing.Point(629, 653)
        Me.lbHM_18.Name = "lbHM_18"
        Me.lbHM_18.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_18.StyleController = Me.LayoutControl1
        Me.lbHM_18.TabIndex = 34
        Me.lbHM_18.Text = "시:분"
        '
        'lbHM_17
        '
        Me.lbHM_17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_17.Location = New System.Drawing.Point(629, 629)
        Me.lbHM_17.Name = "lbHM_17"
        Me.lbHM_17.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_17.StyleController = Me.LayoutControl1
        Me.lbHM_17.TabIndex = 34
        Me.lbHM_17.Text = "시:분"
        '
        'tbWorkHolidayName
        '
        Me.tbWorkHolidayName.Location = New System.Drawing.Point(152, 58)
        Me.tbWorkHolidayName.Name = "tbWorkHolidayName"
        Me.tbWorkHolidayName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbWorkHolidayName.Properties.Appearance.Options.UseFont = True
        Me.tbWorkHolidayName.Properties.MaxLength = 50
        Me.tbWorkHolidayName.Size = New System.Drawing.Size(566, 20)
        Me.tbWorkHolidayName.StyleController = Me.LayoutControl1
        Me.tbWorkHolidayName.TabIndex = 36
        '
        'tmExceptionTimeE5
        '
        Me.tmExceptionTimeE5.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeE5.Location = New System.Drawing.Point(458, 701)
        Me.tmExceptionTimeE5.Name = "tmExceptionTimeE5"
        Me.tmExceptionTimeE5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeE5.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeE5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeE5.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeE5.Size = New System.Drawing.Size(157, 20)
        Me.tmExceptionTimeE5.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeE5.TabIndex = 26
        '
        'tmExceptionTimeE4
        '
        Me.tmExceptionTimeE4.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeE4.Location = New System.Drawing.Point(458, 677)
        Me.tmExceptionTimeE4.Name = "tmExceptionTimeE4"
        Me.tmExceptionTimeE4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeE4.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeE4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeE4.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeE4.Size = New System.Drawing.Size(157, 20)
        Me.tmExceptionTimeE4.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeE4.TabIndex = 26
        '
        'tmExceptionTimeE3
        '
        Me.tmExceptionTimeE3.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeE3.Location = New System.Drawing.Point(458, 653)
        Me.tmExceptionTimeE3.Name = "tmExceptionTimeE3"
        Me.tmExceptionTimeE3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeE3.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeE3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeE3.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeE3.Size = New System.Drawing.Size(157, 20)
        Me.tmExceptionTimeE3.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeE3.TabIndex = 26
        '
        'tmExceptionTimeE2
        '
        Me.tmExceptionTimeE2.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeE2.Location = New System.Drawing.Point(458, 629)
        Me.tmExceptionTimeE2.Name = "tmExceptionTimeE2"
        Me.tmExceptionTimeE2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeE2.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeE2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeE2.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeE2.Size = New System.Drawing.Size(157, 20)
        Me.tmExceptionTimeE2.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeE2.TabIndex = 26
        '
        'tmExceptionTimeS5
        '
        Me.tmExceptionTimeS5.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeS5.Location = New System.Drawing.Point(172, 701)
        Me.tmExceptionTimeS5.Name = "tmExceptionTimeS5"
        Me.tmExceptionTimeS5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeS5.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeS5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeS5.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeS5.Size = New System.Drawing.Size(156, 20)
        Me.tmExceptionTimeS5.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeS5.TabIndex = 23
        '
        'tmExceptionTimeS4
        '
        Me.tmExceptionTimeS4.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeS4.Location = New System.Drawing.Point(172, 677)
        Me.tmExceptionTimeS4.Name = "tmExceptionTimeS4"
        Me.tmExceptionTimeS4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeS4.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeS4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeS4.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeS4.Size = New System.Drawing.Size(156, 20)
        Me.tmExceptionTimeS4.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeS4.TabIndex = 23
        '
        'tmExceptionTimeS3
        '
        Me.tmExceptionTimeS3.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeS3.Location = New System.Drawing.Point(172, 653)
        Me.tmExceptionTimeS3.Name = "tmExceptionTimeS3"
        Me.tmExceptionTimeS3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeS3.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeS3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeS3.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeS3.Size = New System.Drawing.Size(156, 20)
        Me.tmExceptionTimeS3.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeS3.TabIndex = 23
        '
        'tmExceptionTimeS2
        '
        Me.tmExceptionTimeS2.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeS2.Location = New System.Drawing.Point(172, 629)
        Me.tmExceptionTimeS2.Name = "tmExceptionTimeS2"
        Me.tmExceptionTimeS2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeS2.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeS2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeS2.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeS2.Size = New System.Drawing.Size(156, 20)
        Me.tmExceptionTimeS2.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeS2.TabIndex = 23
        '
        'lbHM_16
        '
        Me.lbHM_16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_16.Location = New System.Drawing.Point(629, 605)
        Me.lbHM_16.Name = "lbHM_16"
        Me.lbHM_16.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_16.StyleController = Me.LayoutControl1
        Me.lbHM_16.TabIndex = 33
        Me.lbHM_16.Text = "시:분"
        '
        'tmExceptionTimeE1
        '
        Me.tmExceptionTimeE1.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeE1.Location = New System.Drawing.Point(458, 605)
        Me.tmExceptionTimeE1.Name = "tmExceptionTimeE1"
        Me.tmExceptionTimeE1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeE1.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeE1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeE1.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeE1.Size = New System.Drawing.Size(157, 20)
        Me.tmExceptionTimeE1.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeE1.TabIndex = 25
        '
        'tmExceptionTimeS1
        '
        Me.tmExceptionTimeS1.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmExceptionTimeS1.Location = New System.Drawing.Point(172, 605)
        Me.tmExceptionTimeS1.Name = "tmExceptionTimeS1"
        Me.tmExceptionTimeS1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmExceptionTimeS1.Properties.Appearance.Options.UseFont = True
        Me.tmExceptionTimeS1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmExceptionTimeS1.Properties.Mask.EditMask = "HH:mm"
        Me.tmExceptionTimeS1.Size = New System.Drawing.Size(156, 20)
        Me.tmExceptionTimeS1.StyleController = Me.LayoutControl1
        Me.tmExceptionTimeS1.TabIndex = 22
        '
        'lbHM_10
        '
        Me.lbHM_10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_10.Location = New System.Drawing.Point(342, 406)
        Me.lbHM_10.Name = "lbHM_10"
        Me.lbHM_10.Size = New System.Drawing.Size(1003, 20)
        Me.lbHM_10.StyleController = Me.LayoutControl1
        Me.lbHM_10.TabIndex = 32
        Me.lbHM_10.Text = "시간 (설명: 이 시간보다 실제 야근 시간이 적으면 야근 불인정)"
        '
        'tmMinimumOverTimeHour
        '
        Me.tmMinimumOverTimeHour.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmMinimumOverTimeHour.Location = New System.Drawing.Point(172, 406)
        Me.tmMinimumOverTimeHour.Name = "tmMinimumOverTimeHour"
        Me.tmMinimumOverTimeHour.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmMinimumOverTimeHour.Properties.Appearance.Options.UseFont = True
        Me.tmMinimumOverTimeHour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmMinimumOverTimeHour.Properties.Mask.EditMask = "HH:mm"
        Me.tmMinimumOverTimeHour.Size = New System.Drawing.Size(156, 20)
        Me.tmMinimumOverTimeHour.StyleController = Me.LayoutControl1
        Me.tmMinimumOverTimeHour.TabIndex = 22
        '
        'lbHM_09
        '
        Me.lbHM_09.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_09.Location = New System.Drawing.Point(629, 382)
        Me.lbHM_09.Name = "lbHM_09"
        Me.lbHM_09.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_09.StyleController = Me.LayoutControl1
        Me.lbHM_09.TabIndex = 31
        Me.lbHM_09.Text = "시:분 (예제: 19:00~22:00)"
        '
        'tmOvertimeHourE
        '
        Me.tmOvertimeHourE.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmOvertimeHourE.Location = New System.Drawing.Point(458, 382)
        Me.tmOvertimeHourE.Name = "tmOvertimeHourE"
        Me.tmOvertimeHourE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmOvertimeHourE.Properties.Appearance.Options.UseFont = True
        Me.tmOvertimeHourE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmOvertimeHourE.Properties.Mask.EditMask = "HH:mm"
        Me.tmOvertimeHourE.Size = New System.Drawing.Size(157, 20)
        Me.tmOvertimeHourE.StyleController = Me.LayoutControl1
        Me.tmOvertimeHourE.TabIndex = 24
        '
        'tmOvertimeHourS
        '
        Me.tmOvertimeHourS.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmOvertimeHourS.Location = New System.Drawing.Point(172, 382)
        Me.tmOvertimeHourS.Name = "tmOvertimeHourS"
        Me.tmOvertimeHourS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmOvertimeHourS.Properties.Appearance.Options.UseFont = True
        Me.tmOvertimeHourS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmOvertimeHourS.Properties.Mask.EditMask = "HH:mm"
        Me.tmOvertimeHourS.Size = New System.Drawing.Size(156, 20)
        Me.tmOvertimeHourS.StyleController = Me.LayoutControl1
        Me.tmOvertimeHourS.TabIndex = 21
        '
        'lbHM_07
        '
        Me.lbHM_07.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_07.Location = New System.Drawing.Point(342, 240)
        Me.lbHM_07.Name = "lbHM_07"
        Me.lbHM_07.Size = New System.Drawing.Size(1003, 20)
        Me.lbHM_07.StyleController = Me.LayoutControl1
        Me.lbHM_07.TabIndex = 30
        Me.lbHM_07.Text = "시간 (설명: 자정(24시)시간이 지나 퇴근하는 경우의 하루 기준(전일 처리 기준)이 되는 시간)"
        '
        'tmOneDayHour
        '
        Me.tmOneDayHour.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmOneDayHour.Location = New System.Drawing.Point(172, 240)
        Me.tmOneDayHour.Name = "tmOneDayHour"
        Me.tmOneDayHour.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmOneDayHour.Properties.Appearance.Options.UseFont = True
        Me.tmOneDayHour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmOneDayHour.Properties.Mask.EditMask = "HH:mm"
        Me.tmOneDayHour.Size = New System.Drawing.Size(156, 20)
        Me.tmOneDayHour.StyleController = Me.LayoutControl1
        Me.tmOneDayHour.TabIndex = 23
        '
        'tmMinimunWorkingHour
        '
        Me.tmMinimunWorkingHour.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmMinimunWorkingHour.Location = New System.Drawing.Point(172, 216)
        Me.tmMinimunWorkingHour.Name = "tmMinimunWorkingHour"
        Me.tmMinimunWorkingHour.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmMinimunWorkingHour.Properties.Appearance.Options.UseFont = True
        Me.tmMinimunWorkingHour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmMinimunWorkingHour.Properties.Mask.EditMask = "HH:mm"
        Me.tmMinimunWorkingHour.Size = New System.Drawing.Size(156, 20)
        Me.tmMinimunWorkingHour.StyleController = Me.LayoutControl1
        Me.tmMinimunWorkingHour.TabIndex = 22
        '
        'lbHM_05
        '
        Me.lbHM_05.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_05.Location = New System.Drawing.Point(332, 297)
        Me.lbHM_05.Name = "lbHM_05"
        Me.lbHM_05.Size = New System.Drawing.Size(1013, 20)
        Me.lbHM_05.StyleController = Me.LayoutControl1
        Me.lbHM_05.TabIndex = 28
        Me.lbHM_05.Text = "시간 (설명: 이 시간만큼 정해진 출,퇴근 시간 없이 근무를 하면 정상근무로 인정)"
        '
        'tmBasicWorkingHour
        '
        Me.tmBasicWorkingHour.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmBasicWorkingHour.Location = New System.Drawing.Point(172, 297)
        Me.tmBasicWorkingHour.Name = "tmBasicWorkingHour"
        Me.tmBasicWorkingHour.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmBasicWorkingHour.Properties.Appearance.Options.UseFont = True
        Me.tmBasicWorkingHour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmBasicWorkingHour.Properties.Mask.EditMask = "HH:mm"
        Me.tmBasicWorkingHour.Size = New System.Drawing.Size(156, 20)
        Me.tmBasicWorkingHour.StyleController = Me.LayoutControl1
        Me.tmBasicWorkingHour.TabIndex = 21
        '
        'chkFreeWorkMode
        '
        Me.chkFreeWorkMode.Location = New System.Drawing.Point(36, 274)
        Me.chkFreeWorkMode.Name = "chkFreeWorkMode"
        Me.chkFreeWorkMode.Properties.Caption = "자율 출,퇴근 방식"
        Me.chkFreeWorkMode.Size = New System.Drawing.Size(1309, 19)
        Me.chkFreeWorkMode.StyleController = Me.LayoutControl1
        Me.chkFreeWorkMode.TabIndex = 27
        Me.chkFreeWorkMode.Visible = False
        '
        'lbHM_06
        '
        Me.lbHM_06.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_06.Location = New System.Drawing.Point(342, 216)
        Me.lbHM_06.Name = "lbHM_06"
        Me.lbHM_06.Size = New System.Drawing.Size(1003, 20)
        Me.lbHM_06.StyleController = Me.LayoutControl1
        Me.lbHM_06.TabIndex = 29
        Me.lbHM_06.Text = "시간 (설명: 이 시간보다 근무시간이 적으면 근무 불인정)"
        '
        'lbHM_04
        '
        Me.lbHM_04.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_04.Location = New System.Drawing.Point(629, 182)
        Me.lbHM_04.Name = "lbHM_04"
        Me.lbHM_04.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_04.StyleController = Me.LayoutControl1
        Me.lbHM_04.TabIndex = 24
        Me.lbHM_04.Text = "시:분(예제: 18:00~18:00, 17:50~18:00)"
        '
        'tmLeaveWorkE
        '
        Me.tmLeaveWorkE.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmLeaveWorkE.Location = New System.Drawing.Point(458, 182)
        Me.tmLeaveWorkE.Name = "tmLeaveWorkE"
        Me.tmLeaveWorkE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmLeaveWorkE.Properties.Appearance.Options.UseFont = True
        Me.tmLeaveWorkE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmLeaveWorkE.Properties.Mask.EditMask = "HH:mm"
        Me.tmLeaveWorkE.Size = New System.Drawing.Size(157, 20)
        Me.tmLeaveWorkE.StyleController = Me.LayoutControl1
        Me.tmLeaveWorkE.TabIndex = 23
        '
        'tmLeaveWorkS
        '
        Me.tmLeaveWorkS.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmLeaveWorkS.Location = New System.Drawing.Point(172, 182)
        Me.tmLeaveWorkS.Name = "tmLeaveWorkS"
        Me.tmLeaveWorkS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmLeaveWorkS.Properties.Appearance.Options.UseFont = True
        Me.tmLeaveWorkS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmLeaveWorkS.Properties.Mask.EditMask = "HH:mm"
        Me.tmLeaveWorkS.Size = New System.Drawing.Size(156, 20)
        Me.tmLeaveWorkS.StyleController = Me.LayoutControl1
        Me.tmLeaveWorkS.TabIndex = 22
        '
        'tmStartWorkE
        '
        Me.tmStartWorkE.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmStartWorkE.Location = New System.Drawing.Point(458, 158)
        Me.tmStartWorkE.Name = "tmStartWorkE"
        Me.tmStartWorkE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmStartWorkE.Properties.Appearance.Options.UseFont = True
        Me.tmStartWorkE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmStartWorkE.Properties.Mask.EditMask = "HH:mm"
        Me.tmStartWorkE.Size = New System.Drawing.Size(157, 20)
        Me.tmStartWorkE.StyleController = Me.LayoutControl1
        Me.tmStartWorkE.TabIndex = 21
        '
        'tmStartWorkS
        '
        Me.tmStartWorkS.EditValue = New Date(2012, 6, 7, 0, 0, 0, 0)
        Me.tmStartWorkS.Location = New System.Drawing.Point(172, 158)
        Me.tmStartWorkS.Name = "tmStartWorkS"
        Me.tmStartWorkS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmStartWorkS.Properties.Appearance.Options.UseFont = True
        Me.tmStartWorkS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmStartWorkS.Properties.Mask.EditMask = "HH:mm"
        Me.tmStartWorkS.Size = New System.Drawing.Size(156, 20)
        Me.tmStartWorkS.StyleController = Me.LayoutControl1
        Me.tmStartWorkS.TabIndex = 20
        '
        'lbHM_03
        '
        Me.lbHM_03.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_03.Location = New System.Drawing.Point(629, 158)
        Me.lbHM_03.Name = "lbHM_03"
        Me.lbHM_03.Size = New System.Drawing.Size(716, 20)
        Me.lbHM_03.StyleController = Me.LayoutControl1
        Me.lbHM_03.TabIndex = 19
        Me.lbHM_03.Text = "시:분(예제: 09:00~09:00, 08:50~09:10)"
        '
        'chkRegularWorkMode
        '
        Me.chkRegularWorkMode.Location = New System.Drawing.Point(36, 135)
        Me.chkRegularWorkMode.Name = "chkRegularWorkMode"
        Me.chkRegularWorkMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRegularWorkMode.Properties.Appearance.Options.UseFont = True
        Me.chkRegularWorkMode.Properties.Caption = "고정(정규) 출,퇴근 방식"
        Me.chkRegularWorkMode.Size = New System.Drawing.Size(1309, 19)
        Me.chkRegularWorkMode.StyleController = Me.LayoutControl1
        Me.chkRegularWorkMode.TabIndex = 16
        Me.chkRegularWorkMode.Visible = False
        '
        'tbTimeRuleName
        '
        Me.tbTimeRuleName.Location = New System.Drawing.Point(152, 58)
        Me.tbTimeRuleName.Name = "tbTimeRuleName"
        Me.tbTimeRuleName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTimeRuleName.Properties.Appearance.Options.UseFont = True
        Me.tbTimeRuleName.Size = New System.Drawing.Size(566, 20)
        Me.tbTimeRuleName.StyleController = Me.LayoutControl1
        Me.tbTimeRuleName.TabIndex = 15
        '
        'btTimeRuleDelete
        '
        Me.btTimeRuleDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTimeRuleDelete.Appearance.Options.UseFont = True
        Me.btTimeRuleDelete.Location = New System.Drawing.Point(1151, 46)
        Me.btTimeRuleDelete.Name = "btTimeRuleDelete"
        Me.btTimeRuleDelete.Size = New System.Drawing.Size(206, 44)
        Me.btTimeRuleDelete.StyleController = Me.LayoutControl1
        Me.btTimeRuleDelete.TabIndex = 14
        Me.btTimeRuleDelete.Text = "삭제"
        '
        'btTimeRuleSave
        '
        Me.btTimeRuleSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTimeRuleSave.Appearance.Options.UseFont = True
        Me.btTimeRuleSave.Location = New System.Drawing.Point(943, 46)
        Me.btTimeRuleSave.Name = "btTimeRuleSave"
        Me.btTimeRuleSave.Size = New System.Drawing.Size(204, 44)
        Me.btTimeRuleSave.StyleController = Me.LayoutControl1
        Me.btTimeRuleSave.TabIndex = 13
        Me.btTimeRuleSave.Text = "저장"
        '
        'btTimeRuleNew
        '
        Me.btTimeRuleNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btTimeRuleNew.Appearance.Options.UseFont = True
        Me.btTimeRuleNew.Location = New System.Drawing.Point(734, 46)
        Me.btTimeRuleNew.Name = "btTimeRuleNew"
        Me.btTimeRuleNew.Size = New System.Drawing.Size(205, 44)
        Me.btTimeRuleNew.StyleController = Me.LayoutControl1
        Me.btTimeRuleNew.TabIndex = 12
        Me.btTimeRuleNew.Text = "신규"
        '
        'grSearchList
        '
        Me.grSearchList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grSearchList.Location = New System.Drawing.Point(36, 125)
        Me.grSearchList.MainView = Me.gvSearchList
        Me.grSearchList.Name = "grSearchList"
        Me.grSearchList.Size = New System.Drawing.Size(1309, 606)
        Me.grSearchList.TabIndex = 11
        Me.grSearchList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSearchList})
        '
        'gvSearchList
        '
        Me.gvSearchList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvSearchList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvSearchList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvSearchList.Appearance.DetailTip.Options.UseFont = True
        Me.gvSearchList.Appearance.Empty.Options.UseFont = True
        Me.gvSearchList.Appearance.EvenRow.Options.UseFont = True
        Me.gvSearchList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSearchList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvSearchList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvSearchList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSearchList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvSearchList.Appearance.FixedLine.Options.UseFont = True
        Me.gvSearchList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvSearchList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvSearchList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupButton.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvSearchList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvSearchList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSearchList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvSearchList.Appearance.GroupRow.Options.UseFont = True
        Me.gvSearchList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvSearchList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvSearchList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvSearchList.Appearance.HorzLine.Options.UseFont = True
        Me.gvSearchList.Appearance.OddRow.Options.UseFont = True
        Me.gvSearchList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvSearchList.Appearance.Preview.Options.UseFont = True
        Me.gvSearchList.Appearance.Preview.Options.UseForeColor = True
        Me.gvSearchList.Appearance.Row.Options.UseFont = True
        Me.gvSearchList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvSearchList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvSearchList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvSearchList.Appearance.VertLine.Options.UseFont = True
        Me.gvSearchList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvSearchList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    End Sub


End Class
