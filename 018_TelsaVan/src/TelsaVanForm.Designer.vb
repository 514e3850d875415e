Partial Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Me.gvMealReportByDate2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdMealReportByDate = New DevExpress.XtraGrid.GridControl
        Me.gvMealReportByDate1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.barManager = New DevExpress.XtraBars.BarManager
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
        Me.gvMealReportByDate3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvMealReportByIndi_MealType2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdMealReportByIndi_MealType = New DevExpress.XtraGrid.GridControl
        Me.gvMealReportByIndi_MealType1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvMealReportByIndi_MealType3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvMealReportByIndi_Date2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdMealReportByIndi_Date = New DevExpress.XtraGrid.GridControl
        Me.gvMealReportByIndi_Date1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvMealReportByIndi_Date3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvMealReportByMealType2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdMealReportByMealType = New DevExpress.XtraGrid.GridControl
        Me.gvMealReportByMealType1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gvMealReportByMealType3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem
        Me.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl
        Me.lkExit = New DevExpress.XtraEditors.LabelControl
        Me.lbMealsTitle = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.teMngtReaderUnitPrice = New DevExpress.XtraEditors.TextEdit
        Me.teMngtReaderEndTime = New DevExpress.XtraEditors.TimeEdit
        Me.teMngtReaderStartTime = New DevExpress.XtraEditors.TimeEdit
        Me.rgMealReportType = New DevExpress.XtraEditors.RadioGroup
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit
        Me.clbMealType = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.clbMealCardHolder = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.clbMealDepartment = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
        Me.grdMealMngtReader = New DevExpress.XtraGrid.GridControl
        Me.gvMealMngtReader = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btMealMngtReaderRemove = New DevExpress.XtraEditors.SimpleButton
        Me.btMealMngtReaderAdd = New DevExpress.XtraEditors.SimpleButton
        Me.cbeMngtReaderMealType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeMngtReaders = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeMngtReaderFloor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cbeMngtReaderArea = New DevExpress.XtraEditors.ComboBoxEdit
        Me.clbMealCompany = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.btEvtReportReport = New DevExpress.XtraEditors.SimpleButton
        Me.btEvtReportPreview = New DevExpress.XtraEditors.SimpleButton
        Me.dtMealReportEndDate = New DevExpress.XtraEditors.DateEdit
        Me.dtMealReportStartDate = New DevExpress.XtraEditors.DateEdit
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlMeals = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.tabMealReport = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lcMealReportByDateGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcMealReportByIndi_MealTypeGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcMealReportByIndi_DateGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcMealReportByMealTypeGrid = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grpSearchCriteria = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblStartDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblEndDate = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblReportType = New DevExpress.XtraLayout.LayoutControlItem
        Me.grpMealType = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblCriteria = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem3 = New DevExpress.XtraLayout.SplitterItem
        Me.tabMealManagementReader = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.grpMealMngtReader = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblMngtReaderArea = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblMngtReaderFloor = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblMngtReader = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblMngtReaderMealType = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblMngtReaderUnitPrice = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblMngtReaderStartTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblMngtReaderEndTime = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblMealManagementReaderList = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.grEvtReportCardholder = New DevExpress.XtraLayout.LayoutControlGroup
        CType(Me.gvMealReportByDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMealReportByDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByDate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByDate3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByIndi_MealType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMealReportByIndi_MealType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByIndi_MealType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByIndi_MealType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByIndi_Date2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMealReportByIndi_Date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByIndi_Date1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByIndi_Date3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByMealType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMealReportByMealType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByMealType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealReportByMealType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.teMngtReaderUnitPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teMngtReaderEndTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teMngtReaderStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgMealReportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbMealType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbMealCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbMealDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMealMngtReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMealMngtReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMngtReaderMealType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMngtReaders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMngtReaderFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMngtReaderArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clbMealCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMealReportEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMealReportEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMealReportStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMealReportStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlMeals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMealReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMealReportByDateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMealReportByIndi_MealTypeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMealReportByIndi_DateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMealReportByMealTypeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMealType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMealManagementReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMealMngtReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReaderArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReaderFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReaderMealType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReaderUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReaderStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMngtReaderEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMealManagementReaderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grEvtReportCardholder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvMealReportByDate2
        '
        Me.gvMealReportByDate2.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByDate2.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByDate2.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByDate2.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByDate2.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByDate2.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByDate2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByDate2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByDate2.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByDate2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByDate2.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByDate2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByDate2.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate2.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByDate2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn59})
        Me.gvMealReportByDate2.GridControl = Me.grdMealReportByDate
        Me.gvMealReportByDate2.Name = "gvMealReportByDate2"
        Me.gvMealReportByDate2.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByDate2.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByDate2.OptionsPrint.PrintDetails = True
        Me.gvMealReportByDate2.OptionsView.ShowGroupPanel = False
        Me.gvMealReportByDate2.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        '
        'GridColumn59
        '
        Me.GridColumn59.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn59.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn59.Caption = "GridColumn59"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 3
        '
        'grdMealReportByDate
        '
        Me.grdMealReportByDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.LevelTemplate = Me.gvMealReportByDate2
        GridLevelNode2.LevelTemplate = Me.gvMealReportByDate3
        GridLevelNode2.RelationName = "MRBD2"
        GridLevelNode1.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        GridLevelNode1.RelationName = "MRBD1"
        Me.grdMealReportByDate.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdMealReportByDate.Location = New System.Drawing.Point(36, 331)
        Me.grdMealReportByDate.MainView = Me.gvMealReportByDate1
        Me.grdMealReportByDate.MenuManager = Me.barManager
        Me.grdMealReportByDate.Name = "grdMealReportByDate"
        Me.grdMealReportByDate.Size = New System.Drawing.Size(195, 398)
        Me.grdMealReportByDate.TabIndex = 53
        Me.grdMealReportByDate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMealReportByDate1, Me.gvMealReportByDate3, Me.gvMealReportByDate2})
        '
        'gvMealReportByDate1
        '
        Me.gvMealReportByDate1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByDate1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByDate1.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByDate1.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByDate1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByDate1.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByDate1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByDate1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByDate1.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByDate1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByDate1.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByDate1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByDate1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate1.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByDate1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn61})
        Me.gvMealReportByDate1.DetailHeight = 1000
        Me.gvMealReportByDate1.GridControl = Me.grdMealReportByDate
        Me.gvMealReportByDate1.Name = "gvMealReportByDate1"
        Me.gvMealReportByDate1.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByDate1.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByDate1.OptionsPrint.PrintDetails = True
        Me.gvMealReportByDate1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn61
        '
        Me.GridColumn61.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn61.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn61.Caption = "GridColumn61"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 2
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
        Me.InitializeComponentBarItemsAndIndividualMealTypeGrids()
        Me.InitializeComponentIndividualDateAndMealTypeGrids()
        Me.InitializeComponentTitlePanelAndEditors()
        Me.InitializeComponentReportAndSetupTabLayout()
        Me.InitializeComponentMonitoringGroupAndFormProperties()
    End Sub

End Class
