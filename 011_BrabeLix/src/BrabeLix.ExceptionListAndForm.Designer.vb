Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentExceptionListAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrabeLix))
        '
        'LayoutControlItem73
        '
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(348, 27)
        Me.LayoutControlItem73.Text = "LayoutControlItem73"
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextToControlDistance = 0
        Me.LayoutControlItem73.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.btRemoveItem
        Me.LayoutControlItem74.CustomizationFormText = "LayoutControlItem74"
        Me.LayoutControlItem74.Location = New System.Drawing.Point(348, 76)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(350, 27)
        Me.LayoutControlItem74.Text = "LayoutControlItem74"
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextToControlDistance = 0
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.tbPersonName
        Me.LayoutControlItem8.CustomizationFormText = "출입자명"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(647, 26)
        Me.LayoutControlItem8.Text = "출입자명"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(113, 13)
        '
        'grWorkExceptionList
        '
        Me.grWorkExceptionList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grWorkExceptionList.AppearanceGroup.Options.UseFont = True
        Me.grWorkExceptionList.CustomizationFormText = "LayoutControlGroup22"
        Me.grWorkExceptionList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem75})
        Me.grWorkExceptionList.Location = New System.Drawing.Point(0, 194)
        Me.grWorkExceptionList.Name = "grWorkExceptionList"
        Me.grWorkExceptionList.Size = New System.Drawing.Size(1337, 507)
        Me.grWorkExceptionList.Text = "예외근무 설정 목록"
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.grdWorkExceptionList
        Me.LayoutControlItem75.CustomizationFormText = "LayoutControlItem75"
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(1313, 464)
        Me.LayoutControlItem75.Text = "LayoutControlItem75"
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem75.TextToControlDistance = 0
        Me.LayoutControlItem75.TextVisible = False
        '
        'grCHReportCondition
        '
        Me.grCHReportCondition.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grCHReportCondition.AppearanceGroup.Options.UseFont = True
        Me.grCHReportCondition.CustomizationFormText = "Card Holder"
        Me.grCHReportCondition.Location = New System.Drawing.Point(0, 106)
        Me.grCHReportCondition.Name = "grCHReportCondition"
        Me.grCHReportCondition.OptionsItemText.TextToControlDistance = 5
        Me.grCHReportCondition.Size = New System.Drawing.Size(306, 115)
        Me.grCHReportCondition.Text = "Individual"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'PrintingSystem
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink})
        '
        'PrintableComponentLink
        '
        Me.PrintableComponentLink.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink.Owner = Nothing
        Me.PrintableComponentLink.PrintingSystem = Me.PrintingSystem
        Me.PrintableComponentLink.PrintingSystemBase = Me.PrintingSystem
        '
        'BrabeLix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1381, 821)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BrabeLix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time & Attendance Management :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.CheckedListBoxControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit6.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit5.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbTATypeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teTAReportPersonID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teTAReportCardHolderName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPersonName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbWorkHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHolidayName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deHolidayDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deHolidayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbTAReportCardHolderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeTAReportDepartment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeTAReportCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTAReportEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTAReportEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTAReportStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTAReportStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTAReport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTAReport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTAResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTAResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtWorkDataDateE.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtWorkDataDateE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtWorkDataDateS.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtWorkDataDateS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdWorkExceptionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvWorkExceptionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbWorkExceptionCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtWorkExceptionDateS.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtWorkExceptionDateS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWorkExceptionName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPersonWorkRuleList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPersonWorkRuleList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPersonList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPersonList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSunday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSaturday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbFriday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbThursday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbWednesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTuesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMonday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWorkScheduleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHolidayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHolidayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbWorkHolidayName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeE5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeE4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeE3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeS5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeS4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeS3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeS2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmExceptionTimeS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmMinimumOverTimeHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmOvertimeHourE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmOvertimeHourS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmOneDayHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmMinimunWorkingHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmBasicWorkingHour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFreeWorkMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmLeaveWorkE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmLeaveWorkS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmStartWorkE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmStartWorkS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRegularWorkMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTimeRuleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grSearchList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSearchList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSearchType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabIntegratedSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbSearchType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabTimeRuleSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbTimeRuleName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grBasicTimeSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbStartWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbLeaveWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbBasicWorkingHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbMinimumWorkingHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOneDayHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grOverTimeSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbOvertimeHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbMinimunOvertimeHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grETCSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbExceptionWorkTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbExceptionWorkTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbExceptionWorkTime3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbExceptionWorkTime4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbExceptionWorkTime5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHM_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabHolidaySetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWorkHolidayName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHolidayDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHolidayName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWorkTimeScheduleNPersonelSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWorkScheduleName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grWeekdayTimeRule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbMonday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbTuesday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWednesday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbThursday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbFriday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbSaturday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbSunday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grPersonelMapping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWorkingDataGenerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWorkDataDateS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWorkDataDateE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grWorkDataResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWorkingReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWorkExceptionSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grWorkExceptionBasic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWorkExceptionDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWorkExceptionCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grWorkExceptionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCHReportCondition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
