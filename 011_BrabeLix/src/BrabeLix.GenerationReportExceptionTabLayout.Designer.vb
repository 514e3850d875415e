Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentGenerationReportExceptionTabLayout()
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.TextVisible = False
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.btAddPersonWeekRule
        Me.LayoutControlItem61.CustomizationFormText = "LayoutControlItem61"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(681, 75)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem61.Text = "LayoutControlItem61"
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextToControlDistance = 0
        Me.LayoutControlItem61.TextVisible = False
        '
        'EmptySpaceItem40
        '
        Me.EmptySpaceItem40.AllowHotTrack = False
        Me.EmptySpaceItem40.CustomizationFormText = "EmptySpaceItem40"
        Me.EmptySpaceItem40.Location = New System.Drawing.Point(681, 101)
        Me.EmptySpaceItem40.Name = "EmptySpaceItem40"
        Me.EmptySpaceItem40.Size = New System.Drawing.Size(39, 14)
        Me.EmptySpaceItem40.Text = "EmptySpaceItem40"
        Me.EmptySpaceItem40.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.btRemovePersonWeekRule
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(681, 115)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem62.Text = "LayoutControlItem62"
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextToControlDistance = 0
        Me.LayoutControlItem62.TextVisible = False
        '
        'EmptySpaceItem41
        '
        Me.EmptySpaceItem41.AllowHotTrack = False
        Me.EmptySpaceItem41.CustomizationFormText = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(681, 141)
        Me.EmptySpaceItem41.Name = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(39, 234)
        Me.EmptySpaceItem41.Text = "EmptySpaceItem41"
        Me.EmptySpaceItem41.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "근무휴일"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem48, Me.LayoutControlItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(710, 48)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(627, 235)
        Me.LayoutControlGroup4.Text = "근무휴일"
        '
        'EmptySpaceItem48
        '
        Me.EmptySpaceItem48.AllowHotTrack = False
        Me.EmptySpaceItem48.CustomizationFormText = "EmptySpaceItem48"
        Me.EmptySpaceItem48.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem48.Name = "EmptySpaceItem48"
        Me.EmptySpaceItem48.Size = New System.Drawing.Size(603, 168)
        Me.EmptySpaceItem48.Text = "EmptySpaceItem48"
        Me.EmptySpaceItem48.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cbWorkHoliday
        Me.LayoutControlItem1.CustomizationFormText = "근무휴일"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(603, 24)
        Me.LayoutControlItem1.Text = "근무휴일"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(113, 13)
        '
        'tabWorkingDataGenerate
        '
        Me.tabWorkingDataGenerate.CustomizationFormText = "LayoutControlGroup8"
        Me.tabWorkingDataGenerate.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup23, Me.LayoutControlItem78, Me.grWorkDataResult})
        Me.tabWorkingDataGenerate.Location = New System.Drawing.Point(0, 0)
        Me.tabWorkingDataGenerate.Name = "tabWorkingDataGenerate"
        Me.tabWorkingDataGenerate.Size = New System.Drawing.Size(1337, 701)
        Me.tabWorkingDataGenerate.Text = "근무결과 자료 생성"
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.CustomizationFormText = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbWorkDataDateS, Me.lbWorkDataDateE, Me.LayoutControlItem80})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(970, 48)
        Me.LayoutControlGroup23.Text = "LayoutControlGroup23"
        Me.LayoutControlGroup23.TextVisible = False
        '
        'lbWorkDataDateS
        '
        Me.lbWorkDataDateS.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWorkDataDateS.AppearanceItemCaption.Options.UseFont = True
        Me.lbWorkDataDateS.Control = Me.dtWorkDataDateS
        Me.lbWorkDataDateS.CustomizationFormText = "LayoutControlItem76"
        Me.lbWorkDataDateS.Location = New System.Drawing.Point(0, 0)
        Me.lbWorkDataDateS.Name = "lbWorkDataDateS"
        Me.lbWorkDataDateS.Size = New System.Drawing.Size(456, 24)
        Me.lbWorkDataDateS.Text = "시작일자"
        Me.lbWorkDataDateS.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbWorkDataDateE
        '
        Me.lbWorkDataDateE.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWorkDataDateE.AppearanceItemCaption.Options.UseFont = True
        Me.lbWorkDataDateE.Control = Me.dtWorkDataDateE
        Me.lbWorkDataDateE.CustomizationFormText = "LayoutControlItem77"
        Me.lbWorkDataDateE.Location = New System.Drawing.Point(482, 0)
        Me.lbWorkDataDateE.Name = "lbWorkDataDateE"
        Me.lbWorkDataDateE.Size = New System.Drawing.Size(464, 24)
        Me.lbWorkDataDateE.Text = "종료일자"
        Me.lbWorkDataDateE.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem80
        '
        Me.LayoutControlItem80.Control = Me.LabelControl13
        Me.LayoutControlItem80.CustomizationFormText = "LayoutControlItem80"
        Me.LayoutControlItem80.Location = New System.Drawing.Point(456, 0)
        Me.LayoutControlItem80.MinSize = New System.Drawing.Size(18, 17)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(26, 24)
        Me.LayoutControlItem80.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem80.Text = "LayoutControlItem80"
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem80.TextToControlDistance = 0
        Me.LayoutControlItem80.TextVisible = False
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.btWorkDatGeneration
        Me.LayoutControlItem78.CustomizationFormText = "LayoutControlItem78"
        Me.LayoutControlItem78.Location = New System.Drawing.Point(970, 0)
        Me.LayoutControlItem78.MinSize = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(367, 48)
        Me.LayoutControlItem78.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem78.Text = "LayoutControlItem78"
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextToControlDistance = 0
        Me.LayoutControlItem78.TextVisible = False
        '
        'grWorkDataResult
        '
        Me.grWorkDataResult.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grWorkDataResult.AppearanceGroup.Options.UseFont = True
        Me.grWorkDataResult.CustomizationFormText = "LayoutControlGroup24"
        Me.grWorkDataResult.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem79})
        Me.grWorkDataResult.Location = New System.Drawing.Point(0, 48)
        Me.grWorkDataResult.Name = "grWorkDataResult"
        Me.grWorkDataResult.Size = New System.Drawing.Size(1337, 653)
        Me.grWorkDataResult.Text = "근무결과 자료"
        '
        'LayoutControlItem79
        '
        Me.LayoutControlItem79.Control = Me.grdTAResult
        Me.LayoutControlItem79.CustomizationFormText = "LayoutControlItem79"
        Me.LayoutControlItem79.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(1313, 610)
        Me.LayoutControlItem79.Text = "LayoutControlItem79"
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem79.TextToControlDistance = 0
        Me.LayoutControlItem79.TextVisible = False
        '
        'tabWorkingReport
        '
        Me.tabWorkingReport.CustomizationFormText = "LayoutControlGroup9"
        Me.tabWorkingReport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup25})
        Me.tabWorkingReport.Location = New System.Drawing.Point(0, 0)
        Me.tabWorkingReport.Name = "tabWorkingReport"
        Me.tabWorkingReport.Size = New System.Drawing.Size(1337, 701)
        Me.tabWorkingReport.Text = "보고서"
        '
        'LayoutControlGroup25
        '
        Me.LayoutControlGroup25.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup25.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup25.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup25.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DarkOrange
        Me.LayoutControlGroup25.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup25.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.LayoutControlGroup25.CustomizationFormText = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem81, Me.LayoutControlGroup28, Me.LayoutControlGroup29, Me.LayoutControlGroup27, Me.LayoutControlItem89, Me.LayoutControlItem90, Me.SplitterItem1})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Size = New System.Drawing.Size(1337, 701)
        Me.LayoutControlGroup25.Text = "일별 근태보고서"
        '
        'LayoutControlItem81
        '
        Me.LayoutControlItem81.Control = Me.grdTAReport1
        Me.LayoutControlItem81.CustomizationFormText = "LayoutControlItem81"
        Me.LayoutControlItem81.Location = New System.Drawing.Point(0, 227)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(1313, 431)
        Me.LayoutControlItem81.Text = "LayoutControlItem81"
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.TextToControlDistance = 0
        Me.LayoutControlItem81.TextVisible = False
        '
        'LayoutControlGroup28
        '
        Me.LayoutControlGroup28.CustomizationFormText = "LayoutControlGroup28"
        Me.LayoutControlGroup28.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem84, Me.LayoutControlItem85, Me.EmptySpaceItem35})
        Me.LayoutControlGroup28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup28.Name = "LayoutControlGroup28"
        Me.LayoutControlGroup28.Size = New System.Drawing.Size(401, 194)
        Me.LayoutControlGroup28.Text = "날짜"
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem84.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem84.Control = Me.dtTAReportStartDate
        Me.LayoutControlItem84.CustomizationFormText = "LayoutControlItem84"
        Me.LayoutControlItem84.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem84.Text = "시작 날짜"
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem85.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem85.Control = Me.dtTAReportEndDate
        Me.LayoutControlItem85.CustomizationFormText = "LayoutControlItem85"
        Me.LayoutControlItem85.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem85.Text = "종료 날짜"
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.AllowHotTrack = False
        Me.EmptySpaceItem35.CustomizationFormText = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(377, 103)
        Me.EmptySpaceItem35.Text = "EmptySpaceItem35"
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup29
        '
        Me.LayoutControlGroup29.CustomizationFormText = "LayoutControlGroup29"
        Me.LayoutControlGroup29.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem86, Me.LayoutControlItem87, Me.LayoutControlItem88, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup29.Location = New System.Drawing.Point(401, 0)
        Me.LayoutControlGroup29.Name = "LayoutControlGroup29"
        Me.LayoutControlGroup29.Size = New System.Drawing.Size(503, 220)
        Me.LayoutControlGroup29.Text = "사원"
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem86.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem86.Control = Me.cbeTAReportCompany
        Me.LayoutControlItem86.CustomizationFormText = "LayoutControlItem86"
        Me.LayoutControlItem86.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(479, 24)
        Me.LayoutControlItem86.Text = "회사"
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem87.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem87.Control = Me.cbeTAReportDepartment
        Me.LayoutControlItem87.CustomizationFormText = "LayoutControlItem87"
        Me.LayoutControlItem87.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(479, 24)
        Me.LayoutControlItem87.Text = "부서"
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem88
        '
        Me.LayoutControlItem88.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem88.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem88.Control = Me.clbTAReportCardHolderList
        Me.LayoutControlItem88.CustomizationFormText = "LayoutControlItem88"
        Me.LayoutControlItem88.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem88.Name = "LayoutControlItem88"
        Me.LayoutControlItem88.Size = New System.Drawing.Size(479, 81)
        Me.LayoutControlItem88.Text = "출입자"
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.teTAReportCardHolderName
        Me.LayoutControlItem13.CustomizationFormText = "이름"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 129)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(479, 24)
        Me.LayoutControlItem13.Text = "이름"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.teTAReportPersonID
        Me.LayoutControlItem14.CustomizationFormText = "사원번호"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(479, 24)
        Me.LayoutControlItem14.Text = "사원번호"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlGroup27
        '
        Me.LayoutControlGroup27.CustomizationFormText = "LayoutControlGroup27"
        Me.LayoutControlGroup27.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup27.Location = New System.Drawing.Point(904, 0)
        Me.LayoutControlGroup27.Name = "LayoutControlGroup27"
        Me.LayoutControlGroup27.Size = New System.Drawing.Size(409, 220)
        Me.LayoutControlGroup27.Text = "근무유형"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.clbTATypeList
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(385, 177)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.btEvtReportPreview
        Me.LayoutControlItem89.CustomizationFormText = "LayoutControlItem89"
        Me.LayoutControlItem89.Location = New System.Drawing.Point(0, 194)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(206, 26)
        Me.LayoutControlItem89.Text = "LayoutControlItem89"
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextToControlDistance = 0
        Me.LayoutControlItem89.TextVisible = False
        '
        'LayoutControlItem90
        '
        Me.LayoutControlItem90.Control = Me.btTAReport
        Me.LayoutControlItem90.CustomizationFormText = "LayoutControlItem90"
        Me.LayoutControlItem90.Location = New System.Drawing.Point(206, 194)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(195, 26)
        Me.LayoutControlItem90.Text = "LayoutControlItem90"
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextToControlDistance = 0
        Me.LayoutControlItem90.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 220)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1313, 7)
        '
        'tabWorkExceptionSetting
        '
        Me.tabWorkExceptionSetting.CustomizationFormText = "LayoutControlGroup7"
        Me.tabWorkExceptionSetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem63, Me.LayoutControlGroup20, Me.LayoutControlItem64, Me.LayoutControlItem66, Me.grWorkExceptionBasic, Me.grWorkExceptionList})
        Me.tabWorkExceptionSetting.Location = New System.Drawing.Point(0, 0)
        Me.tabWorkExceptionSetting.Name = "tabWorkExceptionSetting"
        Me.tabWorkExceptionSetting.Size = New System.Drawing.Size(1337, 701)
        Me.tabWorkExceptionSetting.Text = "예외근무 설정"
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.btWorkExceptionNew
        Me.LayoutControlItem63.CustomizationFormText = "LayoutControlItem63"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(710, 0)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(209, 48)
        Me.LayoutControlItem63.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem63.Text = "LayoutControlItem63"
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextToControlDistance = 0
        Me.LayoutControlItem63.TextVisible = False
        '
        'LayoutControlGroup20
        '
        Me.LayoutControlGroup20.CustomizationFormText = "LayoutControlGroup20"
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem65})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(710, 48)
        Me.LayoutControlGroup20.Text = "LayoutControlGroup20"
        Me.LayoutControlGroup20.TextVisible = False
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem65.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem65.Control = Me.tbWorkExceptionName
        Me.LayoutControlItem65.CustomizationFormText = "LayoutControlItem65"
        Me.LayoutControlItem65.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(686, 24)
        Me.LayoutControlItem65.Text = "예외근무그룹명"
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.btWorkExceptionSave
        Me.LayoutControlItem64.CustomizationFormText = "LayoutControlItem64"
        Me.LayoutControlItem64.Location = New System.Drawing.Point(919, 0)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(208, 48)
        Me.LayoutControlItem64.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem64.Text = "LayoutControlItem64"
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextToControlDistance = 0
        Me.LayoutControlItem64.TextVisible = False
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.btWorkExceptionDelete
        Me.LayoutControlItem66.CustomizationFormText = "LayoutControlItem66"
        Me.LayoutControlItem66.Location = New System.Drawing.Point(1127, 0)
        Me.LayoutControlItem66.MinSize = New System.Drawing.Size(89, 26)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(210, 48)
        Me.LayoutControlItem66.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem66.Text = "LayoutControlItem66"
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem66.TextToControlDistance = 0
        Me.LayoutControlItem66.TextVisible = False
        '
        'grWorkExceptionBasic
        '
        Me.grWorkExceptionBasic.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grWorkExceptionBasic.AppearanceGroup.Options.UseFont = True
        Me.grWorkExceptionBasic.CustomizationFormText = "LayoutControlGroup21"
        Me.grWorkExceptionBasic.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem42, Me.lbWorkExceptionDate, Me.EmptySpaceItem38, Me.lbWorkExceptionCode, Me.EmptySpaceItem43, Me.LayoutControlItem70, Me.LayoutControlItem72, Me.LayoutControlItem73, Me.LayoutControlItem74, Me.LayoutControlItem8})
        Me.grWorkExceptionBasic.Location = New System.Drawing.Point(0, 48)
        Me.grWorkExceptionBasic.Name = "grWorkExceptionBasic"
        Me.grWorkExceptionBasic.Size = New System.Drawing.Size(1337, 146)
        Me.grWorkExceptionBasic.Text = "예외근무 설정"
        '
        'EmptySpaceItem42
        '
        Me.EmptySpaceItem42.AllowHotTrack = False
        Me.EmptySpaceItem42.CustomizationFormText = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(647, 26)
        Me.EmptySpaceItem42.Name = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(666, 24)
        Me.EmptySpaceItem42.Text = "EmptySpaceItem42"
        Me.EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbWorkExceptionDate
        '
        Me.lbWorkExceptionDate.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWorkExceptionDate.AppearanceItemCaption.Options.UseFont = True
        Me.lbWorkExceptionDate.Control = Me.dtWorkExceptionDateS
        Me.lbWorkExceptionDate.CustomizationFormText = "LayoutControlItem68"
        Me.lbWorkExceptionDate.Location = New System.Drawing.Point(0, 26)
        Me.lbWorkExceptionDate.Name = "lbWorkExceptionDate"
        Me.lbWorkExceptionDate.Size = New System.Drawing.Size(647, 24)
        Me.lbWorkExceptionDate.Text = "예외근무일자"
        Me.lbWorkExceptionDate.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.CustomizationFormText = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(699, 0)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(614, 26)
        Me.EmptySpaceItem38.Text = "EmptySpaceItem38"
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbWorkExceptionCode
        '
        Me.lbWorkExceptionCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWorkExceptionCode.AppearanceItemCaption.Options.UseFont = True
        Me.lbWorkExceptionCode.Control = Me.cbWorkExceptionCode
        Me.lbWorkExceptionCode.CustomizationFormText = "LayoutControlItem71"
        Me.lbWorkExceptionCode.Location = New System.Drawing.Point(0, 50)
        Me.lbWorkExceptionCode.Name = "lbWorkExceptionCode"
        Me.lbWorkExceptionCode.Size = New System.Drawing.Size(647, 26)
        Me.lbWorkExceptionCode.Text = "예외근무"
        Me.lbWorkExceptionCode.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem43
        '
        Me.EmptySpaceItem43.AllowHotTrack = False
        Me.EmptySpaceItem43.CustomizationFormText = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(698, 50)
        Me.EmptySpaceItem43.Name = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(615, 53)
        Me.EmptySpaceItem43.Text = "EmptySpaceItem43"
        Me.EmptySpaceItem43.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.btPersonSearch
        Me.LayoutControlItem70.CustomizationFormText = "LayoutControlItem70"
        Me.LayoutControlItem70.Location = New System.Drawing.Point(647, 0)
        Me.LayoutControlItem70.MinSize = New System.Drawing.Size(27, 26)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(52, 26)
        Me.LayoutControlItem70.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem70.Text = "LayoutControlItem70"
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextToControlDistance = 0
        Me.LayoutControlItem70.TextVisible = False
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.btWorkExceptionCode
        Me.LayoutControlItem72.CustomizationFormText = "LayoutControlItem72"
        Me.LayoutControlItem72.Location = New System.Drawing.Point(647, 50)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(51, 26)
        Me.LayoutControlItem72.Text = "LayoutControlItem72"
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem72.TextToControlDistance = 0
        Me.LayoutControlItem72.TextVisible = False
        '
        'LayoutControlItem73
        '
        Me.LayoutControlItem73.Control = Me.btAddItem
        Me.LayoutControlItem73.CustomizationFormText = "LayoutControlItem73"
        Me.LayoutControlItem73.Location = New System.Drawing.Point(0, 76)
    End Sub
End Class
