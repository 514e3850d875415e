Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridLevelNode16 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Me.gvCardHolderCardList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdCardReport = New DevExpress.XtraGrid.GridControl
        Me.gvCardCardHolderList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.iNew = New DevExpress.XtraBars.BarButtonItem
        Me.iOpen = New DevExpress.XtraBars.BarButtonItem
        Me.iClose = New DevExpress.XtraBars.BarButtonItem
        Me.iSave = New DevExpress.XtraBars.BarButtonItem
        Me.iSaveAs = New DevExpress.XtraBars.BarButtonItem
        Me.iPrint = New DevExpress.XtraBars.BarButtonItem
        Me.iExit = New DevExpress.XtraBars.BarButtonItem
        Me.mFile = New DevExpress.XtraBars.BarSubItem
        Me.iUndo = New DevExpress.XtraBars.BarButtonItem
        Me.iCut = New DevExpress.XtraBars.BarButtonItem
        Me.iCopy = New DevExpress.XtraBars.BarButtonItem
        Me.iPaste = New DevExpress.XtraBars.BarButtonItem
        Me.iClear = New DevExpress.XtraBars.BarButtonItem
        Me.iSelectAll = New DevExpress.XtraBars.BarButtonItem
        Me.iFind = New DevExpress.XtraBars.BarButtonItem
        Me.iReplace = New DevExpress.XtraBars.BarButtonItem
        Me.mEdit = New DevExpress.XtraBars.BarSubItem
        Me.iFont = New DevExpress.XtraBars.BarButtonItem
        Me.iBullets = New DevExpress.XtraBars.BarButtonItem
        Me.iProtected = New DevExpress.XtraBars.BarButtonItem
        Me.mFormat = New DevExpress.XtraBars.BarSubItem
        Me.iFontColor = New DevExpress.XtraBars.BarButtonItem
        Me.iWeb = New DevExpress.XtraBars.BarButtonItem
        Me.iAbout = New DevExpress.XtraBars.BarButtonItem
        Me.mHelp = New DevExpress.XtraBars.BarSubItem
        Me.iBold = New DevExpress.XtraBars.BarButtonItem
        Me.iItalic = New DevExpress.XtraBars.BarButtonItem
        Me.iUnderline = New DevExpress.XtraBars.BarButtonItem
        Me.iAlignLeft = New DevExpress.XtraBars.BarButtonItem
        Me.iCenter = New DevExpress.XtraBars.BarButtonItem
        Me.iAlignRight = New DevExpress.XtraBars.BarButtonItem
        Me.iEdit = New DevExpress.XtraBars.BarButtonItem
        Me.sPosition = New DevExpress.XtraBars.BarStaticItem
        Me.sModifier = New DevExpress.XtraBars.BarStaticItem
        Me.sDocName = New DevExpress.XtraBars.BarStaticItem
        Me.iToolBars = New DevExpress.XtraBars.BarToolbarsListItem
        Me.iPaintStyle = New DevExpress.XtraBars.BarSubItem
        Me.ipsDefault = New DevExpress.XtraBars.BarButtonItem
        Me.ipsWXP = New DevExpress.XtraBars.BarButtonItem
        Me.ipsOXP = New DevExpress.XtraBars.BarButtonItem
        Me.ipsO2K = New DevExpress.XtraBars.BarButtonItem
        Me.ipsO3 = New DevExpress.XtraBars.BarButtonItem
        Me.gvAllowedCardHolderList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdAllowedCardHolderReport = New DevExpress.XtraGrid.GridControl
        Me.gvAllowedDoorList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvAccessRightDetailReport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn79 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn80 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn82 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn83 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdAccessRightDetailReport = New DevExpress.XtraGrid.GridControl
        Me.gvAccessRightMasterReport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn84 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn85 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn86 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn87 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn88 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn89 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvAccessibleDoorList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdAccessibleDoorReport = New DevExpress.XtraGrid.GridControl
        Me.gvAccessibleCardHolderList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvAccessibleCardList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Bar = New DevExpress.XtraBars.Bar
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl
        Me.lkExit = New DevExpress.XtraEditors.LabelControl
        Me.lbReportTitle = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.rgEventListOption = New DevExpress.XtraEditors.RadioGroup
        Me.grdUserMngtLog = New DevExpress.XtraGrid.GridControl
        Me.gvUserMngtLog = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn95 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn103 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn96 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn97 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn98 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn99 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn100 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn101 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn104 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdAppConnLog = New DevExpress.XtraGrid.GridControl
        Me.gvAppConnLog = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn90 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn91 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn102 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn92 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn93 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn94 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnAppUserMngtReport = New DevExpress.XtraEditors.SimpleButton
        Me.btnAppUserMngtPreview = New DevExpress.XtraEditors.SimpleButton
        Me.dtAppUserLogEnd = New DevExpress.XtraEditors.DateEdit
        Me.dtAppUserLogStart = New DevExpress.XtraEditors.DateEdit
        Me.rgAppLogUserLogType = New DevExpress.XtraEditors.RadioGroup
        Me.cbeDatabaseList = New DevExpress.XtraEditors.ComboBoxEdit
        Me.clbAAReportDoorList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.cbeAAReportFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeAAReportArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.clbAAReportCardHolderList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.cbeAAReportDepartment = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeAAReportCompany = New DevExpress.XtraEditors.ComboBoxEdit
        Me.teAAReportCardNo = New DevExpress.XtraEditors.TextEdit
        Me.teAAReportName = New DevExpress.XtraEditors.TextEdit
        Me.teAAReportID = New DevExpress.XtraEditors.TextEdit
        Me.rgpAAReportOption = New DevExpress.XtraEditors.RadioGroup
        Me.btAAReportReport = New DevExpress.XtraEditors.SimpleButton
        Me.btAAReportPreview = New DevExpress.XtraEditors.SimpleButton
        Me.grdCardDetailReport = New DevExpress.XtraGrid.GridControl
        Me.gvCardDetailReport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn105 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn106 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn107 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn108 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn109 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn110 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn111 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn112 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn113 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn114 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn115 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn116 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn117 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn118 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn119 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn120 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn121 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdCardHolderDeatilReport = New DevExpress.XtraGrid.GridControl
        Me.gvCardHolderDeatilReport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gvCardCardList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.rgpCHReportOption = New DevExpress.XtraEditors.RadioGroup
        Me.deCHReportExpEnd = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.deCHReportExpStart = New DevExpress.XtraEditors.DateEdit
        Me.ceCHReportExpiration = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cbeCHReportDepartment = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeCHReportCompany = New DevExpress.XtraEditors.ComboBoxEdit
        Me.deCHReportRegEnd = New DevExpress.XtraEditors.DateEdit
        Me.clbCHReportCardHolderList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.ceCHReportRegistration = New DevExpress.XtraEditors.CheckEdit
        Me.deCHReportRegStart = New DevExpress.XtraEditors.DateEdit
        Me.btCHReportReport = New DevExpress.XtraEditors.SimpleButton
        Me.btCHReportPreview = New DevExpress.XtraEditors.SimpleButton
        Me.clbCHReportAccessRight = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.teCHReportCardNo = New DevExpress.XtraEditors.TextEdit
        Me.teCHReportName = New DevExpress.XtraEditors.TextEdit
        Me.teCHReportID = New DevExpress.XtraEditors.TextEdit
        Me.grdCardHolderReport = New DevExpress.XtraGrid.GridControl
        Me.gvCardHolderReport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.teEvtReportCardHolderName = New DevExpress.XtraEditors.TextEdit
        Me.teEvtReportCardNo = New DevExpress.XtraEditors.TextEdit
        Me.clbEvtReportCardholderList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.cbeEvtReportDepartment = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeEvtReportCompany = New DevExpress.XtraEditors.ComboBoxEdit
        Me.clbEvtReportDoorDeviceList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.cbeEvtReportFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeEvtReportArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.clbEvtReportEventList = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.teEvtReportEndTime = New DevExpress.XtraEditors.TimeEdit
        Me.dtEvtReportEndDate = New DevExpress.XtraEditors.DateEdit
        Me.teEvtReportStartTime = New DevExpress.XtraEditors.TimeEdit
        Me.dtEvtReportStartDate = New DevExpress.XtraEditors.DateEdit
        Me.grdEventReport = New DevExpress.XtraGrid.GridControl
        Me.gvEventReport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btEvtReportPreview = New DevExpress.XtraEditors.SimpleButton
        Me.btEvtReportReport = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlReport = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.tabEventReport = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grEvtReportDoorDevice = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEvtReportLocationArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportLocationFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportDoorDevice = New DevExpress.XtraLayout.LayoutControlItem
        Me.grEvtReportCardholder = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEvtReportCompany = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportDepartment = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportCardholder = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportCardNo = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportCardHolderName = New DevExpress.XtraLayout.LayoutControlItem
        Me.grEvtReportDateTime = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEvtReportStartDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbEvtReportEndDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grEvtReportEventList = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.grEvtReportDatabase = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbEvtReportDatabase = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.tabCardHolderReport = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lcCardHolderGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcCardHolderDetailGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcCardGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcCardDetailGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grCHReportOption = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grCHReportCardholder = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblCHReportCompany = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblCHReportDepartment = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblCHReportCardholder = New DevExpress.XtraLayout.LayoutControlItem
        Me.grCHreportRegistration = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grCHReportExpiration = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grCHReportAccessRight = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grCHReportCondition = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblCHReportID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblCHReportName = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblCHReportCardNo = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem
        Me.tabAccessibilityReport = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lcAllowedCardHoldersGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcAccessibleDoorsGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grAAReportDoor = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbAAReportLocationArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbAAReportLocationFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbAAReportDoor = New DevExpress.XtraLayout.LayoutControlItem
        Me.grAAReportCardholder = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblAAReportCompany = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblAAReportDepartment = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblAAReportCardHolder = New DevExpress.XtraLayout.LayoutControlItem
        Me.grAAReportOption = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grAAReportCondition = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblAAReportID = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblAAReportName = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblAAReportCardNo = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.SplitterItem3 = New DevExpress.XtraLayout.SplitterItem
        Me.tabAppConnReport = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lcAppConnLogGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcUserMngtLogReport = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grLogReportOption = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grLogReportDate = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lbLogReportStartDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbLogReportEndDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.gvCardHolderCardList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAllowedCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAllowedCardHolderReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAllowedDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightDetailReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightDetailReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightMasterReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessibleDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessibleDoorReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessibleCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessibleCardList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.rgEventListOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdUserMngtLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUserMngtLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAppConnLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppConnLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAppUserLogEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAppUserLogEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAppUserLogStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAppUserLogStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAppLogUserLogType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDatabaseList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbAAReportDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeAAReportFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeAAReportArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbAAReportCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeAAReportDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeAAReportCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teAAReportCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teAAReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teAAReportID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgpAAReportOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardDetailReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardDetailReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardHolderDeatilReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardHolderDeatilReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardCardList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgpCHReportOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportExpEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportExpEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportExpStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportExpStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceCHReportExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCHReportDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCHReportCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportRegEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportRegEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbCHReportCardHolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceCHReportRegistration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportRegStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deCHReportRegStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbCHReportAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCHReportCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCHReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teCHReportID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCardHolderReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCardHolderReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEvtReportCardHolderName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEvtReportCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbEvtReportCardholderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEvtReportDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEvtReportCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbEvtReportDoorDeviceList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEvtReportFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeEvtReportArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbEvtReportEventList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEvtReportEndTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEvtReportEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEvtReportEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEvtReportStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEvtReportStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEvtReportStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEventReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEventReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grEvtReportDoorDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportLocationArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportLocationFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportDoorDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grEvtReportCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportCardHolderName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grEvtReportDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grEvtReportEventList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grEvtReportDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEvtReportDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCardHolderReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCardHolderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCardHolderDetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCardGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCardDetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCHReportOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCHReportCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCHReportCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCHReportDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCHReportCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCHreportRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCHReportExpiration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCHReportAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCHReportCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCHReportID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCHReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCHReportCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAccessibilityReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcAllowedCardHoldersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcAccessibleDoorsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAAReportDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAAReportLocationArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAAReportLocationFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAAReportDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAAReportCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAAReportCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAAReportDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAAReportCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAAReportOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAAReportCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAAReportID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAAReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAAReportCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAppConnReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcAppConnLogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcUserMngtLogReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grLogReportOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grLogReportDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbLogReportStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbLogReportEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvCardHolderCardList
        '
        Me.gvCardHolderCardList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.Empty.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardHolderCardList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderCardList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardHolderCardList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardHolderCardList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardHolderCardList.Appearance.Preview.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardHolderCardList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.Row.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardHolderCardList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardHolderCardList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardHolderCardList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25})
        Me.gvCardHolderCardList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvCardHolderCardList.GridControl = Me.grdCardReport
        Me.gvCardHolderCardList.Name = "gvCardHolderCardList"
        Me.gvCardHolderCardList.OptionsPrint.ExpandAllDetails = True
        Me.gvCardHolderCardList.OptionsPrint.PrintDetails = True
        Me.gvCardHolderCardList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "GridColumn16"
        Me.GridColumn16.Name = "GridColumn16"
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "GridColumn19"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "GridColumn20"
        Me.GridColumn20.Name = "GridColumn20"
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "GridColumn21"
        Me.GridColumn21.Name = "GridColumn21"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "GridColumn23"
        Me.GridColumn23.Name = "GridColumn23"
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "GridColumn25"
        Me.GridColumn25.Name = "GridColumn25"
        '
        'grdCardReport
        '
        Me.grdCardReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode16.LevelTemplate = Me.gvCardHolderCardList
        GridLevelNode16.RelationName = "CardList"
        Me.grdCardReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode16})
        Me.grdCardReport.Location = New System.Drawing.Point(560, 344)
        Me.grdCardReport.MainView = Me.gvCardCardHolderList
        Me.grdCardReport.MenuManager = Me.barManager
        Me.grdCardReport.Name = "grdCardReport"
        Me.grdCardReport.Size = New System.Drawing.Size(259, 385)
        Me.grdCardReport.TabIndex = 59
        Me.grdCardReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCardCardHolderList, Me.gvCardHolderCardList})
        '
        'gvCardCardHolderList
        '
        Me.gvCardCardHolderList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.DetailTip.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.Empty.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.EvenRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvCardCardHolderList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FixedLine.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.GroupButton.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardCardHolderList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvCardCardHolderList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvCardCardHolderList.Appearance.GroupRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.HorzLine.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.OddRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        InitializeComponentMenuBarAndAllowedGrids()
        InitializeComponentAccessRightGridsAndTopPanel()
        InitializeComponentLogAndAccessibilityEditors()
        InitializeComponentCardHolderReportEditors()
        InitializeComponentEventReportEditors()
        InitializeComponentEventAndCardHolderTabs()
        InitializeComponentAccessibilityAndLogTabs()
        InitializeComponentFormProperties()
    End Sub
End Class
