<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SyriTec
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SyriTec))
        Me.gvApplicationList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdUserList = New DevExpress.XtraGrid.GridControl()
        Me.gvUserList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.barManager = New DevExpress.XtraBars.BarManager()
        Me.barDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.iNew = New DevExpress.XtraBars.BarButtonItem()
        Me.iOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.iClose = New DevExpress.XtraBars.BarButtonItem()
        Me.iSave = New DevExpress.XtraBars.BarButtonItem()
        Me.iSaveAs = New DevExpress.XtraBars.BarButtonItem()
        Me.iPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.iExit = New DevExpress.XtraBars.BarButtonItem()
        Me.mFile = New DevExpress.XtraBars.BarSubItem()
        Me.iUndo = New DevExpress.XtraBars.BarButtonItem()
        Me.iCut = New DevExpress.XtraBars.BarButtonItem()
        Me.iCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.iPaste = New DevExpress.XtraBars.BarButtonItem()
        Me.iClear = New DevExpress.XtraBars.BarButtonItem()
        Me.iSelectAll = New DevExpress.XtraBars.BarButtonItem()
        Me.iFind = New DevExpress.XtraBars.BarButtonItem()
        Me.iReplace = New DevExpress.XtraBars.BarButtonItem()
        Me.mEdit = New DevExpress.XtraBars.BarSubItem()
        Me.iFont = New DevExpress.XtraBars.BarButtonItem()
        Me.iBullets = New DevExpress.XtraBars.BarButtonItem()
        Me.iProtected = New DevExpress.XtraBars.BarButtonItem()
        Me.mFormat = New DevExpress.XtraBars.BarSubItem()
        Me.iFontColor = New DevExpress.XtraBars.BarButtonItem()
        Me.iWeb = New DevExpress.XtraBars.BarButtonItem()
        Me.iAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.mHelp = New DevExpress.XtraBars.BarSubItem()
        Me.iBold = New DevExpress.XtraBars.BarButtonItem()
        Me.iItalic = New DevExpress.XtraBars.BarButtonItem()
        Me.iUnderline = New DevExpress.XtraBars.BarButtonItem()
        Me.iAlignLeft = New DevExpress.XtraBars.BarButtonItem()
        Me.iCenter = New DevExpress.XtraBars.BarButtonItem()
        Me.iAlignRight = New DevExpress.XtraBars.BarButtonItem()
        Me.iEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.sPosition = New DevExpress.XtraBars.BarStaticItem()
        Me.sModifier = New DevExpress.XtraBars.BarStaticItem()
        Me.sDocName = New DevExpress.XtraBars.BarStaticItem()
        Me.iToolBars = New DevExpress.XtraBars.BarToolbarsListItem()
        Me.iPaintStyle = New DevExpress.XtraBars.BarSubItem()
        Me.ipsDefault = New DevExpress.XtraBars.BarButtonItem()
        Me.ipsWXP = New DevExpress.XtraBars.BarButtonItem()
        Me.ipsOXP = New DevExpress.XtraBars.BarButtonItem()
        Me.ipsO2K = New DevExpress.XtraBars.BarButtonItem()
        Me.ipsO3 = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lbManagementToolTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cbeUserType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.clbUserCompany = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.clbUserAccessRight = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.clbUserArea = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.btEventNotiSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grdEventNotiOption = New DevExpress.XtraGrid.GridControl()
        Me.gvEventNotiOption = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcEventType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEventStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEventName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMonitoring = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riceMonitoring = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcSave = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riceSave = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcNoti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riceNoti = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcSound = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riceSound = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcSoundType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riceSoundType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.teUserPasswordConfirm = New DevExpress.XtraEditors.TextEdit()
        Me.teUserPassword = New DevExpress.XtraEditors.TextEdit()
        Me.clbUserApplication = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.teUserID = New DevExpress.XtraEditors.TextEdit()
        Me.teUserName = New DevExpress.XtraEditors.TextEdit()
        Me.btUserDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btUserSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btUserNew = New DevExpress.XtraEditors.SimpleButton()
        Me.teUserRemark = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlManagementTool = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabUserAccount = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpUserAccount = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblUserName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblUserID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblUserPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblUserPasswordConfirm = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbUserRemark = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblUserType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpAdministrativeAuthority = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabAdminAuth = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpUserApplication = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblUserApplication = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpUserAreaFloor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblUserArea = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpUserCompany = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpUserAccessRight = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblUserAccessRight = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grUserList = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider()
        CType(Me.gvApplicationList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbeUserType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbUserCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbUserAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbUserArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventNotiOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEventNotiOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riceMonitoring, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riceSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riceNoti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riceSound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riceSoundType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserPasswordConfirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbUserApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teUserRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlManagementTool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabUserAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUserAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserPasswordConfirm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbUserRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAdministrativeAuthority, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAdminAuth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUserApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUserAreaFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUserCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUserAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUserAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvApplicationList
        '
        Me.gvApplicationList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvApplicationList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvApplicationList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvApplicationList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.DetailTip.Options.UseFont = True
        Me.gvApplicationList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.Empty.Options.UseFont = True
        Me.gvApplicationList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.EvenRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvApplicationList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvApplicationList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvApplicationList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvApplicationList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvApplicationList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvApplicationList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.FixedLine.Options.UseFont = True
        Me.gvApplicationList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvApplicationList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvApplicationList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.GroupButton.Options.UseFont = True
        Me.gvApplicationList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvApplicationList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvApplicationList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvApplicationList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvApplicationList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvApplicationList.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvApplicationList.Appearance.GroupRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvApplicationList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvApplicationList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.HorzLine.Options.UseFont = True
        Me.gvApplicationList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.OddRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvApplicationList.Appearance.Preview.Options.UseFont = True
        Me.gvApplicationList.Appearance.Preview.Options.UseForeColor = True
        Me.gvApplicationList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.Row.Options.UseFont = True
        Me.gvApplicationList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvApplicationList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvApplicationList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.VertLine.Options.UseFont = True
        Me.gvApplicationList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvApplicationList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvApplicationList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.gvApplicationList.GridControl = Me.grdUserList
        Me.gvApplicationList.Name = "gvApplicationList"
        Me.gvApplicationList.OptionsPrint.PrintDetails = True
        Me.gvApplicationList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'grdUserList
        '
        Me.grdUserList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.LevelTemplate = Me.gvApplicationList
        GridLevelNode1.RelationName = "ApplicationList"
        Me.grdUserList.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdUserList.Location = New System.Drawing.Point(36, 116)
        Me.grdUserList.MainView = Me.gvUserList
        Me.grdUserList.MenuManager = Me.barManager
        Me.grdUserList.Name = "grdUserList"
        Me.grdUserList.Size = New System.Drawing.Size(612, 125)
        Me.grdUserList.TabIndex = 60
        Me.grdUserList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUserList, Me.gvApplicationList})
        '
        'gvUserList
        '
        Me.gvUserList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvUserList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvUserList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvUserList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.DetailTip.Options.UseFont = True
        Me.gvUserList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.Empty.Options.UseFont = True
        Me.gvUserList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.EvenRow.Options.UseFont = True
        Me.gvUserList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvUserList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvUserList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvUserList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvUserList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvUserList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvUserList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.FixedLine.Options.UseFont = True
        Me.gvUserList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvUserList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvUserList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvUserList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.GroupButton.Options.UseFont = True
        Me.gvUserList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvUserList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvUserList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvUserList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvUserList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvUserList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvUserList.Appearance.GroupRow.Options.UseFont = True
        Me.gvUserList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvUserList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvUserList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvUserList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.HorzLine.Options.UseFont = True
        Me.gvUserList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.OddRow.Options.UseFont = True
        Me.gvUserList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvUserList.Appearance.Preview.Options.UseFont = True
        Me.gvUserList.Appearance.Preview.Options.UseForeColor = True
        Me.gvUserList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.Row.Options.UseFont = True
        Me.gvUserList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvUserList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvUserList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvUserList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.VertLine.Options.UseFont = True
        Me.gvUserList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvUserList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvUserList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.gvUserList.GridControl = Me.grdUserList
        Me.gvUserList.Name = "gvUserList"
        Me.gvUserList.OptionsDetail.ShowDetailTabs = False
        Me.gvUserList.OptionsPrint.PrintDetails = True
        Me.gvUserList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "UserName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "UserID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "UserPassword"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "UserAdmin"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "UserMemo"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'barManager
        '
        Me.barManager.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("File", New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")), New DevExpress.XtraBars.BarManagerCategory("Edit", New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")), New DevExpress.XtraBars.BarManagerCategory("Format", New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")), New DevExpress.XtraBars.BarManagerCategory("Help", New System.Guid("e07a4c24-66ac-4de6-bbcb-c0b6cfa7798b")), New DevExpress.XtraBars.BarManagerCategory("Popup", New System.Guid("78945463-36c5-4beb-a57f-d50b6a74e9b9")), New DevExpress.XtraBars.BarManagerCategory("Status", New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")), New DevExpress.XtraBars.BarManagerCategory("Built-in Menus", New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")), New DevExpress.XtraBars.BarManagerCategory("ToolBars", New System.Guid("3856091a-e0f6-4a7c-80e9-103dece20d5b")), New DevExpress.XtraBars.BarManagerCategory("PaintStyle", New System.Guid("7102d69f-976b-49fe-978d-97325e115e10"))})
        Me.barManager.DockControls.Add(Me.barDockControl1)
        Me.barManager.DockControls.Add(Me.barDockControl2)
        Me.barManager.DockControls.Add(Me.barDockControl3)
        Me.barManager.DockControls.Add(Me.barDockControl4)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.iNew, Me.iOpen, Me.iClose, Me.iSave, Me.iSaveAs, Me.iPrint, Me.iExit, Me.mFile, Me.iUndo, Me.iCut, Me.iCopy, Me.iPaste, Me.iClear, Me.iSelectAll, Me.iFind, Me.iReplace, Me.mEdit, Me.iFont, Me.iBullets, Me.iProtected, Me.mFormat, Me.iWeb, Me.iAbout, Me.mHelp, Me.iBold, Me.iItalic, Me.iUnderline, Me.iAlignLeft, Me.iCenter, Me.iAlignRight, Me.iFontColor, Me.iEdit, Me.sPosition, Me.sModifier, Me.sDocName, Me.iToolBars, Me.iPaintStyle, Me.ipsWXP, Me.ipsOXP, Me.ipsO2K, Me.ipsO3, Me.ipsDefault})
        Me.barManager.MaxItemId = 90
        '
        'barDockControl1
        '
        Me.barDockControl1.CausesValidation = False
        Me.barDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl1.Size = New System.Drawing.Size(1381, 0)
        '
        'barDockControl2
        '
        Me.barDockControl2.CausesValidation = False
        Me.barDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControl2.Location = New System.Drawing.Point(0, 821)
        Me.barDockControl2.Size = New System.Drawing.Size(1381, 0)
        '
        'barDockControl3
        '
        Me.barDockControl3.CausesValidation = False
        Me.barDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl3.Size = New System.Drawing.Size(0, 821)
        '
        'barDockControl4
        '
        Me.barDockControl4.CausesValidation = False
        Me.barDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControl4.Location = New System.Drawing.Point(1381, 0)
        Me.barDockControl4.Size = New System.Drawing.Size(0, 821)
        '
        'iNew
        '
        Me.iNew.Caption = "&New"
        Me.iNew.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iNew.Description = "Creates a new, blank file."
        Me.iNew.Hint = "New Blank Document"
        Me.iNew.Id = 0
        Me.iNew.ImageIndex = 6
        Me.iNew.Name = "iNew"
        '
        'iOpen
        '
        Me.iOpen.Caption = "&Open..."
        Me.iOpen.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iOpen.Description = "Opens a file."
        Me.iOpen.Hint = "Open"
        Me.iOpen.Id = 1
        Me.iOpen.ImageIndex = 7
        Me.iOpen.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.iOpen.Name = "iOpen"
        '
        'iClose
        '
        Me.iClose.Caption = "&Close"
        Me.iClose.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iClose.Description = "Closes the active document."
        Me.iClose.Hint = "Close Document"
        Me.iClose.Id = 2
        Me.iClose.ImageIndex = 12
        Me.iClose.Name = "iClose"
        '
        'iSave
        '
        Me.iSave.Caption = "&Save"
        Me.iSave.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iSave.Description = "Saves the active document with its current file name."
        Me.iSave.Hint = "Save"
        Me.iSave.Id = 3
        Me.iSave.ImageIndex = 10
        Me.iSave.Name = "iSave"
        '
        'iSaveAs
        '
        Me.iSaveAs.Caption = "Save &As..."
        Me.iSaveAs.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iSaveAs.Description = "Saves the active document with a different file name."
        Me.iSaveAs.Id = 4
        Me.iSaveAs.Name = "iSaveAs"
        '
        'iPrint
        '
        Me.iPrint.Caption = "&Print"
        Me.iPrint.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iPrint.Description = "Prints the active document."
        Me.iPrint.Hint = "Print"
        Me.iPrint.Id = 5
        Me.iPrint.ImageIndex = 9
        Me.iPrint.Name = "iPrint"
        '
        'iExit
        '
        Me.iExit.Caption = "E&xit"
        Me.iExit.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iExit.Description = "Closes this program after prompting you to save unsaved document."
        Me.iExit.Id = 6
        Me.iExit.Name = "iExit"
        '
        'mFile
        '
        Me.mFile.Caption = "&File"
        Me.mFile.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mFile.Id = 7
        Me.mFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iNew), New DevExpress.XtraBars.LinkPersistInfo(Me.iOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.iClose), New DevExpress.XtraBars.LinkPersistInfo(Me.iSave, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iSaveAs, "", False, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iPrint, "", True, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.iExit, True)})
        Me.mFile.MenuBarWidth = 20
        Me.mFile.Name = "mFile"
        '
        'iUndo
        '
        Me.iUndo.Caption = "&Undo"
        Me.iUndo.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iUndo.Description = "Reverses the last command or deletes the last entry you typed."
        Me.iUndo.Hint = "Undo"
        Me.iUndo.Id = 8
        Me.iUndo.ImageIndex = 11
        Me.iUndo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.iUndo.Name = "iUndo"
        '
        'iCut
        '
        Me.iCut.Caption = "Cu&t"
        Me.iCut.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iCut.Description = "Removes the selection from the active document and places it on the Clipboard."
        Me.iCut.Hint = "Cut"
        Me.iCut.Id = 9
        Me.iCut.ImageIndex = 2
        Me.iCut.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        Me.iCut.Name = "iCut"
        '
        'iCopy
        '
        Me.iCopy.Caption = "&Copy"
        Me.iCopy.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iCopy.Description = "Copies the selection to the Clipboard."
        Me.iCopy.Hint = "Copy"
        Me.iCopy.Id = 10
        Me.iCopy.ImageIndex = 1
        Me.iCopy.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.iCopy.Name = "iCopy"
        '
        'iPaste
        '
        Me.iPaste.Caption = "&Paste"
        Me.iPaste.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iPaste.Description = "Inserts the contents of the Clipboard at the insertion point, and replaces any s" & _
            "election. This command is available only if you have cut or copied a text."
        Me.iPaste.Hint = "Paste"
        Me.iPaste.Id = 11
        Me.iPaste.ImageIndex = 8
        Me.iPaste.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.iPaste.Name = "iPaste"
        '
        'iClear
        '
        Me.iClear.Caption = "Cle&ar"
        Me.iClear.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iClear.Description = "Deletes the selected text without putting it on the Clipboard. This command is a" & _
            "vailable only if a text is selected. "
        Me.iClear.Hint = "Clear"
        Me.iClear.Id = 12
        Me.iClear.ImageIndex = 13
        Me.iClear.Name = "iClear"
        '
        'iSelectAll
        '
        Me.iSelectAll.Caption = "Select A&ll"
        Me.iSelectAll.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iSelectAll.Description = "Selects all text in the active document."
        Me.iSelectAll.Id = 13
        Me.iSelectAll.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
        Me.iSelectAll.Name = "iSelectAll"
        '
        'iFind
        '
        Me.iFind.Caption = "&Find..."
        Me.iFind.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iFind.Description = "Searches for the specified text."
        Me.iFind.Hint = "Find"
        Me.iFind.Id = 14
        Me.iFind.ImageIndex = 3
        Me.iFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.iFind.Name = "iFind"
        '
        'iReplace
        '
        Me.iReplace.Caption = "R&eplace..."
        Me.iReplace.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iReplace.Description = "Searches for and replaces the specified text."
        Me.iReplace.Hint = "Replace"
        Me.iReplace.Id = 15
        Me.iReplace.ImageIndex = 14
        Me.iReplace.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys))
        Me.iReplace.Name = "iReplace"
        '
        'mEdit
        '
        Me.mEdit.Caption = "&Edit"
        Me.mEdit.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mEdit.Id = 16
        Me.mEdit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iUndo), New DevExpress.XtraBars.LinkPersistInfo(Me.iCut, True), New DevExpress.XtraBars.LinkPersistInfo(Me.iCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.iPaste), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iClear, "", True, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.iSelectAll), New DevExpress.XtraBars.LinkPersistInfo(Me.iFind, True), New DevExpress.XtraBars.LinkPersistInfo(Me.iReplace)})
        Me.mEdit.Name = "mEdit"
        '
        'iFont
        '
        Me.iFont.Caption = "&Font..."
        Me.iFont.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iFont.Description = "Changes the font and character spacing formats of the selected text."
        Me.iFont.Hint = "Font Dialog"
        Me.iFont.Id = 17
        Me.iFont.ImageIndex = 4
        Me.iFont.Name = "iFont"
        '
        'iBullets
        '
        Me.iBullets.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iBullets.Caption = "&Bullets"
        Me.iBullets.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iBullets.Description = "Adds bullets to or removes bullets from selected paragraphs."
        Me.iBullets.Hint = "Bullets"
        Me.iBullets.Id = 18
        Me.iBullets.ImageIndex = 0
        Me.iBullets.Name = "iBullets"
        '
        'iProtected
        '
        Me.iProtected.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iProtected.Caption = "P&rotected"
        Me.iProtected.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iProtected.Description = "Protectes the selected text."
        Me.iProtected.Id = 19
        Me.iProtected.Name = "iProtected"
        '
        'mFormat
        '
        Me.mFormat.Caption = "F&ormat"
        Me.mFormat.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mFormat.Id = 20
        Me.mFormat.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iFont), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iFontColor, "", False, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.iBullets, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iProtected, "", False, False, True, 0)})
        Me.mFormat.Name = "mFormat"
        '
        'iFontColor
        '
        Me.iFontColor.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.iFontColor.Caption = "Font C&olor"
        Me.iFontColor.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iFontColor.Description = "Formats the selected text with the color you click."
        Me.iFontColor.Hint = "Font Color"
        Me.iFontColor.Id = 30
        Me.iFontColor.ImageIndex = 5
        Me.iFontColor.Name = "iFontColor"
        '
        'iWeb
        '
        Me.iWeb.Caption = "&Developer Express on the Web"
        Me.iWeb.CategoryGuid = New System.Guid("e07a4c24-66ac-4de6-bbcb-c0b6cfa7798b")
        Me.iWeb.Description = "Opens the web page."
        Me.iWeb.Hint = "Developer Express on the Web"
        Me.iWeb.Id = 21
        Me.iWeb.ImageIndex = 21
        Me.iWeb.Name = "iWeb"
        '
        'iAbout
        '
        Me.iAbout.Caption = "&About"
        Me.iAbout.CategoryGuid = New System.Guid("e07a4c24-66ac-4de6-bbcb-c0b6cfa7798b")
        Me.iAbout.Description = "Displays the description of this program."
        Me.iAbout.Id = 22
        Me.iAbout.Name = "iAbout"
        '
        'mHelp
        '
        Me.mHelp.Caption = "&Help"
        Me.mHelp.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mHelp.Id = 23
        Me.mHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.iAbout, True)})
        Me.mHelp.Name = "mHelp"
        '
        'iBold
        '
        Me.iBold.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iBold.Caption = "&Bold"
        Me.iBold.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iBold.Description = "Makes selected text and numbers bold. If the selection is already bold, clicking" & _
            " button removes bold formatting."
        Me.iBold.Hint = "Bold"
        Me.iBold.Id = 24
        Me.iBold.ImageIndex = 15
        Me.iBold.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.iBold.Name = "iBold"
        '
        'iItalic
        '
        Me.iItalic.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iItalic.Caption = "&Italic"
        Me.iItalic.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iItalic.Description = "Makes selected text and numbers italic. If the selection is already italic, clic" & _
            "king button removes italic formatting."
        Me.iItalic.Hint = "Italic"
        Me.iItalic.Id = 25
        Me.iItalic.ImageIndex = 16
        Me.iItalic.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.iItalic.Name = "iItalic"
        '
        'iUnderline
        '
        Me.iUnderline.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iUnderline.Caption = "&Underline"
        Me.iUnderline.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iUnderline.Description = "Underlines selected text and numbers. If the selection is already underlined, cl" & _
            "icking button removes underlining."
        Me.iUnderline.Hint = "Underline"
        Me.iUnderline.Id = 26
        Me.iUnderline.ImageIndex = 17
        Me.iUnderline.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.iUnderline.Name = "iUnderline"
        '
        'iAlignLeft
        '
        Me.iAlignLeft.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iAlignLeft.Caption = "Align &Left"
        Me.iAlignLeft.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iAlignLeft.Description = "Aligns the selected text to the left."
        Me.iAlignLeft.GroupIndex = 1
        Me.iAlignLeft.Hint = "Align Left"
        Me.iAlignLeft.Id = 27
        Me.iAlignLeft.ImageIndex = 18
        Me.iAlignLeft.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.iAlignLeft.Name = "iAlignLeft"
        '
        'iCenter
        '
        Me.iCenter.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iCenter.Caption = "&Center"
        Me.iCenter.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iCenter.Description = "Centers the selected text."
        Me.iCenter.GroupIndex = 1
        Me.iCenter.Hint = "Center"
        Me.iCenter.Id = 28
        Me.iCenter.ImageIndex = 19
        Me.iCenter.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys))
        Me.iCenter.Name = "iCenter"
        '
        'iAlignRight
        '
        Me.iAlignRight.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iAlignRight.Caption = "Align &Right"
        Me.iAlignRight.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iAlignRight.Description = "Aligns the selected text to the right."
        Me.iAlignRight.GroupIndex = 1
        Me.iAlignRight.Hint = "Align Right"
        Me.iAlignRight.Id = 29
        Me.iAlignRight.ImageIndex = 20
        Me.iAlignRight.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.iAlignRight.Name = "iAlignRight"
        '
        'iEdit
        '
        Me.iEdit.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.iEdit.Caption = "&Edit..."
        Me.iEdit.CategoryGuid = New System.Guid("78945463-36c5-4beb-a57f-d50b6a74e9b9")
        Me.iEdit.Hint = "Edit Menu"
        Me.iEdit.Id = 31
        Me.iEdit.ImageIndex = 22
        Me.iEdit.Name = "iEdit"
        '
        'sPosition
        '
        Me.sPosition.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.sPosition.Caption = "Position"
        Me.sPosition.CategoryGuid = New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")
        Me.sPosition.Id = 32
        Me.sPosition.Name = "sPosition"
        Me.sPosition.RightIndent = 2
        Me.sPosition.TextAlignment = System.Drawing.StringAlignment.Center
        Me.sPosition.Width = 145
        '
        'sModifier
        '
        Me.sModifier.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.sModifier.Caption = "Modifier"
        Me.sModifier.CategoryGuid = New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")
        Me.sModifier.Id = 33
        Me.sModifier.Name = "sModifier"
        Me.sModifier.RightIndent = 2
        Me.sModifier.TextAlignment = System.Drawing.StringAlignment.Center
        Me.sModifier.Width = 60
        '
        'sDocName
        '
        Me.sDocName.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.sDocName.Caption = "Name"
        Me.sDocName.CategoryGuid = New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")
        Me.sDocName.Id = 34
        Me.sDocName.Name = "sDocName"
        Me.sDocName.TextAlignment = System.Drawing.StringAlignment.Near
        Me.sDocName.Width = 245
        '
        'iToolBars
        '
        Me.iToolBars.Caption = "&ToolBars"
        Me.iToolBars.CategoryGuid = New System.Guid("3856091a-e0f6-4a7c-80e9-103dece20d5b")
        Me.iToolBars.Id = 38
        Me.iToolBars.Name = "iToolBars"
        '
        'iPaintStyle
        '
        Me.iPaintStyle.Caption = "Paint Style"
        Me.iPaintStyle.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.iPaintStyle.Id = 55
        Me.iPaintStyle.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ipsDefault), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsWXP), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsOXP), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsO2K), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsO3)})
        Me.iPaintStyle.Name = "iPaintStyle"
        Me.iPaintStyle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ipsDefault
        '
        Me.ipsDefault.Caption = "Default"
        Me.ipsDefault.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsDefault.Description = "Default"
        Me.ipsDefault.Id = 74
        Me.ipsDefault.Name = "ipsDefault"
        '
        'ipsWXP
        '
        Me.ipsWXP.Caption = "Windows XP"
        Me.ipsWXP.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsWXP.Description = "WindowsXP"
        Me.ipsWXP.Id = 56
        Me.ipsWXP.ImageIndex = 25
        Me.ipsWXP.Name = "ipsWXP"
        '
        'ipsOXP
        '
        Me.ipsOXP.Caption = "Office XP"
        Me.ipsOXP.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsOXP.Description = "OfficeXP"
        Me.ipsOXP.Id = 57
        Me.ipsOXP.ImageIndex = 23
        Me.ipsOXP.Name = "ipsOXP"
        '
        'ipsO2K
        '
        Me.ipsO2K.Caption = "Office 2000"
        Me.ipsO2K.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsO2K.Description = "Office2000"
        Me.ipsO2K.Id = 58
        Me.ipsO2K.ImageIndex = 24
        Me.ipsO2K.Name = "ipsO2K"
        '
        'ipsO3
        '
        Me.ipsO3.Caption = "Office 2003"
        Me.ipsO3.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsO3.Description = "Office2003"
        Me.ipsO3.Id = 69
        Me.ipsO3.ImageIndex = 26
        Me.ipsO3.Name = "ipsO3"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbManagementToolTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1381, 54)
        Me.PanelControl1.TabIndex = 11
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1241, 30)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 6
        Me.lkLogout.Text = "Logout"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1316, 30)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lbManagementToolTitle
        '
        Me.lbManagementToolTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbManagementToolTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbManagementToolTitle.Name = "lbManagementToolTitle"
        Me.lbManagementToolTitle.Size = New System.Drawing.Size(176, 25)
        Me.lbManagementToolTitle.TabIndex = 4
        Me.lbManagementToolTitle.Text = "Management Tools"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cbeUserType)
        Me.LayoutControl1.Controls.Add(Me.clbUserCompany)
        Me.LayoutControl1.Controls.Add(Me.clbUserAccessRight)
        Me.LayoutControl1.Controls.Add(Me.clbUserArea)
        Me.LayoutControl1.Controls.Add(Me.btEventNotiSave)
        Me.LayoutControl1.Controls.Add(Me.grdEventNotiOption)
        Me.LayoutControl1.Controls.Add(Me.grdUserList)
        Me.LayoutControl1.Controls.Add(Me.teUserPasswordConfirm)
        Me.LayoutControl1.Controls.Add(Me.teUserPassword)
        Me.LayoutControl1.Controls.Add(Me.clbUserApplication)
        Me.LayoutControl1.Controls.Add(Me.teUserID)
        Me.LayoutControl1.Controls.Add(Me.teUserName)
        Me.LayoutControl1.Controls.Add(Me.btUserDelete)
        Me.LayoutControl1.Controls.Add(Me.btUserSave)
        Me.LayoutControl1.Controls.Add(Me.btUserNew)
        Me.LayoutControl1.Controls.Add(Me.teUserRemark)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-986, 535, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlManagementTool
        Me.LayoutControl1.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControl1.TabIndex = 12
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cbeUserType
        '
        Me.cbeUserType.Location = New System.Drawing.Point(125, 288)
        Me.cbeUserType.MenuManager = Me.barManager
        Me.cbeUserType.Name = "cbeUserType"
        Me.cbeUserType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeUserType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeUserType.Size = New System.Drawing.Size(523, 20)
        Me.cbeUserType.StyleController = Me.LayoutControl1
        Me.cbeUserType.TabIndex = 64
        '
        'clbUserCompany
        '
        Me.clbUserCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbUserCompany.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.clbUserCompany.Appearance.Options.UseFont = True
        Me.clbUserCompany.Appearance.Options.UseForeColor = True
        Me.clbUserCompany.CheckOnClick = True
        Me.clbUserCompany.Location = New System.Drawing.Point(48, 509)
        Me.clbUserCompany.Name = "clbUserCompany"
        Me.clbUserCompany.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.clbUserCompany.Size = New System.Drawing.Size(588, 210)
        Me.clbUserCompany.StyleController = Me.LayoutControl1
        Me.clbUserCompany.TabIndex = 63
        '
        'clbUserAccessRight
        '
        Me.clbUserAccessRight.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbUserAccessRight.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.clbUserAccessRight.Appearance.Options.UseFont = True
        Me.clbUserAccessRight.Appearance.Options.UseForeColor = True
        Me.clbUserAccessRight.CheckOnClick = True
        Me.clbUserAccessRight.Location = New System.Drawing.Point(48, 509)
        Me.clbUserAccessRight.Name = "clbUserAccessRight"
        Me.clbUserAccessRight.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.clbUserAccessRight.Size = New System.Drawing.Size(588, 210)
        Me.clbUserAccessRight.StyleController = Me.LayoutControl1
        Me.clbUserAccessRight.TabIndex = 39
        '
        'clbUserArea
        '
        Me.clbUserArea.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbUserArea.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.clbUserArea.Appearance.Options.UseFont = True
        Me.clbUserArea.Appearance.Options.UseForeColor = True
        Me.clbUserArea.CheckOnClick = True
        Me.clbUserArea.Location = New System.Drawing.Point(48, 509)
        Me.clbUserArea.Name = "clbUserArea"
        Me.clbUserArea.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.clbUserArea.Size = New System.Drawing.Size(588, 210)
        Me.clbUserArea.StyleController = Me.LayoutControl1
        Me.clbUserArea.TabIndex = 39
        '
        'btEventNotiSave
        '
        Me.btEventNotiSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEventNotiSave.Appearance.Options.UseFont = True
        Me.btEventNotiSave.Location = New System.Drawing.Point(24, 46)
        Me.btEventNotiSave.Name = "btEventNotiSave"
        Me.btEventNotiSave.Size = New System.Drawing.Size(1333, 32)
        Me.btEventNotiSave.StyleController = Me.LayoutControl1
        Me.btEventNotiSave.TabIndex = 62
        Me.btEventNotiSave.Text = "Apply"
        '
        'grdEventNotiOption
        '
        Me.grdEventNotiOption.Location = New System.Drawing.Point(36, 116)
        Me.grdEventNotiOption.MainView = Me.gvEventNotiOption
        Me.grdEventNotiOption.MenuManager = Me.barManager
        Me.grdEventNotiOption.Name = "grdEventNotiOption"
        Me.grdEventNotiOption.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riceMonitoring, Me.riceSave, Me.riceNoti, Me.riceSound, Me.riceSoundType})
        Me.grdEventNotiOption.Size = New System.Drawing.Size(1309, 615)
        Me.grdEventNotiOption.TabIndex = 61
        Me.grdEventNotiOption.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEventNotiOption})
        '
        'gvEventNotiOption
        '
        Me.gvEventNotiOption.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcEventType, Me.gcEventStatus, Me.gcEventName, Me.gcMonitoring, Me.gcSave, Me.gcNoti, Me.gcSound, Me.gcSoundType})
        Me.gvEventNotiOption.GridControl = Me.grdEventNotiOption
        Me.gvEventNotiOption.Name = "gvEventNotiOption"
        Me.gvEventNotiOption.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvEventNotiOption.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvEventNotiOption.OptionsView.ShowGroupPanel = False
        '
        'gcEventType
        '
        Me.gcEventType.Caption = "Event Type"
        Me.gcEventType.Name = "gcEventType"
        Me.gcEventType.Visible = True
        Me.gcEventType.VisibleIndex = 0
        '
        'gcEventStatus
        '
        Me.gcEventStatus.Caption = "Event Status"
        Me.gcEventStatus.Name = "gcEventStatus"
        Me.gcEventStatus.Visible = True
        Me.gcEventStatus.VisibleIndex = 1
        '
        'gcEventName
        '
        Me.gcEventName.Caption = "Event Name"
        Me.gcEventName.Name = "gcEventName"
        Me.gcEventName.OptionsColumn.AllowEdit = False
        Me.gcEventName.Visible = True
        Me.gcEventName.VisibleIndex = 2
        '
        'gcMonitoring
        '
        Me.gcMonitoring.Caption = "Event Monitoring"
        Me.gcMonitoring.ColumnEdit = Me.riceMonitoring
        Me.gcMonitoring.Name = "gcMonitoring"
        Me.gcMonitoring.Visible = True
        Me.gcMonitoring.VisibleIndex = 3
        '
        'riceMonitoring
        '
        Me.riceMonitoring.AutoHeight = False
        Me.riceMonitoring.Name = "riceMonitoring"
        '
        'gcSave
        '
        Me.gcSave.Caption = "Event Save"
        Me.gcSave.ColumnEdit = Me.riceSave
        Me.gcSave.Name = "gcSave"
        Me.gcSave.Visible = True
        Me.gcSave.VisibleIndex = 4
        '
        'riceSave
        '
        Me.riceSave.AutoHeight = False
        Me.riceSave.Name = "riceSave"
        '
        'gcNoti
        '
        Me.gcNoti.Caption = "Notofication Display"
        Me.gcNoti.ColumnEdit = Me.riceNoti
        Me.gcNoti.Name = "gcNoti"
        Me.gcNoti.Visible = True
        Me.gcNoti.VisibleIndex = 6
        '
        'riceNoti
        '
        Me.riceNoti.AutoHeight = False
        Me.riceNoti.Name = "riceNoti"
        '
        'gcSound
        '
        Me.gcSound.Caption = "Alarm Sound"
        Me.gcSound.ColumnEdit = Me.riceSound
        Me.gcSound.Name = "gcSound"
        Me.gcSound.Visible = True
        Me.gcSound.VisibleIndex = 5
        '
        'riceSound
        '
        Me.riceSound.AutoHeight = False
        Me.riceSound.Name = "riceSound"
        '
        'gcSoundType
        '
        Me.gcSoundType.Caption = "Sound Type"
        Me.gcSoundType.ColumnEdit = Me.riceSoundType
        Me.gcSoundType.Name = "gcSoundType"
        Me.gcSoundType.Visible = True
        Me.gcSoundType.VisibleIndex = 7
        '
        'riceSoundType
        '
        Me.riceSoundType.AutoHeight = False
        Me.riceSoundType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riceSoundType.Name = "riceSoundType"
        Me.riceSoundType.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'teUserPasswordConfirm
        '
        Me.teUserPasswordConfirm.Location = New System.Drawing.Point(125, 384)
        Me.teUserPasswordConfirm.MenuManager = Me.barManager
        Me.teUserPasswordConfirm.Name = "teUserPasswordConfirm"
        Me.teUserPasswordConfirm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teUserPasswordConfirm.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teUserPasswordConfirm.Properties.Appearance.Options.UseFont = True
        Me.teUserPasswordConfirm.Properties.Appearance.Options.UseForeColor = True
        Me.teUserPasswordConfirm.Properties.MaxLength = 20
        Me.teUserPasswordConfirm.Properties.UseSystemPasswordChar = True
        Me.teUserPasswordConfirm.Size = New System.Drawing.Size(523, 20)
        Me.teUserPasswordConfirm.StyleController = Me.LayoutControl1
        Me.teUserPasswordConfirm.TabIndex = 40
        '
        'teUserPassword
        '
        Me.teUserPassword.Location = New System.Drawing.Point(125, 360)
        Me.teUserPassword.MenuManager = Me.barManager
        Me.teUserPassword.Name = "teUserPassword"
        Me.teUserPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teUserPassword.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teUserPassword.Properties.Appearance.Options.UseFont = True
        Me.teUserPassword.Properties.Appearance.Options.UseForeColor = True
        Me.teUserPassword.Properties.MaxLength = 20
        Me.teUserPassword.Properties.UseSystemPasswordChar = True
        Me.teUserPassword.Size = New System.Drawing.Size(523, 20)
        Me.teUserPassword.StyleController = Me.LayoutControl1
        Me.teUserPassword.TabIndex = 39
        '
        'clbUserApplication
        '
        Me.clbUserApplication.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbUserApplication.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.clbUserApplication.Appearance.Options.UseFont = True
        Me.clbUserApplication.Appearance.Options.UseForeColor = True
        Me.clbUserApplication.CheckOnClick = True
        Me.clbUserApplication.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Nothing)})
        Me.clbUserApplication.Location = New System.Drawing.Point(48, 509)
        Me.clbUserApplication.Name = "clbUserApplication"
        Me.clbUserApplication.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.clbUserApplication.Size = New System.Drawing.Size(588, 210)
        Me.clbUserApplication.StyleController = Me.LayoutControl1
        Me.clbUserApplication.TabIndex = 38
        '
        'teUserID
        '
        Me.teUserID.Location = New System.Drawing.Point(125, 336)
        Me.teUserID.MenuManager = Me.barManager
        Me.teUserID.Name = "teUserID"
        Me.teUserID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teUserID.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teUserID.Properties.Appearance.Options.UseFont = True
        Me.teUserID.Properties.Appearance.Options.UseForeColor = True
        Me.teUserID.Properties.MaxLength = 20
        Me.teUserID.Size = New System.Drawing.Size(523, 20)
        Me.teUserID.StyleController = Me.LayoutControl1
        Me.teUserID.TabIndex = 37
        '
        'teUserName
        '
        Me.teUserName.Location = New System.Drawing.Point(125, 312)
        Me.teUserName.MenuManager = Me.barManager
        Me.teUserName.Name = "teUserName"
        Me.teUserName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teUserName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teUserName.Properties.Appearance.Options.UseFont = True
        Me.teUserName.Properties.Appearance.Options.UseForeColor = True
        Me.teUserName.Properties.MaxLength = 50
        Me.teUserName.Size = New System.Drawing.Size(523, 20)
        Me.teUserName.StyleController = Me.LayoutControl1
        Me.teUserName.TabIndex = 36
        '
        'btUserDelete
        '
        Me.btUserDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUserDelete.Appearance.Options.UseFont = True
        Me.btUserDelete.Location = New System.Drawing.Point(451, 46)
        Me.btUserDelete.Name = "btUserDelete"
        Me.btUserDelete.Size = New System.Drawing.Size(209, 35)
        Me.btUserDelete.StyleController = Me.LayoutControl1
        Me.btUserDelete.TabIndex = 9
        Me.btUserDelete.Text = "Delete"
        '
        'btUserSave
        '
        Me.btUserSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUserSave.Appearance.Options.UseFont = True
        Me.btUserSave.Location = New System.Drawing.Point(237, 46)
        Me.btUserSave.Name = "btUserSave"
        Me.btUserSave.Size = New System.Drawing.Size(210, 35)
        Me.btUserSave.StyleController = Me.LayoutControl1
        Me.btUserSave.TabIndex = 8
        Me.btUserSave.Text = "Save"
        '
        'btUserNew
        '
        Me.btUserNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btUserNew.Appearance.Options.UseFont = True
        Me.btUserNew.Location = New System.Drawing.Point(24, 46)
        Me.btUserNew.Name = "btUserNew"
        Me.btUserNew.Size = New System.Drawing.Size(209, 35)
        Me.btUserNew.StyleController = Me.LayoutControl1
        Me.btUserNew.TabIndex = 7
        Me.btUserNew.Text = "New"
        '
        'teUserRemark
        '
        Me.teUserRemark.Location = New System.Drawing.Point(125, 408)
        Me.teUserRemark.MenuManager = Me.barManager
        Me.teUserRemark.Name = "teUserRemark"
        Me.teUserRemark.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teUserRemark.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.teUserRemark.Properties.Appearance.Options.UseFont = True
        Me.teUserRemark.Properties.Appearance.Options.UseForeColor = True
        Me.teUserRemark.Size = New System.Drawing.Size(523, 20)
        Me.teUserRemark.StyleController = Me.LayoutControl1
        Me.teUserRemark.TabIndex = 43
        '
        'LayoutControlManagementTool
        '
        Me.LayoutControlManagementTool.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlManagementTool.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlManagementTool.GroupBordersVisible = False
        Me.LayoutControlManagementTool.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlManagementTool.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlManagementTool.Name = "Root"
        Me.LayoutControlManagementTool.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControlManagementTool.Text = "Root"
        Me.LayoutControlManagementTool.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabUserAccount
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1361, 747)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabUserAccount, Me.LayoutControlGroup1, Me.LayoutControlGroup3})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabUserAccount
        '
        Me.tabUserAccount.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabUserAccount.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tabUserAccount.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabUserAccount.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tabUserAccount.CustomizationFormText = "User Account Management"
        Me.tabUserAccount.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.grpUserAccount, Me.grpAdministrativeAuthority, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.grUserList})
        Me.tabUserAccount.Location = New System.Drawing.Point(0, 0)
        Me.tabUserAccount.Name = "tabUserAccount"
        Me.tabUserAccount.Size = New System.Drawing.Size(1337, 701)
        Me.tabUserAccount.Text = "User Account Management"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btUserNew
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(213, 39)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btUserSave
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(213, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(214, 39)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btUserDelete
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(427, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(46, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(213, 39)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'grpUserAccount
        '
        Me.grpUserAccount.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpUserAccount.AppearanceGroup.Options.UseFont = True
        Me.grpUserAccount.CustomizationFormText = "LayoutControlGroup11"
        Me.grpUserAccount.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblUserName, Me.lblUserID, Me.lblUserPassword, Me.lblUserPasswordConfirm, Me.lbUserRemark, Me.lblUserType})
        Me.grpUserAccount.Location = New System.Drawing.Point(0, 211)
        Me.grpUserAccount.Name = "grpUserAccount"
        Me.grpUserAccount.Size = New System.Drawing.Size(640, 187)
        Me.grpUserAccount.Text = "User Account"
        '
        'lblUserName
        '
        Me.lblUserName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblUserName.AppearanceItemCaption.Options.UseFont = True
        Me.lblUserName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblUserName.Control = Me.teUserName
        Me.lblUserName.CustomizationFormText = "LayoutControlItem33"
        Me.lblUserName.Location = New System.Drawing.Point(0, 24)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(616, 24)
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.TextSize = New System.Drawing.Size(86, 13)
        '
        'lblUserID
        '
        Me.lblUserID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserID.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblUserID.AppearanceItemCaption.Options.UseFont = True
        Me.lblUserID.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblUserID.Control = Me.teUserID
        Me.lblUserID.CustomizationFormText = "LayoutControlItem34"
        Me.lblUserID.Location = New System.Drawing.Point(0, 48)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(616, 24)
        Me.lblUserID.Text = "User ID"
        Me.lblUserID.TextSize = New System.Drawing.Size(86, 13)
        '
        'lblUserPassword
        '
        Me.lblUserPassword.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserPassword.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblUserPassword.AppearanceItemCaption.Options.UseFont = True
        Me.lblUserPassword.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblUserPassword.Control = Me.teUserPassword
        Me.lblUserPassword.CustomizationFormText = "LayoutControlItem1"
        Me.lblUserPassword.Location = New System.Drawing.Point(0, 72)
        Me.lblUserPassword.Name = "lblUserPassword"
        Me.lblUserPassword.Size = New System.Drawing.Size(616, 24)
        Me.lblUserPassword.Text = "Password"
        Me.lblUserPassword.TextSize = New System.Drawing.Size(86, 13)
        '
        'lblUserPasswordConfirm
        '
        Me.lblUserPasswordConfirm.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserPasswordConfirm.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblUserPasswordConfirm.AppearanceItemCaption.Options.UseFont = True
        Me.lblUserPasswordConfirm.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblUserPasswordConfirm.Control = Me.teUserPasswordConfirm
        Me.lblUserPasswordConfirm.CustomizationFormText = "LayoutControlItem2"
        Me.lblUserPasswordConfirm.Location = New System.Drawing.Point(0, 96)
        Me.lblUserPasswordConfirm.Name = "lblUserPasswordConfirm"
        Me.lblUserPasswordConfirm.Size = New System.Drawing.Size(616, 24)
        Me.lblUserPasswordConfirm.Text = "Password Confirm"
        Me.lblUserPasswordConfirm.TextSize = New System.Drawing.Size(86, 13)
        '
        'lbUserRemark
        '
        Me.lbUserRemark.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUserRemark.AppearanceItemCaption.Options.UseFont = True
        Me.lbUserRemark.Control = Me.teUserRemark
        Me.lbUserRemark.CustomizationFormText = "LayoutControlItem3"
        Me.lbUserRemark.Location = New System.Drawing.Point(0, 120)
        Me.lbUserRemark.Name = "lbUserRemark"
        Me.lbUserRemark.Size = New System.Drawing.Size(616, 24)
        Me.lbUserRemark.Text = "Remark"
        Me.lbUserRemark.TextSize = New System.Drawing.Size(86, 13)
        '
        'lblUserType
        '
        Me.lblUserType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserType.AppearanceItemCaption.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblUserType.AppearanceItemCaption.Options.UseFont = True
        Me.lblUserType.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblUserType.Control = Me.cbeUserType
        Me.lblUserType.CustomizationFormText = "Type"
        Me.lblUserType.Location = New System.Drawing.Point(0, 0)
        Me.lblUserType.Name = "lblUserType"
        Me.lblUserType.Size = New System.Drawing.Size(616, 24)
        Me.lblUserType.Text = "Type"
        Me.lblUserType.TextSize = New System.Drawing.Size(86, 13)
        '
        'grpAdministrativeAuthority
        '
        Me.grpAdministrativeAuthority.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAdministrativeAuthority.AppearanceGroup.Options.UseFont = True
        Me.grpAdministrativeAuthority.CustomizationFormText = "LayoutControlGroup3"
        Me.grpAdministrativeAuthority.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabAdminAuth})
        Me.grpAdministrativeAuthority.Location = New System.Drawing.Point(0, 398)
        Me.grpAdministrativeAuthority.Name = "grpAdministrativeAuthority"
        Me.grpAdministrativeAuthority.Size = New System.Drawing.Size(640, 303)
        Me.grpAdministrativeAuthority.Text = "Administrative Authority"
        '
        'tabAdminAuth
        '
        Me.tabAdminAuth.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAdminAuth.AppearanceTabPage.Header.Options.UseFont = True
        Me.tabAdminAuth.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAdminAuth.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.DodgerBlue
        Me.tabAdminAuth.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabAdminAuth.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.tabAdminAuth.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAdminAuth.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.tabAdminAuth.CustomizationFormText = "TabbedControlGroup2"
        Me.tabAdminAuth.Location = New System.Drawing.Point(0, 0)
        Me.tabAdminAuth.Name = "tabAdminAuth"
        Me.tabAdminAuth.SelectedTabPage = Me.grpUserApplication
        Me.tabAdminAuth.SelectedTabPageIndex = 0
        Me.tabAdminAuth.Size = New System.Drawing.Size(616, 260)
        Me.tabAdminAuth.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpUserApplication, Me.grpUserAreaFloor, Me.grpUserCompany, Me.grpUserAccessRight})
        Me.tabAdminAuth.Text = "tabAdminAuth"
        '
        'grpUserApplication
        '
        Me.grpUserApplication.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpUserApplication.AppearanceGroup.Options.UseFont = True
        Me.grpUserApplication.CustomizationFormText = "LayoutControlGroup10"
        Me.grpUserApplication.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblUserApplication})
        Me.grpUserApplication.Location = New System.Drawing.Point(0, 0)
        Me.grpUserApplication.Name = "grpUserApplication"
        Me.grpUserApplication.Size = New System.Drawing.Size(592, 214)
        Me.grpUserApplication.Text = "Application"
        '
        'lblUserApplication
        '
        Me.lblUserApplication.Control = Me.clbUserApplication
        Me.lblUserApplication.CustomizationFormText = "LayoutControlItem35"
        Me.lblUserApplication.Location = New System.Drawing.Point(0, 0)
        Me.lblUserApplication.Name = "lblUserApplication"
        Me.lblUserApplication.Size = New System.Drawing.Size(592, 214)
        Me.lblUserApplication.Text = "Application"
        Me.lblUserApplication.TextLocation = DevExpress.Utils.Locations.Right
        Me.lblUserApplication.TextSize = New System.Drawing.Size(0, 0)
        Me.lblUserApplication.TextToControlDistance = 0
        Me.lblUserApplication.TextVisible = False
        '
        'grpUserAreaFloor
        '
        Me.grpUserAreaFloor.CustomizationFormText = "Area/Floor"
        Me.grpUserAreaFloor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblUserArea})
        Me.grpUserAreaFloor.Location = New System.Drawing.Point(0, 0)
        Me.grpUserAreaFloor.Name = "grpUserAreaFloor"
        Me.grpUserAreaFloor.Size = New System.Drawing.Size(592, 214)
        Me.grpUserAreaFloor.Text = "Monitoring Area/Floor"
        '
        'lblUserArea
        '
        Me.lblUserArea.Control = Me.clbUserArea
        Me.lblUserArea.CustomizationFormText = "LayoutControlItem8"
        Me.lblUserArea.Location = New System.Drawing.Point(0, 0)
        Me.lblUserArea.Name = "lblUserArea"
        Me.lblUserArea.Size = New System.Drawing.Size(592, 214)
        Me.lblUserArea.Text = "Area"
        Me.lblUserArea.TextLocation = DevExpress.Utils.Locations.Right
        Me.lblUserArea.TextSize = New System.Drawing.Size(0, 0)
        Me.lblUserArea.TextToControlDistance = 0
        Me.lblUserArea.TextVisible = False
        '
        'grpUserCompany
        '
        Me.grpUserCompany.CustomizationFormText = "LayoutControlGroup7"
        Me.grpUserCompany.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.grpUserCompany.Location = New System.Drawing.Point(0, 0)
        Me.grpUserCompany.Name = "grpUserCompany"
        Me.grpUserCompany.Size = New System.Drawing.Size(592, 214)
        Me.grpUserCompany.Text = "Company"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.clbUserCompany
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(592, 214)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'grpUserAccessRight
        '
        Me.grpUserAccessRight.CustomizationFormText = "LayoutControlGroup8"
        Me.grpUserAccessRight.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblUserAccessRight})
        Me.grpUserAccessRight.Location = New System.Drawing.Point(0, 0)
        Me.grpUserAccessRight.Name = "grpUserAccessRight"
        Me.grpUserAccessRight.Size = New System.Drawing.Size(592, 214)
        Me.grpUserAccessRight.Text = "Access Right"
        '
        'lblUserAccessRight
        '
        Me.lblUserAccessRight.Control = Me.clbUserAccessRight
        Me.lblUserAccessRight.CustomizationFormText = "Access Right"
        Me.lblUserAccessRight.Location = New System.Drawing.Point(0, 0)
        Me.lblUserAccessRight.Name = "lblUserAccessRight"
        Me.lblUserAccessRight.Size = New System.Drawing.Size(592, 214)
        Me.lblUserAccessRight.Text = "Access Right"
        Me.lblUserAccessRight.TextLocation = DevExpress.Utils.Locations.Right
        Me.lblUserAccessRight.TextSize = New System.Drawing.Size(0, 0)
        Me.lblUserAccessRight.TextToControlDistance = 0
        Me.lblUserAccessRight.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(640, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(697, 39)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(640, 39)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(697, 662)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grUserList
        '
        Me.grUserList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grUserList.AppearanceGroup.Options.UseFont = True
        Me.grUserList.CustomizationFormText = "LayoutControlGroup9"
        Me.grUserList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.grUserList.Location = New System.Drawing.Point(0, 39)
        Me.grUserList.Name = "grUserList"
        Me.grUserList.Size = New System.Drawing.Size(640, 172)
        Me.grUserList.Text = "User List"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdUserList
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(616, 129)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1337, 701)
        Me.LayoutControlGroup1.Text = "Event Notification"
        Me.LayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1337, 665)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdEventNotiOption
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1313, 619)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btEventNotiSave
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(83, 36)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1337, 36)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Database Management"
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1337, 701)
        Me.LayoutControlGroup3.Text = "Database Management"
        Me.LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'SyriTec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1381, 821)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControl3)
        Me.Controls.Add(Me.barDockControl4)
        Me.Controls.Add(Me.barDockControl2)
        Me.Controls.Add(Me.barDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SyriTec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Management Tools :: Smart X-Manager"
        CType(Me.gvApplicationList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbeUserType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbUserCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbUserAccessRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbUserArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventNotiOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEventNotiOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riceMonitoring, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riceSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riceNoti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riceSound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riceSoundType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserPasswordConfirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbUserApplication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teUserRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlManagementTool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabUserAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUserAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserPasswordConfirm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbUserRemark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAdministrativeAuthority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAdminAuth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUserApplication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserApplication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUserAreaFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUserCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpUserAccessRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUserAccessRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
