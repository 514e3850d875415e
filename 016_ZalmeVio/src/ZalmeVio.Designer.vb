Partial Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl()
        Me.lbMapViewTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblMapMoESComDept = New DevExpress.XtraEditors.LabelControl()
        Me.lblMapMoESPersonName = New DevExpress.XtraEditors.LabelControl()
        Me.lblMapMoESDeviceName = New DevExpress.XtraEditors.LabelControl()
        Me.lblMapMoESDateTime = New DevExpress.XtraEditors.LabelControl()
        Me.lblMapMoESStatus = New DevExpress.XtraEditors.LabelControl()
        Me.cbeMapDefEnable = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeMapDefSizeMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdMapMoInput = New DevExpress.XtraGrid.GridControl()
        Me.gvMapMoInput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn80 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn82 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn83 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn84 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn85 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn86 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn87 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn88 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMapMoOutput = New DevExpress.XtraGrid.GridControl()
        Me.gvMapMoOutput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMapMoDoorLock = New DevExpress.XtraGrid.GridControl()
        Me.gvMapMoDoorLock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cbeMapDefIconSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblMapMoDesc = New DevExpress.XtraEditors.LabelControl()
        Me.grdMapMoDoor = New DevExpress.XtraGrid.GridControl()
        Me.gvMapMoDoor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblMapDefDesc = New DevExpress.XtraEditors.LabelControl()
        Me.grdMapDefInput = New DevExpress.XtraGrid.GridControl()
        Me.gvMapDefInput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMapDefOutput = New DevExpress.XtraGrid.GridControl()
        Me.gvMapDefOutput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMapDefDoorLock = New DevExpress.XtraGrid.GridControl()
        Me.gvMapDefDoorLock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblMapMoFix = New DevExpress.XtraEditors.LabelControl()
        Me.peMapDef = New DevExpress.XtraEditors.PictureEdit()
        Me.peMapMo = New DevExpress.XtraEditors.PictureEdit()
        Me.grdMapDefDoor = New DevExpress.XtraGrid.GridControl()
        Me.gvMapDefDoor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cbeMapMoFloor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeMapMoArea = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ceMapMoFix = New DevExpress.XtraEditors.CheckEdit()
        Me.cbeMapDefFloor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeMapDefArea = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btMapDefSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btMapDefOpenImage = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabMapMonitoring = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpMapMoDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpMapMoInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMapMoArea = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapMoFloor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpMapMoContents = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabMapMoDevice = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabMapMoDoor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapMoDoorLock = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapMoOutputDevice = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapMoInputDevice = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpMapMoEventStatus = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMapMoStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapMoDateTime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapMoDevice = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapMoName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapMoCoDept = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapDefinition = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpMapDefInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMapDefArea = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapDefFloor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpMapDefDetail = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpMapDefItemList = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabMapDefDevice = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabMapDefDoor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapDefDoorLock = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapDefOutputDevice = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMapDefInputDevice = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpMapDefMapOption = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMapDefIconSize = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapDefSizeMode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMapDefEnable = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup4 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup5 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup14 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup16 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup6 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup17 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup18 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup19 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup20 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tmrEventStatus = New System.Windows.Forms.Timer()
        Me.tmrCommAndDeviceStatus = New System.Windows.Forms.Timer()
        Me.DoorMenuStrip = New System.Windows.Forms.ContextMenuStrip()
        Me.DoorNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UnlockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Unlock5SecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Unlock1MinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoorLockMenuStrip = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputMenuStrip = New System.Windows.Forms.ContextMenuStrip()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrViewEventMngt = New System.Windows.Forms.Timer()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbeMapDefEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMapDefSizeMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapMoInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapMoInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapMoOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapMoOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapMoDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapMoDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMapDefIconSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapMoDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapMoDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapDefInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapDefInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapDefOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapDefOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapDefDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapDefDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peMapDef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peMapMo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMapDefDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMapDefDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMapMoFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMapMoArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceMapMoFix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMapDefFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeMapDefArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapMonitoring, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapMoDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapMoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapMoContents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapMoDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapMoDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapMoDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapMoOutputDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapMoInputDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapMoEventStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapMoCoDept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapDefinition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapDefInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapDefArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapDefFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapDefDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapDefItemList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapDefDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapDefDoor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapDefDoorLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapDefOutputDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMapDefInputDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapDefMapOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapDefIconSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapDefSizeMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMapDefEnable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DoorMenuStrip.SuspendLayout()
        Me.DoorLockMenuStrip.SuspendLayout()
        Me.OutputMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lbMapViewTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1393, 54)
        Me.PanelControl1.TabIndex = 10
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1321, 29)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 2
        Me.lkExit.Text = "Close"
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1232, 29)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 1
        Me.lkLogout.Text = "Logout"
        '
        'lbMapViewTitle
        '
        Me.lbMapViewTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbMapViewTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbMapViewTitle.Name = "lbMapViewTitle"
        Me.lbMapViewTitle.Size = New System.Drawing.Size(118, 25)
        Me.lbMapViewTitle.TabIndex = 0
        Me.lbMapViewTitle.Text = "Graphic Map"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lblMapMoESComDept)
        Me.LayoutControl1.Controls.Add(Me.lblMapMoESPersonName)
        Me.LayoutControl1.Controls.Add(Me.lblMapMoESDeviceName)
        Me.LayoutControl1.Controls.Add(Me.lblMapMoESDateTime)
        Me.LayoutControl1.Controls.Add(Me.lblMapMoESStatus)
        Me.LayoutControl1.Controls.Add(Me.cbeMapDefEnable)
        Me.LayoutControl1.Controls.Add(Me.cbeMapDefSizeMode)
        Me.LayoutControl1.Controls.Add(Me.grdMapMoInput)
        Me.LayoutControl1.Controls.Add(Me.grdMapMoOutput)
        Me.LayoutControl1.Controls.Add(Me.grdMapMoDoorLock)
        Me.LayoutControl1.Controls.Add(Me.cbeMapDefIconSize)
        Me.LayoutControl1.Controls.Add(Me.lblMapMoDesc)
        Me.LayoutControl1.Controls.Add(Me.grdMapMoDoor)
        Me.LayoutControl1.Controls.Add(Me.lblMapDefDesc)
        Me.LayoutControl1.Controls.Add(Me.grdMapDefInput)
        Me.LayoutControl1.Controls.Add(Me.grdMapDefOutput)
        Me.LayoutControl1.Controls.Add(Me.grdMapDefDoorLock)
        Me.LayoutControl1.Controls.Add(Me.lblMapMoFix)
        Me.LayoutControl1.Controls.Add(Me.peMapDef)
        Me.LayoutControl1.Controls.Add(Me.peMapMo)
        Me.LayoutControl1.Controls.Add(Me.grdMapDefDoor)
        Me.LayoutControl1.Controls.Add(Me.cbeMapMoFloor)
        Me.LayoutControl1.Controls.Add(Me.cbeMapMoArea)
        Me.LayoutControl1.Controls.Add(Me.ceMapMoFix)
        Me.LayoutControl1.Controls.Add(Me.cbeMapDefFloor)
        Me.LayoutControl1.Controls.Add(Me.cbeMapDefArea)
        Me.LayoutControl1.Controls.Add(Me.btMapDefSave)
        Me.LayoutControl1.Controls.Add(Me.btMapDefOpenImage)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1094, 240, 524, 573)
        Me.LayoutControl1.Root = Me.LayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(1393, 777)
        Me.LayoutControl1.TabIndex = 11
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblMapMoESComDept
        '
        Me.lblMapMoESComDept.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoESComDept.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMapMoESComDept.Location = New System.Drawing.Point(111, 281)
        Me.lblMapMoESComDept.Name = "lblMapMoESComDept"
        Me.lblMapMoESComDept.Size = New System.Drawing.Size(237, 16)
        Me.lblMapMoESComDept.StyleController = Me.LayoutControl1
        Me.lblMapMoESComDept.TabIndex = 243
        '
        'lblMapMoESPersonName
        '
        Me.lblMapMoESPersonName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoESPersonName.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMapMoESPersonName.Location = New System.Drawing.Point(111, 261)
        Me.lblMapMoESPersonName.Name = "lblMapMoESPersonName"
        Me.lblMapMoESPersonName.Size = New System.Drawing.Size(237, 16)
        Me.lblMapMoESPersonName.StyleController = Me.LayoutControl1
        Me.lblMapMoESPersonName.TabIndex = 242
        '
        'lblMapMoESDeviceName
        '
        Me.lblMapMoESDeviceName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoESDeviceName.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMapMoESDeviceName.Location = New System.Drawing.Point(111, 241)
        Me.lblMapMoESDeviceName.Name = "lblMapMoESDeviceName"
        Me.lblMapMoESDeviceName.Size = New System.Drawing.Size(237, 16)
        Me.lblMapMoESDeviceName.StyleController = Me.LayoutControl1
        Me.lblMapMoESDeviceName.TabIndex = 241
        '
        'lblMapMoESDateTime
        '
        Me.lblMapMoESDateTime.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoESDateTime.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMapMoESDateTime.Location = New System.Drawing.Point(111, 221)
        Me.lblMapMoESDateTime.Name = "lblMapMoESDateTime"
        Me.lblMapMoESDateTime.Size = New System.Drawing.Size(237, 16)
        Me.lblMapMoESDateTime.StyleController = Me.LayoutControl1
        Me.lblMapMoESDateTime.TabIndex = 240
        '
        'lblMapMoESStatus
        '
        Me.lblMapMoESStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMapMoESStatus.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblMapMoESStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMapMoESStatus.Location = New System.Drawing.Point(111, 201)
        Me.lblMapMoESStatus.Name = "lblMapMoESStatus"
        Me.lblMapMoESStatus.Size = New System.Drawing.Size(237, 16)
        Me.lblMapMoESStatus.StyleController = Me.LayoutControl1
        Me.lblMapMoESStatus.TabIndex = 239
        '
        'cbeMapDefEnable
        '
        Me.cbeMapDefEnable.EditValue = ""
        Me.cbeMapDefEnable.Location = New System.Drawing.Point(111, 201)
        Me.cbeMapDefEnable.Name = "cbeMapDefEnable"
        Me.cbeMapDefEnable.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefEnable.Properties.Appearance.Options.UseFont = True
        Me.cbeMapDefEnable.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefEnable.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapDefEnable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapDefEnable.Properties.Items.AddRange(New Object() {"Clip", "Stretch", "Zoom", "Squeeze"})
        Me.cbeMapDefEnable.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeMapDefEnable.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapDefEnable.StyleController = Me.LayoutControl1
        Me.cbeMapDefEnable.TabIndex = 238
        '
        'cbeMapDefSizeMode
        '
        Me.cbeMapDefSizeMode.EditValue = ""
        Me.cbeMapDefSizeMode.Location = New System.Drawing.Point(111, 259)
        Me.cbeMapDefSizeMode.Name = "cbeMapDefSizeMode"
        Me.cbeMapDefSizeMode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefSizeMode.Properties.Appearance.Options.UseFont = True
        Me.cbeMapDefSizeMode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeMapDefSizeMode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeMapDefSizeMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeMapDefSizeMode.Properties.Items.AddRange(New Object() {"Stretch", "Zoom", "Squeeze"})
        Me.cbeMapDefSizeMode.Size = New System.Drawing.Size(237, 20)
        Me.cbeMapDefSizeMode.StyleController = Me.LayoutControl1
        Me.cbeMapDefSizeMode.TabIndex = 237
        '
        'grdMapMoInput
        '
        Me.grdMapMoInput.Location = New System.Drawing.Point(48, 378)
        Me.grdMapMoInput.MainView = Me.gvMapMoInput
        Me.grdMapMoInput.Name = "grdMapMoInput"
        Me.grdMapMoInput.Size = New System.Drawing.Size(288, 333)
        Me.grdMapMoInput.TabIndex = 104
        Me.grdMapMoInput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapMoInput})
        '
        'gvMapMoInput
        '
        Me.gvMapMoInput.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapMoInput.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapMoInput.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapMoInput.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapMoInput.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.Empty.Options.UseFont = True
        Me.gvMapMoInput.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoInput.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapMoInput.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapMoInput.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoInput.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapMoInput.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapMoInput.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapMoInput.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapMoInput.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMapMoInput.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.GroupButton.Options.UseFont = True
        Me.gvMapMoInput.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMapMoInput.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoInput.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMapMoInput.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMapMoInput.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMapMoInput.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMapMoInput.Appearance.GroupRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMapMoInput.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMapMoInput.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.HorzLine.Options.UseFont = True
        Me.gvMapMoInput.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.OddRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMapMoInput.Appearance.Preview.Options.UseFont = True
        Me.gvMapMoInput.Appearance.Preview.Options.UseForeColor = True
        Me.gvMapMoInput.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.Row.Options.UseFont = True
        Me.gvMapMoInput.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMapMoInput.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMapMoInput.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.VertLine.Options.UseFont = True
        Me.gvMapMoInput.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoInput.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMapMoInput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn80, Me.GridColumn81, Me.GridColumn82, Me.GridColumn83, Me.GridColumn84, Me.GridColumn85, Me.GridColumn86, Me.GridColumn87, Me.GridColumn88, Me.GridColumn74, Me.GridColumn42, Me.GridColumn52})
        Me.gvMapMoInput.GridControl = Me.grdMapMoInput
        Me.gvMapMoInput.Name = "gvMapMoInput"
        Me.gvMapMoInput.OptionsBehavior.Editable = False
        Me.gvMapMoInput.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvMapMoInput.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvMapMoInput.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvMapMoInput.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.gvMapMoInput.OptionsView.ShowGroupPanel = False
        '
        'GridColumn80
        '
        Me.GridColumn80.Caption = "GridColumn28"
        Me.GridColumn80.FieldName = "ItemType"
        Me.GridColumn80.Name = "GridColumn80"
        Me.GridColumn80.Visible = True
        Me.GridColumn80.VisibleIndex = 0
        '
        'GridColumn81
        '
        Me.GridColumn81.Caption = "GridColumn57"
        Me.GridColumn81.Name = "GridColumn81"
        Me.GridColumn81.Visible = True
        Me.GridColumn81.VisibleIndex = 1
        '
        'GridColumn82
        '
        Me.GridColumn82.Caption = "GridColumn58"
        Me.GridColumn82.Name = "GridColumn82"
        Me.GridColumn82.Visible = True
        Me.GridColumn82.VisibleIndex = 2
        '
        'GridColumn83
        '
        Me.GridColumn83.Caption = "GridColumn59"
        Me.GridColumn83.Name = "GridColumn83"
        Me.GridColumn83.Visible = True
        Me.GridColumn83.VisibleIndex = 3
        '
        'GridColumn84
        '
        Me.GridColumn84.Caption = "GridColumn60"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 4
        '
        'GridColumn85
        '
        Me.GridColumn85.Caption = "GridColumn61"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.Visible = True
        Me.GridColumn85.VisibleIndex = 5
        '
        'GridColumn86
        '
        Me.GridColumn86.Caption = "GridColumn62"
        Me.GridColumn86.Name = "GridColumn86"
        Me.GridColumn86.Visible = True
        Me.GridColumn86.VisibleIndex = 6
        '
        'GridColumn87
        '
        Me.GridColumn87.Caption = "GridColumn63"
        Me.GridColumn87.Name = "GridColumn87"
        Me.GridColumn87.Visible = True
        Me.GridColumn87.VisibleIndex = 7
        '
        'GridColumn88
        '
        Me.GridColumn88.Caption = "GridColumn64"
        Me.GridColumn88.Name = "GridColumn88"
        Me.GridColumn88.Visible = True
        Me.GridColumn88.VisibleIndex = 8
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "GridColumn74"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 9
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "GridColumn42"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 10
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "GridColumn52"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 11
        '
        'grdMapMoOutput
        '
        Me.grdMapMoOutput.Location = New System.Drawing.Point(48, 378)
        Me.grdMapMoOutput.MainView = Me.gvMapMoOutput
        Me.grdMapMoOutput.Name = "grdMapMoOutput"
        Me.grdMapMoOutput.Size = New System.Drawing.Size(288, 333)
        Me.grdMapMoOutput.TabIndex = 104
        Me.grdMapMoOutput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMapMoOutput})
        '
        'gvMapMoOutput
        '
        Me.gvMapMoOutput.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.DetailTip.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.Empty.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.EvenRow.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoOutput.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMapMoOutput.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMapMoOutput.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMapMoOutput.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.FixedLine.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMapMoOutput.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMapMoOutput.Appearance.FocusedRow.Options.UseFont = True
        Me.InitializeComponentDeviceGrids()
        Me.InitializeComponentEditorsAndMonitoringTab()
        Me.InitializeComponentEventStatusAndDefinitionTab()
        Me.InitializeComponentContextMenus()
    End Sub
End Class
