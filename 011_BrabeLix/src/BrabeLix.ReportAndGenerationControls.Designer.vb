Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentReportAndGenerationControls()

        Me.LayoutControl1.Controls.Add(Me.LabelControl13)
        Me.LayoutControl1.Controls.Add(Me.grdTAResult)
        Me.LayoutControl1.Controls.Add(Me.btWorkDatGeneration)
        Me.LayoutControl1.Controls.Add(Me.dtWorkDataDateE)
        Me.LayoutControl1.Controls.Add(Me.dtWorkDataDateS)
        Me.LayoutControl1.Controls.Add(Me.grdWorkExceptionList)
        Me.LayoutControl1.Controls.Add(Me.btRemoveItem)
        Me.LayoutControl1.Controls.Add(Me.btAddItem)
        Me.LayoutControl1.Controls.Add(Me.btWorkExceptionCode)
        Me.LayoutControl1.Controls.Add(Me.cbWorkExceptionCode)
        Me.LayoutControl1.Controls.Add(Me.btPersonSearch)
        Me.LayoutControl1.Controls.Add(Me.dtWorkExceptionDateS)
        Me.LayoutControl1.Controls.Add(Me.btWorkExceptionDelete)
        Me.LayoutControl1.Controls.Add(Me.btWorkExceptionSave)
        Me.LayoutControl1.Controls.Add(Me.tbWorkExceptionName)
        Me.LayoutControl1.Controls.Add(Me.btWorkExceptionNew)
        Me.LayoutControl1.Controls.Add(Me.btRemovePersonWeekRule)
        Me.LayoutControl1.Controls.Add(Me.btAddPersonWeekRule)
        Me.LayoutControl1.Controls.Add(Me.grdPersonWorkRuleList)
        Me.LayoutControl1.Controls.Add(Me.grdPersonList)
        Me.LayoutControl1.Controls.Add(Me.cbHoliday)
        Me.LayoutControl1.Controls.Add(Me.cbSunday)
        Me.LayoutControl1.Controls.Add(Me.cbSaturday)
        Me.LayoutControl1.Controls.Add(Me.cbFriday)
        Me.LayoutControl1.Controls.Add(Me.cbThursday)
        Me.LayoutControl1.Controls.Add(Me.cbWednesday)
        Me.LayoutControl1.Controls.Add(Me.cbTuesday)
        Me.LayoutControl1.Controls.Add(Me.cbMonday)
        Me.LayoutControl1.Controls.Add(Me.tbWorkScheduleName)
        Me.LayoutControl1.Controls.Add(Me.btWorkScheduleDelete)
        Me.LayoutControl1.Controls.Add(Me.btWorkScheduleSave)
        Me.LayoutControl1.Controls.Add(Me.btWorkScheduleNew)
        Me.LayoutControl1.Controls.Add(Me.grdHolidayList)
        Me.LayoutControl1.Controls.Add(Me.btWorkHolidayDelete)
        Me.LayoutControl1.Controls.Add(Me.btWorkHolidaySave)
        Me.LayoutControl1.Controls.Add(Me.btWorkHolidayNew)
        Me.LayoutControl1.Controls.Add(Me.lbHM_20)
        Me.LayoutControl1.Controls.Add(Me.lbHM_19)
        Me.LayoutControl1.Controls.Add(Me.lbHM_18)
        Me.LayoutControl1.Controls.Add(Me.lbHM_17)
        Me.LayoutControl1.Controls.Add(Me.tbWorkHolidayName)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeE5)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeE4)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeE3)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeE2)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeS5)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeS4)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeS3)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeS2)
        Me.LayoutControl1.Controls.Add(Me.lbHM_16)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeE1)
        Me.LayoutControl1.Controls.Add(Me.tmExceptionTimeS1)
        Me.LayoutControl1.Controls.Add(Me.lbHM_10)
        Me.LayoutControl1.Controls.Add(Me.tmMinimumOverTimeHour)
        Me.LayoutControl1.Controls.Add(Me.lbHM_09)
        Me.LayoutControl1.Controls.Add(Me.tmOvertimeHourE)
        Me.LayoutControl1.Controls.Add(Me.tmOvertimeHourS)
        Me.LayoutControl1.Controls.Add(Me.lbHM_07)
        Me.LayoutControl1.Controls.Add(Me.tmOneDayHour)
        Me.LayoutControl1.Controls.Add(Me.tmMinimunWorkingHour)
        Me.LayoutControl1.Controls.Add(Me.lbHM_05)
        Me.LayoutControl1.Controls.Add(Me.tmBasicWorkingHour)
        Me.LayoutControl1.Controls.Add(Me.chkFreeWorkMode)
        Me.LayoutControl1.Controls.Add(Me.lbHM_06)
        Me.LayoutControl1.Controls.Add(Me.lbHM_04)
        Me.LayoutControl1.Controls.Add(Me.tmLeaveWorkE)
        Me.LayoutControl1.Controls.Add(Me.tmLeaveWorkS)
        Me.LayoutControl1.Controls.Add(Me.tmStartWorkE)
        Me.LayoutControl1.Controls.Add(Me.tmStartWorkS)
        Me.LayoutControl1.Controls.Add(Me.lbHM_03)
        Me.LayoutControl1.Controls.Add(Me.chkRegularWorkMode)
        Me.LayoutControl1.Controls.Add(Me.tbTimeRuleName)
        Me.LayoutControl1.Controls.Add(Me.btTimeRuleDelete)
        Me.LayoutControl1.Controls.Add(Me.btTimeRuleSave)
        Me.LayoutControl1.Controls.Add(Me.btTimeRuleNew)
        Me.LayoutControl1.Controls.Add(Me.grSearchList)
        Me.LayoutControl1.Controls.Add(Me.btSearch)
        Me.LayoutControl1.Controls.Add(Me.tbSearch)
        Me.LayoutControl1.Controls.Add(Me.cbSearchType)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup26})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1326, 316, 847, 670)
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControl1.TabIndex = 10
        Me.LayoutControl1.Text = "LayoutControl1"
        'CheckedListBoxControl2
        Me.CheckedListBoxControl2.CheckOnClick = True
        Me.CheckedListBoxControl2.Location = New System.Drawing.Point(791, 114)
        Me.CheckedListBoxControl2.Name = "CheckedListBoxControl2"
        Me.CheckedListBoxControl2.Size = New System.Drawing.Size(309, 142)
        Me.CheckedListBoxControl2.StyleController = Me.LayoutControl1
        Me.CheckedListBoxControl2.TabIndex = 27
        'CheckedListBoxControl1
        Me.CheckedListBoxControl1.CheckOnClick = True
        Me.CheckedListBoxControl1.Location = New System.Drawing.Point(506, 162)
        Me.CheckedListBoxControl1.Name = "CheckedListBoxControl1"
        Me.CheckedListBoxControl1.Size = New System.Drawing.Size(257, 94)
        Me.CheckedListBoxControl1.StyleController = Me.LayoutControl1
        Me.CheckedListBoxControl1.TabIndex = 53
        'ComboBoxEdit12
        Me.ComboBoxEdit12.Location = New System.Drawing.Point(506, 138)
        Me.ComboBoxEdit12.Name = "ComboBoxEdit12"
        Me.ComboBoxEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit12.Size = New System.Drawing.Size(257, 20)
        Me.ComboBoxEdit12.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit12.TabIndex = 54
        'ComboBoxEdit11
        Me.ComboBoxEdit11.Location = New System.Drawing.Point(506, 114)
        Me.ComboBoxEdit11.Name = "ComboBoxEdit11"
        Me.ComboBoxEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit11.Size = New System.Drawing.Size(257, 20)
        Me.ComboBoxEdit11.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit11.TabIndex = 53
        'SimpleButton19
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.Location = New System.Drawing.Point(201, 246)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(161, 22)
        Me.SimpleButton19.StyleController = Me.LayoutControl1
        Me.SimpleButton19.TabIndex = 218
        Me.SimpleButton19.Text = "Preview"
        'SimpleButton18
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.Location = New System.Drawing.Point(36, 246)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(161, 22)
        Me.SimpleButton18.StyleController = Me.LayoutControl1
        Me.SimpleButton18.TabIndex = 217
        Me.SimpleButton18.Text = "Preview"
        'DateEdit6
        Me.DateEdit6.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.DateEdit6.Location = New System.Drawing.Point(176, 138)
        Me.DateEdit6.Name = "DateEdit6"
        Me.DateEdit6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEdit6.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.DateEdit6.Properties.Appearance.Options.UseFont = True
        Me.DateEdit6.Properties.Appearance.Options.UseForeColor = True
        Me.DateEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit6.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit6.Size = New System.Drawing.Size(174, 20)
        Me.DateEdit6.StyleController = Me.LayoutControl1
        Me.DateEdit6.TabIndex = 24
        'DateEdit5
        Me.DateEdit5.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.DateEdit5.Location = New System.Drawing.Point(176, 114)
        Me.DateEdit5.Name = "DateEdit5"
        Me.DateEdit5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateEdit5.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.DateEdit5.Properties.Appearance.Options.UseFont = True
        Me.DateEdit5.Properties.Appearance.Options.UseForeColor = True
        Me.DateEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit5.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit5.Size = New System.Drawing.Size(174, 20)
        Me.DateEdit5.StyleController = Me.LayoutControl1
        Me.DateEdit5.TabIndex = 23
        'GridControl3
        Me.GridControl3.Location = New System.Drawing.Point(36, 272)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(1076, 397)
        Me.GridControl3.TabIndex = 201
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        'GridView3
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        'clbTATypeList
        Me.clbTATypeList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbTATypeList.Appearance.Options.UseFont = True
        Me.clbTATypeList.CheckOnClick = True
        Me.clbTATypeList.Location = New System.Drawing.Point(952, 108)
        Me.clbTATypeList.Name = "clbTATypeList"
        Me.clbTATypeList.Size = New System.Drawing.Size(381, 173)
        Me.clbTATypeList.StyleController = Me.LayoutControl1
        Me.clbTATypeList.TabIndex = 227
        'teTAReportPersonID
        Me.teTAReportPersonID.Location = New System.Drawing.Point(565, 261)
        Me.teTAReportPersonID.Name = "teTAReportPersonID"
        Me.teTAReportPersonID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teTAReportPersonID.Properties.Appearance.Options.UseFont = True
        Me.teTAReportPersonID.Size = New System.Drawing.Size(359, 20)
        Me.teTAReportPersonID.StyleController = Me.LayoutControl1
        Me.teTAReportPersonID.TabIndex = 226
        'teTAReportCardHolderName
        Me.teTAReportCardHolderName.Location = New System.Drawing.Point(565, 237)
        Me.teTAReportCardHolderName.Name = "teTAReportCardHolderName"
        Me.teTAReportCardHolderName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teTAReportCardHolderName.Properties.Appearance.Options.UseFont = True
        Me.teTAReportCardHolderName.Size = New System.Drawing.Size(359, 20)
        Me.teTAReportCardHolderName.StyleController = Me.LayoutControl1
        Me.teTAReportCardHolderName.TabIndex = 225
        'tbPersonName
        Me.tbPersonName.Location = New System.Drawing.Point(152, 125)
        Me.tbPersonName.Name = "tbPersonName"
        Me.tbPersonName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonName.Properties.Appearance.Options.UseFont = True
        Me.tbPersonName.Size = New System.Drawing.Size(527, 20)
        Me.tbPersonName.StyleController = Me.LayoutControl1
        Me.tbPersonName.TabIndex = 224
        'cbWorkHoliday
        Me.cbWorkHoliday.Location = New System.Drawing.Point(862, 125)
        Me.cbWorkHoliday.Name = "cbWorkHoliday"
        Me.cbWorkHoliday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWorkHoliday.Properties.Appearance.Options.UseFont = True
        Me.cbWorkHoliday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWorkHoliday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbWorkHoliday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbWorkHoliday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbWorkHoliday.Size = New System.Drawing.Size(483, 20)
        Me.cbWorkHoliday.StyleController = Me.LayoutControl1
        Me.cbWorkHoliday.TabIndex = 223
        'btReomveHoliday
        Me.btReomveHoliday.Location = New System.Drawing.Point(376, 173)
        Me.btReomveHoliday.Name = "btReomveHoliday"
        Me.btReomveHoliday.Size = New System.Drawing.Size(337, 22)
        Me.btReomveHoliday.StyleController = Me.LayoutControl1
        Me.btReomveHoliday.TabIndex = 222
        Me.btReomveHoliday.Text = "▲"
        'btAddHoliday
        Me.btAddHoliday.Location = New System.Drawing.Point(36, 173)
        Me.btAddHoliday.Name = "btAddHoliday"
        Me.btAddHoliday.Size = New System.Drawing.Size(336, 22)
        Me.btAddHoliday.StyleController = Me.LayoutControl1
        Me.btAddHoliday.TabIndex = 221
        Me.btAddHoliday.Text = "▼"
        'tbHolidayName
        Me.tbHolidayName.Location = New System.Drawing.Point(152, 125)
        Me.tbHolidayName.Name = "tbHolidayName"
        Me.tbHolidayName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHolidayName.Properties.Appearance.Options.UseFont = True
        Me.tbHolidayName.Properties.MaxLength = 50
        Me.tbHolidayName.Size = New System.Drawing.Size(561, 20)
        Me.tbHolidayName.StyleController = Me.LayoutControl1
        Me.tbHolidayName.TabIndex = 220
        'deHolidayDate
        Me.deHolidayDate.EditValue = Nothing
        Me.deHolidayDate.Location = New System.Drawing.Point(152, 149)
        Me.deHolidayDate.Name = "deHolidayDate"
        Me.deHolidayDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHolidayDate.Properties.Appearance.Options.UseFont = True
        Me.deHolidayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHolidayDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deHolidayDate.Size = New System.Drawing.Size(561, 20)
        Me.deHolidayDate.StyleController = Me.LayoutControl1
        Me.deHolidayDate.TabIndex = 219
        'btTAReport
        Me.btTAReport.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btTAReport.Appearance.Options.UseFont = True
        Me.btTAReport.Location = New System.Drawing.Point(242, 271)
        Me.btTAReport.Name = "btTAReport"
        Me.btTAReport.Size = New System.Drawing.Size(191, 22)
        Me.btTAReport.StyleController = Me.LayoutControl1
        Me.btTAReport.TabIndex = 217
        Me.btTAReport.Text = "보고서"
        'btEvtReportPreview
        Me.btEvtReportPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btEvtReportPreview.Appearance.Options.UseFont = True
        Me.btEvtReportPreview.Location = New System.Drawing.Point(36, 271)
        Me.btEvtReportPreview.Name = "btEvtReportPreview"
        Me.btEvtReportPreview.Size = New System.Drawing.Size(202, 22)
        Me.btEvtReportPreview.StyleController = Me.LayoutControl1
        Me.btEvtReportPreview.TabIndex = 216
        Me.btEvtReportPreview.Text = "미리보기"
        'clbTAReportCardHolderList
        Me.clbTAReportCardHolderList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbTAReportCardHolderList.Appearance.Options.UseFont = True
        Me.clbTAReportCardHolderList.CheckOnClick = True
        Me.clbTAReportCardHolderList.Location = New System.Drawing.Point(565, 156)
        Me.clbTAReportCardHolderList.Name = "clbTAReportCardHolderList"
        Me.clbTAReportCardHolderList.Size = New System.Drawing.Size(359, 77)
        Me.clbTAReportCardHolderList.StyleController = Me.LayoutControl1
        Me.clbTAReportCardHolderList.TabIndex = 52
        'cbeTAReportDepartment
        Me.cbeTAReportDepartment.Location = New System.Drawing.Point(565, 132)
        Me.cbeTAReportDepartment.Name = "cbeTAReportDepartment"
        Me.cbeTAReportDepartment.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeTAReportDepartment.Properties.Appearance.Options.UseFont = True
        Me.cbeTAReportDepartment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeTAReportDepartment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeTAReportDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeTAReportDepartment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeTAReportDepartment.Size = New System.Drawing.Size(359, 20)
        Me.cbeTAReportDepartment.StyleController = Me.LayoutControl1
        Me.cbeTAReportDepartment.TabIndex = 53
        'cbeTAReportCompany
        Me.cbeTAReportCompany.Location = New System.Drawing.Point(565, 108)
        Me.cbeTAReportCompany.Name = "cbeTAReportCompany"
        Me.cbeTAReportCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeTAReportCompany.Properties.Appearance.Options.UseFont = True
        Me.cbeTAReportCompany.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeTAReportCompany.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeTAReportCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeTAReportCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeTAReportCompany.Size = New System.Drawing.Size(359, 20)
        Me.cbeTAReportCompany.StyleController = Me.LayoutControl1
        Me.cbeTAReportCompany.TabIndex = 52
        'dtTAReportEndDate
        Me.dtTAReportEndDate.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.dtTAReportEndDate.Location = New System.Drawing.Point(164, 132)
        Me.dtTAReportEndDate.Name = "dtTAReportEndDate"
        Me.dtTAReportEndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTAReportEndDate.Properties.Appearance.Options.UseFont = True
        Me.dtTAReportEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTAReportEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTAReportEndDate.Size = New System.Drawing.Size(257, 20)
        Me.dtTAReportEndDate.StyleController = Me.LayoutControl1
        Me.dtTAReportEndDate.TabIndex = 23
        'dtTAReportStartDate
        Me.dtTAReportStartDate.EditValue = New Date(2012, 2, 6, 20, 35, 51, 0)
        Me.dtTAReportStartDate.Location = New System.Drawing.Point(164, 108)
        Me.dtTAReportStartDate.Name = "dtTAReportStartDate"
        Me.dtTAReportStartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTAReportStartDate.Properties.Appearance.Options.UseFont = True
        Me.dtTAReportStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTAReportStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTAReportStartDate.Size = New System.Drawing.Size(257, 20)
        Me.dtTAReportStartDate.StyleController = Me.LayoutControl1
        Me.dtTAReportStartDate.TabIndex = 22
        'grdTAReport1
        Me.grdTAReport1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTAReport1.Location = New System.Drawing.Point(36, 304)
        Me.grdTAReport1.MainView = Me.gvTAReport1
        Me.grdTAReport1.Name = "grdTAReport1"
        Me.grdTAReport1.Size = New System.Drawing.Size(1309, 427)
        Me.grdTAReport1.TabIndex = 201
        Me.grdTAReport1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTAReport1})
        'gvTAReport1
        Me.gvTAReport1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvTAReport1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvTAReport1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvTAReport1.Appearance.DetailTip.Options.UseFont = True
        Me.gvTAReport1.Appearance.Empty.Options.UseFont = True
        Me.gvTAReport1.Appearance.EvenRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvTAReport1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvTAReport1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvTAReport1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvTAReport1.Appearance.FilterPanel.Options.UseFont = True
        Me.gvTAReport1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvTAReport1.Appearance.FixedLine.Options.UseFont = True
        Me.gvTAReport1.Appearance.FocusedCell.Options.UseFont = True
        Me.gvTAReport1.Appearance.FocusedRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.FooterPanel.Options.UseFont = True
        Me.gvTAReport1.Appearance.GroupButton.Options.UseFont = True
        Me.gvTAReport1.Appearance.GroupFooter.Options.UseFont = True
        Me.gvTAReport1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvTAReport1.Appearance.GroupPanel.Options.UseFont = True
        Me.gvTAReport1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvTAReport1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTAReport1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvTAReport1.Appearance.GroupRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvTAReport1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvTAReport1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.HorzLine.Options.UseFont = True
        Me.gvTAReport1.Appearance.OddRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvTAReport1.Appearance.Preview.Options.UseFont = True
        Me.gvTAReport1.Appearance.Preview.Options.UseForeColor = True
        Me.gvTAReport1.Appearance.Row.Options.UseFont = True
        Me.gvTAReport1.Appearance.RowSeparator.Options.UseFont = True
        Me.gvTAReport1.Appearance.SelectedRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.TopNewRow.Options.UseFont = True
        Me.gvTAReport1.Appearance.VertLine.Options.UseFont = True
        Me.gvTAReport1.Appearance.ViewCaption.Options.UseFont = True
        Me.gvTAReport1.GridControl = Me.grdTAReport1
        Me.gvTAReport1.Name = "gvTAReport1"
        Me.gvTAReport1.OptionsDetail.ShowDetailTabs = False
        Me.gvTAReport1.OptionsPrint.ExpandAllDetails = True
        Me.gvTAReport1.OptionsPrint.PrintDetails = True
        Me.gvTAReport1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvTAReport1.OptionsSelection.EnableAppearanceFocusedRow = False
        'LabelControl13
        Me.LabelControl13.Location = New System.Drawing.Point(492, 58)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(22, 20)
        Me.LabelControl13.StyleController = Me.LayoutControl1
        Me.LabelControl13.TabIndex = 215
        Me.LabelControl13.Text = " ~ "
        'grdTAResult
        Me.grdTAResult.Location = New System.Drawing.Point(36, 125)
        Me.grdTAResult.MainView = Me.gvTAResult
        Me.grdTAResult.Name = "grdTAResult"
        Me.grdTAResult.Size = New System.Drawing.Size(1309, 606)
        Me.grdTAResult.TabIndex = 11
        Me.grdTAResult.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTAResult})
        'gvTAResult
        Me.gvTAResult.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvTAResult.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvTAResult.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvTAResult.Appearance.DetailTip.Options.UseFont = True
        Me.gvTAResult.Appearance.Empty.Options.UseFont = True
        Me.gvTAResult.Appearance.EvenRow.Options.UseFont = True
        Me.gvTAResult.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvTAResult.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvTAResult.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvTAResult.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvTAResult.Appearance.FilterPanel.Options.UseFont = True
        Me.gvTAResult.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvTAResult.Appearance.FixedLine.Options.UseFont = True
        Me.gvTAResult.Appearance.FocusedCell.Options.UseFont = True
        Me.gvTAResult.Appearance.FocusedRow.Options.UseFont = True
        Me.gvTAResult.Appearance.FooterPanel.Options.UseFont = True
        Me.gvTAResult.Appearance.GroupButton.Options.UseFont = True
        Me.gvTAResult.Appearance.GroupFooter.Options.UseFont = True
        Me.gvTAResult.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvTAResult.Appearance.GroupPanel.Options.UseFont = True
        Me.gvTAResult.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvTAResult.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTAResult.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvTAResult.Appearance.GroupRow.Options.UseFont = True
        Me.gvTAResult.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvTAResult.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvTAResult.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvTAResult.Appearance.HorzLine.Options.UseFont = True
        Me.gvTAResult.Appearance.OddRow.Options.UseFont = True
        Me.gvTAResult.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvTAResult.Appearance.Preview.Options.UseFont = True
        Me.gvTAResult.Appearance.Preview.Options.UseForeColor = True
        Me.gvTAResult.Appearance.Row.Options.UseFont = True
        Me.gvTAResult.Appearance.RowSeparator.Options.UseFont = True
        Me.gvTAResult.Appearance.SelectedRow.Options.UseFont = True
        Me.gvTAResult.Appearance.TopNewRow.Options.UseFont = True
        Me.gvTAResult.Appearance.VertLine.Options.UseFont = True
        Me.gvTAResult.Appearance.ViewCaption.Options.UseFont = True
        Me.gvTAResult.GridControl = Me.grdTAResult
        Me.gvTAResult.Name = "gvTAResult"
        Me.gvTAResult.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvTAResult.OptionsSelection.EnableAppearanceFocusedRow = False
        'btWorkDatGeneration
        Me.btWorkDatGeneration.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkDatGeneration.Appearance.Options.UseFont = True
        Me.btWorkDatGeneration.Location = New System.Drawing.Point(994, 46)
        Me.btWorkDatGeneration.Name = "btWorkDatGeneration"
        Me.btWorkDatGeneration.Size = New System.Drawing.Size(363, 44)
        Me.btWorkDatGeneration.StyleController = Me.LayoutControl1
        Me.btWorkDatGeneration.TabIndex = 214
        Me.btWorkDatGeneration.Text = "마감(근무자료생성)"
        'dtWorkDataDateE
        Me.dtWorkDataDateE.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtWorkDataDateE.Location = New System.Drawing.Point(634, 58)
        Me.dtWorkDataDateE.Name = "dtWorkDataDateE"
        Me.dtWorkDataDateE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtWorkDataDateE.Properties.Appearance.Options.UseFont = True
        Me.dtWorkDataDateE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtWorkDataDateE.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtWorkDataDateE.Size = New System.Drawing.Size(344, 20)
        Me.dtWorkDataDateE.StyleController = Me.LayoutControl1
        Me.dtWorkDataDateE.TabIndex = 182
        'dtWorkDataDateS
        Me.dtWorkDataDateS.EditValue = New Date(2012, 2, 7, 20, 44, 10, 0)
        Me.dtWorkDataDateS.Location = New System.Drawing.Point(152, 58)
        Me.dtWorkDataDateS.Name = "dtWorkDataDateS"
        Me.dtWorkDataDateS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtWorkDataDateS.Properties.Appearance.Options.UseFont = True
        Me.dtWorkDataDateS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtWorkDataDateS.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtWorkDataDateS.Size = New System.Drawing.Size(336, 20)
        Me.dtWorkDataDateS.StyleController = Me.LayoutControl1

    End Sub
End Class
