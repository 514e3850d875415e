Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentSearchTabLayout()
        '
        ' gvSearchList
        '
        Me.gvSearchList.GridControl = Me.grSearchList
        Me.gvSearchList.Name = "gvSearchList"
        Me.gvSearchList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSearchList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSearchList.OptionsBehavior.Editable = False
        Me.gvSearchList.OptionsFind.AlwaysVisible = True
        '
        'btSearch
        '
        Me.btSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSearch.Appearance.Options.UseFont = True
        Me.btSearch.Location = New System.Drawing.Point(994, 46)
        Me.btSearch.Name = "btSearch"
        Me.btSearch.Size = New System.Drawing.Size(363, 44)
        Me.btSearch.StyleController = Me.LayoutControl1
        Me.btSearch.TabIndex = 6
        Me.btSearch.Text = "검색"
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(631, 58)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSearch.Properties.Appearance.Options.UseFont = True
        Me.tbSearch.Size = New System.Drawing.Size(347, 20)
        Me.tbSearch.StyleController = Me.LayoutControl1
        Me.tbSearch.TabIndex = 5
        '
        'cbSearchType
        '
        Me.cbSearchType.Location = New System.Drawing.Point(152, 58)
        Me.cbSearchType.Name = "cbSearchType"
        Me.cbSearchType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSearchType.Properties.Appearance.Options.UseFont = True
        Me.cbSearchType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSearchType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbSearchType.Size = New System.Drawing.Size(349, 20)
        Me.cbSearchType.StyleController = Me.LayoutControl1
        Me.cbSearchType.TabIndex = 4
        '
        'LayoutControlGroup26
        '
        Me.LayoutControlGroup26.CustomizationFormText = "LayoutControlGroup26"
        Me.LayoutControlGroup26.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem82, Me.LayoutControlGroup30, Me.LayoutControlGroup31, Me.LayoutControlGroup32, Me.LayoutControlItem93, Me.LayoutControlItem94})
        Me.LayoutControlGroup26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup26.Name = "LayoutControlGroup26"
        Me.LayoutControlGroup26.Size = New System.Drawing.Size(1080, 591)
        Me.LayoutControlGroup26.Text = "LayoutControlGroup26"
        '
        'LayoutControlItem82
        '
        Me.LayoutControlItem82.Control = Me.GridControl3
        Me.LayoutControlItem82.CustomizationFormText = "LayoutControlItem82"
        Me.LayoutControlItem82.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(1080, 401)
        Me.LayoutControlItem82.Text = "LayoutControlItem82"
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem82.TextToControlDistance = 0
        Me.LayoutControlItem82.TextVisible = False
        '
        'LayoutControlGroup30
        '
        Me.LayoutControlGroup30.CustomizationFormText = "LayoutControlGroup30"
        Me.LayoutControlGroup30.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem98})
        Me.LayoutControlGroup30.Location = New System.Drawing.Point(743, 0)
        Me.LayoutControlGroup30.Name = "LayoutControlGroup30"
        Me.LayoutControlGroup30.Size = New System.Drawing.Size(337, 190)
        Me.LayoutControlGroup30.Text = "LayoutControlGroup30"
        '
        'LayoutControlItem98
        '
        Me.LayoutControlItem98.Control = Me.CheckedListBoxControl2
        Me.LayoutControlItem98.CustomizationFormText = "LayoutControlItem98"
        Me.LayoutControlItem98.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem98.Name = "LayoutControlItem98"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(313, 146)
        Me.LayoutControlItem98.Text = "LayoutControlItem98"
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem98.TextToControlDistance = 0
        Me.LayoutControlItem98.TextVisible = False
        '
        'LayoutControlGroup31
        '
        Me.LayoutControlGroup31.CustomizationFormText = "LayoutControlGroup31"
        Me.LayoutControlGroup31.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem95, Me.LayoutControlItem96, Me.LayoutControlItem97})
        Me.LayoutControlGroup31.Location = New System.Drawing.Point(330, 0)
        Me.LayoutControlGroup31.Name = "LayoutControlGroup31"
        Me.LayoutControlGroup31.Size = New System.Drawing.Size(413, 190)
        Me.LayoutControlGroup31.Text = "LayoutControlGroup31"
        '
        'LayoutControlItem95
        '
        Me.LayoutControlItem95.Control = Me.ComboBoxEdit11
        Me.LayoutControlItem95.CustomizationFormText = "LayoutControlItem95"
        Me.LayoutControlItem95.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem95.Name = "LayoutControlItem95"
        Me.LayoutControlItem95.Size = New System.Drawing.Size(389, 24)
        Me.LayoutControlItem95.Text = "LayoutControlItem95"
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(116, 14)
        '
        'LayoutControlItem96
        '
        Me.LayoutControlItem96.Control = Me.ComboBoxEdit12
        Me.LayoutControlItem96.CustomizationFormText = "LayoutControlItem96"
        Me.LayoutControlItem96.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(389, 24)
        Me.LayoutControlItem96.Text = "LayoutControlItem96"
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(116, 14)
        '
        'LayoutControlItem97
        '
        Me.LayoutControlItem97.Control = Me.CheckedListBoxControl1
        Me.LayoutControlItem97.CustomizationFormText = "LayoutControlItem97"
        Me.LayoutControlItem97.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem97.Name = "LayoutControlItem97"
        Me.LayoutControlItem97.Size = New System.Drawing.Size(389, 98)
        Me.LayoutControlItem97.Text = "LayoutControlItem97"
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(116, 14)
        '
        'LayoutControlGroup32
        '
        Me.LayoutControlGroup32.CustomizationFormText = "LayoutControlGroup32"
        Me.LayoutControlGroup32.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem37, Me.LayoutControlItem91, Me.LayoutControlItem92})
        Me.LayoutControlGroup32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup32.Name = "LayoutControlGroup32"
        Me.LayoutControlGroup32.Size = New System.Drawing.Size(330, 164)
        Me.LayoutControlGroup32.Text = "LayoutControlGroup32"
        '
        'EmptySpaceItem37
        '
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(306, 72)
        Me.EmptySpaceItem37.Text = "EmptySpaceItem37"
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem91
        '
        Me.LayoutControlItem91.Control = Me.DateEdit5
        Me.LayoutControlItem91.CustomizationFormText = "LayoutControlItem91"
        Me.LayoutControlItem91.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem91.Name = "LayoutControlItem91"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(306, 24)
        Me.LayoutControlItem91.Text = "LayoutControlItem91"
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(116, 14)
        '
        'LayoutControlItem92
        '
        Me.LayoutControlItem92.Control = Me.DateEdit6
        Me.LayoutControlItem92.CustomizationFormText = "LayoutControlItem92"
        Me.LayoutControlItem92.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem92.Name = "LayoutControlItem92"
        Me.LayoutControlItem92.Size = New System.Drawing.Size(306, 24)
        Me.LayoutControlItem92.Text = "LayoutControlItem92"
        Me.LayoutControlItem92.TextSize = New System.Drawing.Size(116, 14)
        '
        'LayoutControlItem93
        '
        Me.LayoutControlItem93.Control = Me.SimpleButton18
        Me.LayoutControlItem93.CustomizationFormText = "LayoutControlItem93"
        Me.LayoutControlItem93.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem93.Name = "LayoutControlItem93"
        Me.LayoutControlItem93.Size = New System.Drawing.Size(165, 26)
        Me.LayoutControlItem93.Text = "LayoutControlItem93"
        Me.LayoutControlItem93.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem93.TextToControlDistance = 0
        Me.LayoutControlItem93.TextVisible = False
        '
        'LayoutControlItem94
        '
        Me.LayoutControlItem94.Control = Me.SimpleButton19
        Me.LayoutControlItem94.CustomizationFormText = "LayoutControlItem94"
        Me.LayoutControlItem94.Location = New System.Drawing.Point(165, 164)
        Me.LayoutControlItem94.Name = "LayoutControlItem94"
        Me.LayoutControlItem94.Size = New System.Drawing.Size(165, 26)
        Me.LayoutControlItem94.Text = "LayoutControlItem94"
        Me.LayoutControlItem94.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem94.TextToControlDistance = 0
        Me.LayoutControlItem94.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControlGroup2.Text = "Root"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabIntegratedSearch
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1361, 747)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabIntegratedSearch, Me.tabTimeRuleSetting, Me.tabHolidaySetting, Me.tabWorkTimeScheduleNPersonelSetting, Me.tabWorkingDataGenerate, Me.tabWorkingReport, Me.tabWorkExceptionSetting})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabIntegratedSearch
        '
        Me.tabIntegratedSearch.CustomizationFormText = "LayoutControlGroup3"
        Me.tabIntegratedSearch.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlGroup10, Me.LayoutControlGroup11})
        Me.tabIntegratedSearch.Location = New System.Drawing.Point(0, 0)
        Me.tabIntegratedSearch.Name = "tabIntegratedSearch"
        Me.tabIntegratedSearch.Size = New System.Drawing.Size(1337, 701)
        Me.tabIntegratedSearch.Text = "통합검색"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btSearch
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(970, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(367, 48)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.lbSearchType, Me.lbSearch})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(970, 48)
        Me.LayoutControlGroup10.Text = "LayoutControlGroup10"
        Me.LayoutControlGroup10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(469, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbSearchType
        '
        Me.lbSearchType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSearchType.AppearanceItemCaption.Options.UseFont = True
        Me.lbSearchType.Control = Me.cbSearchType
        Me.lbSearchType.CustomizationFormText = "LayoutControlItem1"
        Me.lbSearchType.Location = New System.Drawing.Point(0, 0)
        Me.lbSearchType.Name = "lbSearchType"
        Me.lbSearchType.Size = New System.Drawing.Size(469, 24)
        Me.lbSearchType.Text = "검색타입"
        Me.lbSearchType.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbSearch
        '
        Me.lbSearch.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSearch.AppearanceItemCaption.Options.UseFont = True
        Me.lbSearch.Control = Me.tbSearch
        Me.lbSearch.CustomizationFormText = "LayoutControlItem2"
        Me.lbSearch.Location = New System.Drawing.Point(479, 0)
        Me.lbSearch.Name = "lbSearch"
        Me.lbSearch.Size = New System.Drawing.Size(467, 24)
        Me.lbSearch.Text = "검색조건"
        Me.lbSearch.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup11.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup11.CustomizationFormText = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(1337, 653)
        Me.LayoutControlGroup11.Text = "검색결과"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grSearchList
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1313, 610)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'tabTimeRuleSetting
        '
        Me.tabTimeRuleSetting.CustomizationFormText = "LayoutControlGroup4"
        Me.tabTimeRuleSetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlGroup12, Me.grBasicTimeSetting, Me.grOverTimeSetting, Me.grETCSetting})
        Me.tabTimeRuleSetting.Location = New System.Drawing.Point(0, 0)
        Me.tabTimeRuleSetting.Name = "tabTimeRuleSetting"
        Me.tabTimeRuleSetting.Size = New System.Drawing.Size(1337, 701)
        Me.tabTimeRuleSetting.Text = "근무시간규칙 설정"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btTimeRuleNew
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(710, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(209, 48)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btTimeRuleSave
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(919, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(208, 48)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btTimeRuleDelete
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(1127, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(210, 48)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CustomizationFormText = "LayoutControlGroup12"
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbTimeRuleName})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(710, 48)
        Me.LayoutControlGroup12.Text = "LayoutControlGroup12"
        Me.LayoutControlGroup12.TextVisible = False
        '
        'lbTimeRuleName
        '
        Me.lbTimeRuleName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTimeRuleName.AppearanceItemCaption.Options.UseFont = True
        Me.lbTimeRuleName.Control = Me.tbTimeRuleName
        Me.lbTimeRuleName.CustomizationFormText = "LayoutControlItem8"
        Me.lbTimeRuleName.Location = New System.Drawing.Point(0, 0)
        Me.lbTimeRuleName.Name = "lbTimeRuleName"
        Me.lbTimeRuleName.Size = New System.Drawing.Size(686, 24)
        Me.lbTimeRuleName.Text = "근무시간규칙명"
        Me.lbTimeRuleName.TextSize = New System.Drawing.Size(113, 13)
        '
        'grBasicTimeSetting
        '
        Me.grBasicTimeSetting.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grBasicTimeSetting.AppearanceGroup.Options.UseFont = True
        Me.grBasicTimeSetting.CustomizationFormText = "LayoutControlGroup13"
        Me.grBasicTimeSetting.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem12, Me.lbStartWork, Me.lbHM_01, Me.lbLeaveWork, Me.lbHM_02, Me.LayoutControlItem15, Me.LayoutControlItem18, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.lbBasicWorkingHour, Me.LayoutControlItem20, Me.EmptySpaceItem20, Me.EmptySpaceItem3, Me.EmptySpaceItem24, Me.lbMinimumWorkingHour, Me.EmptySpaceItem14, Me.LayoutControlItem22, Me.EmptySpaceItem11, Me.EmptySpaceItem5, Me.lblOneDayHour, Me.EmptySpaceItem10, Me.LayoutControlItem24, Me.EmptySpaceItem12, Me.EmptySpaceItem33, Me.EmptySpaceItem16})
        Me.grBasicTimeSetting.Location = New System.Drawing.Point(0, 48)
        Me.grBasicTimeSetting.Name = "grBasicTimeSetting"
        Me.grBasicTimeSetting.Size = New System.Drawing.Size(1337, 257)
        Me.grBasicTimeSetting.Text = "기본시간설정"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkRegularWorkMode
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1313, 23)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lbHM_03
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(593, 33)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'lbStartWork
        '
        Me.lbStartWork.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStartWork.AppearanceItemCaption.Options.UseFont = True
        Me.lbStartWork.Control = Me.tmStartWorkS
        Me.lbStartWork.CustomizationFormText = "LayoutControlItem13"
        Me.lbStartWork.Location = New System.Drawing.Point(20, 33)
        Me.lbStartWork.Name = "lbStartWork"
        Me.lbStartWork.Size = New System.Drawing.Size(276, 24)
        Me.lbStartWork.Text = "출근시간"
        Me.lbStartWork.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbHM_01
        '
        Me.lbHM_01.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_01.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_01.Control = Me.tmStartWorkE
        Me.lbHM_01.CustomizationFormText = "LayoutControlItem10"
        Me.lbHM_01.Location = New System.Drawing.Point(306, 33)
        Me.lbHM_01.Name = "lbHM_01"
        Me.lbHM_01.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_01.Text = "시:분 ~"
        Me.lbHM_01.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbLeaveWork
        '
        Me.lbLeaveWork.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLeaveWork.AppearanceItemCaption.Options.UseFont = True
        Me.lbLeaveWork.Control = Me.tmLeaveWorkS
        Me.lbLeaveWork.CustomizationFormText = "LayoutControlItem11"
        Me.lbLeaveWork.Location = New System.Drawing.Point(20, 57)
        Me.lbLeaveWork.Name = "lbLeaveWork"
        Me.lbLeaveWork.Size = New System.Drawing.Size(276, 24)
        Me.lbLeaveWork.Text = "퇴근시간"
        Me.lbLeaveWork.TextSize = New System.Drawing.Size(113, 13)
        '
        'lbHM_02
        '
        Me.lbHM_02.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHM_02.AppearanceItemCaption.Options.UseFont = True
        Me.lbHM_02.Control = Me.tmLeaveWorkE
        Me.lbHM_02.CustomizationFormText = "LayoutControlItem14"
        Me.lbHM_02.Location = New System.Drawing.Point(306, 57)
        Me.lbHM_02.Name = "lbHM_02"
        Me.lbHM_02.Size = New System.Drawing.Size(277, 24)
        Me.lbHM_02.Text = "시:분~"
        Me.lbHM_02.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lbHM_04
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(593, 57)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(720, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chkFreeWorkMode
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 149)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1313, 23)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        Me.LayoutControlItem18.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(296, 33)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(296, 57)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(583, 33)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(583, 57)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
    End Sub

End Class
