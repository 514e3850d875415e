Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentImportGridAndHeader()
        Me.gvCardHolderImportList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderImportList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardHolderImportList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardHolderImportList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderImportList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardHolderImportList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardHolderImportList.Appearance.Preview.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardHolderImportList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.Row.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardHolderImportList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderImportList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardHolderImportList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.BTImportColIndex, Me.BTImportColPersonID, Me.BTImportColPersonName, Me.BTImportColCompanyName, Me.BTImportColDepartmentName, Me.BTImportColTitleName, Me.BTImportColIDRF, Me.BTImportColExpiryDate, Me.BTImportColIDPassword, Me.BTImportColIDAccessRight, Me.BTImportColMemo, Me.BTImportColStatus})
        Me.gvCardHolderImportList.GridControl = Me.grdCardHolderImportList
        Me.gvCardHolderImportList.Name = "gvCardHolderImportList"
        Me.gvCardHolderImportList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvCardHolderImportList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvCardHolderImportList.OptionsCustomization.AllowGroup = False
        Me.gvCardHolderImportList.OptionsFind.AlwaysVisible = True
        Me.gvCardHolderImportList.OptionsMenu.EnableColumnMenu = False
        Me.gvCardHolderImportList.OptionsSelection.MultiSelect = True
        Me.gvCardHolderImportList.OptionsView.ShowGroupPanel = False
        '
        'BTImportColIndex
        '
        Me.BTImportColIndex.Caption = "Index"
        Me.BTImportColIndex.ColumnEdit = Me.RepositoryItemTextEdit3
        Me.BTImportColIndex.FieldName = "Index"
        Me.BTImportColIndex.Name = "BTImportColIndex"
        Me.BTImportColIndex.OptionsColumn.ReadOnly = True
        Me.BTImportColIndex.Visible = True
        Me.BTImportColIndex.VisibleIndex = 0
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        Me.RepositoryItemTextEdit3.ReadOnly = True
        '
        'BTImportColPersonID
        '
        Me.BTImportColPersonID.Caption = "PersonID"
        Me.BTImportColPersonID.ColumnEdit = Me.RepositoryItemTextEdit4
        Me.BTImportColPersonID.FieldName = "PersonID"
        Me.BTImportColPersonID.Name = "BTImportColPersonID"
        Me.BTImportColPersonID.Visible = True
        Me.BTImportColPersonID.VisibleIndex = 1
        '
        'RepositoryItemTextEdit4
        '
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        '
        'BTImportColPersonName
        '
        Me.BTImportColPersonName.Caption = "PersonName"
        Me.BTImportColPersonName.ColumnEdit = Me.RepositoryItemTextEdit5
        Me.BTImportColPersonName.FieldName = "PersonName"
        Me.BTImportColPersonName.Name = "BTImportColPersonName"
        Me.BTImportColPersonName.Visible = True
        Me.BTImportColPersonName.VisibleIndex = 2
        '
        'RepositoryItemTextEdit5
        '
        Me.RepositoryItemTextEdit5.AutoHeight = False
        Me.RepositoryItemTextEdit5.Name = "RepositoryItemTextEdit5"
        '
        'BTImportColCompanyName
        '
        Me.BTImportColCompanyName.Caption = "CompanyName"
        Me.BTImportColCompanyName.ColumnEdit = Me.RepositoryItemTextEdit6
        Me.BTImportColCompanyName.FieldName = "CompanyName"
        Me.BTImportColCompanyName.Name = "BTImportColCompanyName"
        Me.BTImportColCompanyName.Visible = True
        Me.BTImportColCompanyName.VisibleIndex = 3
        '
        'RepositoryItemTextEdit6
        '
        Me.RepositoryItemTextEdit6.AutoHeight = False
        Me.RepositoryItemTextEdit6.Name = "RepositoryItemTextEdit6"
        '
        'BTImportColDepartmentName
        '
        Me.BTImportColDepartmentName.Caption = "DepartmentName"
        Me.BTImportColDepartmentName.ColumnEdit = Me.RepositoryItemTextEdit7
        Me.BTImportColDepartmentName.FieldName = "DepartmentName"
        Me.BTImportColDepartmentName.Name = "BTImportColDepartmentName"
        Me.BTImportColDepartmentName.Visible = True
        Me.BTImportColDepartmentName.VisibleIndex = 4
        '
        'RepositoryItemTextEdit7
        '
        Me.RepositoryItemTextEdit7.AutoHeight = False
        Me.RepositoryItemTextEdit7.Name = "RepositoryItemTextEdit7"
        '
        'BTImportColTitleName
        '
        Me.BTImportColTitleName.Caption = "TitleName"
        Me.BTImportColTitleName.ColumnEdit = Me.RepositoryItemTextEdit8
        Me.BTImportColTitleName.FieldName = "TitleName"
        Me.BTImportColTitleName.Name = "BTImportColTitleName"
        Me.BTImportColTitleName.Visible = True
        Me.BTImportColTitleName.VisibleIndex = 5
        '
        'RepositoryItemTextEdit8
        '
        Me.RepositoryItemTextEdit8.AutoHeight = False
        Me.RepositoryItemTextEdit8.Name = "RepositoryItemTextEdit8"
        Me.RepositoryItemTextEdit8.ReadOnly = True
        '
        'BTImportColIDRF
        '
        Me.BTImportColIDRF.Caption = "IDRF"
        Me.BTImportColIDRF.ColumnEdit = Me.RepositoryItemTextEdit9
        Me.BTImportColIDRF.FieldName = "IDRF"
        Me.BTImportColIDRF.Name = "BTImportColIDRF"
        Me.BTImportColIDRF.Visible = True
        Me.BTImportColIDRF.VisibleIndex = 6
        '
        'RepositoryItemTextEdit9
        '
        Me.RepositoryItemTextEdit9.AutoHeight = False
        Me.RepositoryItemTextEdit9.Name = "RepositoryItemTextEdit9"
        '
        'BTImportColExpiryDate
        '
        Me.BTImportColExpiryDate.Caption = "ExpiryDate"
        Me.BTImportColExpiryDate.FieldName = "ExpiryDate"
        Me.BTImportColExpiryDate.Name = "BTImportColExpiryDate"
        Me.BTImportColExpiryDate.Visible = True
        Me.BTImportColExpiryDate.VisibleIndex = 7
        '
        'BTImportColIDPassword
        '
        Me.BTImportColIDPassword.Caption = "IDPassword"
        Me.BTImportColIDPassword.ColumnEdit = Me.RepositoryItemTextEdit10
        Me.BTImportColIDPassword.FieldName = "IDPassword"
        Me.BTImportColIDPassword.Name = "BTImportColIDPassword"
        Me.BTImportColIDPassword.Visible = True
        Me.BTImportColIDPassword.VisibleIndex = 8
        '
        'RepositoryItemTextEdit10
        '
        Me.RepositoryItemTextEdit10.AutoHeight = False
        Me.RepositoryItemTextEdit10.Name = "RepositoryItemTextEdit10"
        '
        'BTImportColIDAccessRight
        '
        Me.BTImportColIDAccessRight.Caption = "IDAccessRight"
        Me.BTImportColIDAccessRight.ColumnEdit = Me.RepositoryItemTextEdit11
        Me.BTImportColIDAccessRight.FieldName = "IDAccessRight"
        Me.BTImportColIDAccessRight.Name = "BTImportColIDAccessRight"
        Me.BTImportColIDAccessRight.OptionsColumn.ReadOnly = True
        Me.BTImportColIDAccessRight.Visible = True
        Me.BTImportColIDAccessRight.VisibleIndex = 9
        '
        'RepositoryItemTextEdit11
        '
        Me.RepositoryItemTextEdit11.AutoHeight = False
        Me.RepositoryItemTextEdit11.Name = "RepositoryItemTextEdit11"
        '
        'BTImportColMemo
        '
        Me.BTImportColMemo.Caption = "Memo"
        Me.BTImportColMemo.ColumnEdit = Me.RepositoryItemTextEdit12
        Me.BTImportColMemo.FieldName = "Memo"
        Me.BTImportColMemo.Name = "BTImportColMemo"
        Me.BTImportColMemo.Visible = True
        Me.BTImportColMemo.VisibleIndex = 10
        '
        'RepositoryItemTextEdit12
        '
        Me.RepositoryItemTextEdit12.AutoHeight = False
        Me.RepositoryItemTextEdit12.Name = "RepositoryItemTextEdit12"
        '
        'BTImportColStatus
        '
        Me.BTImportColStatus.Caption = "Status"
        Me.BTImportColStatus.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.BTImportColStatus.FieldName = "Status"
        Me.BTImportColStatus.Name = "BTImportColStatus"
        Me.BTImportColStatus.OptionsColumn.ReadOnly = True
        Me.BTImportColStatus.Visible = True
        Me.BTImportColStatus.VisibleIndex = 11
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.ReadOnly = True
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn3.AppearanceCell.Options.UseFont = True
        Me.BandedGridColumn3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridColumn3.AppearanceHeader.Options.UseFont = True
        Me.BandedGridColumn3.Caption = "BandedGridColumn3"
        Me.BandedGridColumn3.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.BandedGridColumn3.DisplayFormat.FormatString = "##:##"
        Me.BandedGridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "90:00"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.RepositoryItemTextEdit1.Mask.SaveLiteral = False
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'Bar
        '
        Me.Bar.BarName = "MainMenu"
        Me.Bar.DockCol = 0
        Me.Bar.DockRow = 0
        Me.Bar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar.OptionsBar.DrawDragBorder = False
        Me.Bar.OptionsBar.MultiLine = True
        Me.Bar.OptionsBar.UseWholeRow = True
        Me.Bar.Text = "MainMenu"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbCardholderTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1184, 50)
        Me.PanelControl1.TabIndex = 8
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1064, 30)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 163
        Me.lkLogout.Text = "Logout"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1128, 30)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 162
        Me.lkExit.Text = "Close"
        '
        'lbCardholderTitle
        '
        Me.lbCardholderTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbCardholderTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbCardholderTitle.Name = "lbCardholderTitle"
        Me.lbCardholderTitle.Size = New System.Drawing.Size(240, 25)
        Me.lbCardholderTitle.TabIndex = 161
        Me.lbCardholderTitle.Text = "Card Holder Management"
        '
        'btSearch
        '
        Me.btSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btSearch.Appearance.Options.UseFont = True
        Me.btSearch.Location = New System.Drawing.Point(866, 47)
        Me.btSearch.Name = "btSearch"
        Me.btSearch.Size = New System.Drawing.Size(294, 44)
        Me.btSearch.StyleController = Me.LayoutControlCardHolder
        Me.btSearch.TabIndex = 5
        Me.btSearch.Text = "Search"
        '
        'LayoutControlCardHolder
        '
        Me.LayoutControlCardHolder.AllowCustomizationMenu = False
        Me.LayoutControlCardHolder.Controls.Add(Me.btReadCardByUSBUC)
        Me.LayoutControlCardHolder.Controls.Add(Me.btReadCardByUSBUCNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiAccessRight5)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiAccessRight4)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiAccessRight5)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiAccessRight4)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonVisitorLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonArmDisarmLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAntipassbackModeLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAntipassbackLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAccessPINLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAccessModeLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAccessLevelNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCardMode3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCredit3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonOutputGroup3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceExpirationDate3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceEnrollmentDate3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCardMode2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCredit2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonOutputGroup2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceExpirationDate2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceEnrollmentDate2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardMode3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardMode2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCredit3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCredit2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonOutputGroup3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonOutputGroup2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.deExpirationDate3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.deEnrollmentDate3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.deExpirationDate2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.deEnrollmentDate2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight35New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight34New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight33New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight32New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight25New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight24New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight23New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight22New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight31New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight21New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPassword3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPassword2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCardNo3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCardNo2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardType3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceAccessCardEnable3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceAccessCardEnable2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceAccessCardEnable1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardType2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonMemoNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCardMode1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardMode1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCredit1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCredit1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonOutputGroup1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonOutputGroup1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceEnrollmentDate1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceExpirationDate1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonETCNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.deRegistrationDateNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonSocialNoNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPlateNoNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonTel3New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonEmailNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonNationalityNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonTel2New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonTel1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.btClearPicNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btUploadPicNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btIrisMngmt1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.btFingerMngmt1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.deExpirationDate1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.deEnrollmentDate1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight15New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight14New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight13New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight12New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight11New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPassword1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCardNo1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardType1New)
        Me.LayoutControlCardHolder.Controls.Add(Me.btTitleMngtNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btDepartmentMngtNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btCompanyMngtNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonTitleNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonDepartmentNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCompanyNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.pbPersonPhotoNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonIDNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btPersonDeleteNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btPersonSaveNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btPersonNewNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonNameNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbAccessGroupMemoNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightListNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightRemoveNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightAddNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightTimezoneListNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightDoorListNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightDeleteNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightSaveNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightNewNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbAccessRightNameNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.btnRegisterCard)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiCHRAccessRight)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchCHRAccessRight)
        Me.LayoutControlCardHolder.Controls.Add(Me.btIndiAccessRight1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btIndiAccessRight3)
        Me.LayoutControlCardHolder.Controls.Add(Me.btIndiAccessRight2)
        Me.LayoutControlCardHolder.Controls.Add(Me.rgAccessRightType3)
        Me.LayoutControlCardHolder.Controls.Add(Me.rgAccessRightType2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonOutputGroup1)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonOutputGroup1)
        Me.LayoutControlCardHolder.Controls.Add(Me.rgAccessRightType1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchIris)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchFingerprint)
        Me.LayoutControlCardHolder.Controls.Add(Me.btIrisMngmt1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btFingerMngmt1)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblBatchImportCHRImportPhotoDesc)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchImportCHRPhotoRegister)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchImportCHRBrowseFolder)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchImportCHRPhotoFolder)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblBatchImportCHRImportPhotoFilePath)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchCHRUnregister)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiAccessRight2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiAccessRight1)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiAccessRight2)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiAccessRight1)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiExpDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiEnrollDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiAccessRight3)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiTitle)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiDepartment)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiCompany)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblMultiSelection3)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblMultiSelection1)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblMultiSelection2)
        Me.LayoutControlCardHolder.Controls.Add(Me.dtBatchModiExpDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.dtBatchModiEnrollDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.clbBatchModiCardHolderList)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiCHRDepartment)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiCHRCompany)
        Me.LayoutControlCardHolder.Controls.Add(Me.LabelControl2)
        Me.LayoutControlCardHolder.Controls.Add(Me.dtBatchModiCHRRegistrationEndDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.dtBatchModiCHRRegistrationStartDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchModiSave)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchModiApply)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchModiCHRRegistrationDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchModiCHRCardNo)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchModiCHRSearch)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchModiCHRName)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchModiCHRID)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiAccessRight3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiTitle)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiDepartment)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchModiCompany)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdCardModiReport)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblBatchImportCHRFileFormat3)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblBatchImportCHRFileFormat1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchImportCHRRegister)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchImportCHRAccessRightAll)
        Me.LayoutControlCardHolder.Controls.Add(Me.lblBatchImportCHRFileFormat2)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchImportCHRAccessRightApply)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbImportCHRAccessRight)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchImportCHRFileOpen)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchImportCHRFile)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdCardHolderImportList)
        Me.LayoutControlCardHolder.Controls.Add(Me.clbBatchCardHolderList)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchCHRCardNo)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchCHRName)
        Me.LayoutControlCardHolder.Controls.Add(Me.teBatchCHRID)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdCardReport)
        Me.LayoutControlCardHolder.Controls.Add(Me.clbBatchCardHolderController)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchCHRDepartment)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbeBatchCHRCompany)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchCHRRegister)
        Me.LayoutControlCardHolder.Controls.Add(Me.btBatchCHRSearch)
        Me.LayoutControlCardHolder.Controls.Add(Me.dtBatchCHRRegistrationEndDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.LabelControl1)
        Me.LayoutControlCardHolder.Controls.Add(Me.dtBatchCHRRegistrationStartDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceBatchCHRRegistrationDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.btTimescheduleUnregister)
        Me.LayoutControlCardHolder.Controls.Add(Me.btHoliday3)
        Me.LayoutControlCardHolder.Controls.Add(Me.btHoliday1)
        Me.LayoutControlCardHolder.Controls.Add(Me.cmbHoliday3List)
        Me.LayoutControlCardHolder.Controls.Add(Me.cmbHoliday2List)
        Me.LayoutControlCardHolder.Controls.Add(Me.cmbHoliday1List)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdTimeIntervalList)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight13)
        Me.LayoutControlCardHolder.Controls.Add(Me.btClearPic)
        Me.LayoutControlCardHolder.Controls.Add(Me.btUploadPic)
        Me.LayoutControlCardHolder.Controls.Add(Me.btTitleMngt)
        Me.LayoutControlCardHolder.Controls.Add(Me.btDepartmentMngt)
        Me.LayoutControlCardHolder.Controls.Add(Me.btCompanyMngt)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightList3)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPassword3)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCardNo3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight33)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight32)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight31)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardType3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonOutputGroup3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardMode3)
        Me.LayoutControlCardHolder.Controls.Add(Me.btHoliday2)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCredit3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCardMode3)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceExpirationDate3)
        Me.LayoutControlCardHolder.Controls.Add(Me.deExpirationDate3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonOutputGroup3)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCredit3)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceAccessCardEnable3)
        Me.LayoutControlCardHolder.Controls.Add(Me.deEnrollmentDate3)
        Me.LayoutControlCardHolder.Controls.Add(Me.deExpirationDate2)
        Me.LayoutControlCardHolder.Controls.Add(Me.deEnrollmentDate2)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceEnrollmentDate3)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCredit2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonOutputGroup2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardMode2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonOutputGroup2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCardMode2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCredit2)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceExpirationDate2)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceEnrollmentDate2)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightList2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight23)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight22)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight21)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPassword2)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCardNo2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardType2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCardMode1)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceExpirationDate1)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightList1)
        Me.LayoutControlCardHolder.Controls.Add(Me.cePersonCredit1)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceAccessCardEnable2)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCredit1)
        Me.LayoutControlCardHolder.Controls.Add(Me.deRegistrationDate)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonETC)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonSocialNo)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonTel3)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceEnrollmentDate1)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbSearchType)
        Me.LayoutControlCardHolder.Controls.Add(Me.ceAccessCardEnable1)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbTimescheduleMemo)
        Me.LayoutControlCardHolder.Controls.Add(Me.btTimescheduleRegister)
        Me.LayoutControlCardHolder.Controls.Add(Me.btTimescheduleNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbTimescheduleName)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbAccessGroupMemo)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightList)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightRemove)
        Me.LayoutControlCardHolder.Controls.Add(Me.SplitContainerControl1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightDelete)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightSave)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightAdd)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbAccessRightName)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonVisitorLevel)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonArmDisarmLevel)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAntipassbackLevel)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonAccessLevel)
        Me.LayoutControlCardHolder.Controls.Add(Me.deEnrollmentDate1)
        Me.LayoutControlCardHolder.Controls.Add(Me.deExpirationDate1)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardMode1)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCardType1)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonMemo)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonNationality)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPlateNo)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonTel2)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonTel1)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonEmail)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonTitle)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonDepartment)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbPersonCompany)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight12)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight11)
        Me.LayoutControlCardHolder.Controls.Add(Me.btPersonDelete)
        Me.LayoutControlCardHolder.Controls.Add(Me.btPersonNew)
        Me.LayoutControlCardHolder.Controls.Add(Me.pbPersonPhoto)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonPassword1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btPersonSave)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonCardNo1)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonName)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonID)
    End Sub

End Class
