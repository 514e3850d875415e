<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IxnoRio))
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btOutputModeNormal = New DevExpress.XtraEditors.SimpleButton()
        Me.btDoorModeClosure = New DevExpress.XtraEditors.SimpleButton()
        Me.btInputModeClosure = New DevExpress.XtraEditors.SimpleButton()
        Me.btInputModeNormal = New DevExpress.XtraEditors.SimpleButton()
        Me.btOutputModeClosure = New DevExpress.XtraEditors.SimpleButton()
        Me.btDoorModeNormal = New DevExpress.XtraEditors.SimpleButton()
        Me.btDoorUnlock1Min = New DevExpress.XtraEditors.SimpleButton()
        Me.btDoorUnlock5Sec = New DevExpress.XtraEditors.SimpleButton()
        Me.btOuSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btDrSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btFireRelease = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMultiSelection = New DevExpress.XtraEditors.LabelControl()
        Me.btDoorDisarm = New DevExpress.XtraEditors.SimpleButton()
        Me.btOutputON = New DevExpress.XtraEditors.SimpleButton()
        Me.btDoorUnlock = New DevExpress.XtraEditors.SimpleButton()
        Me.btDoorLock = New DevExpress.XtraEditors.SimpleButton()
        Me.grdOutputStatus = New DevExpress.XtraGrid.GridControl()
        Me.gvOutputStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btDoorArm = New DevExpress.XtraEditors.SimpleButton()
        Me.btOutputOFF = New DevExpress.XtraEditors.SimpleButton()
        Me.grdDoorStatus = New DevExpress.XtraGrid.GridControl()
        Me.gvDoorStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdInputStatus = New DevExpress.XtraGrid.GridControl()
        Me.gvInputStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlView = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem5 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem7 = New DevExpress.XtraLayout.SplitterItem()
        Me.grpDoorStatus = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpOutputStatus = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpInputStatus = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkDataRefresh = New DevExpress.XtraEditors.LabelControl()
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lbViewTitle = New DevExpress.XtraEditors.LabelControl()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.tmrCommAndDeviceStatus = New System.Windows.Forms.Timer(Me.components)
        Me.SplitterItem4 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.PopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdOutputStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOutputStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDoorStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDoorStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdInputStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvInputStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoorStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOutputStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpInputStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.iBold.Description = "Makes selected text and numbers bold. If the selection is already bold, clicking " & _
            "button removes bold formatting."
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
        Me.iPaintStyle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btOutputModeNormal)
        Me.LayoutControl1.Controls.Add(Me.btDoorModeClosure)
        Me.LayoutControl1.Controls.Add(Me.btInputModeClosure)
        Me.LayoutControl1.Controls.Add(Me.btInputModeNormal)
        Me.LayoutControl1.Controls.Add(Me.btOutputModeClosure)
        Me.LayoutControl1.Controls.Add(Me.btDoorModeNormal)
        Me.LayoutControl1.Controls.Add(Me.btDoorUnlock1Min)
        Me.LayoutControl1.Controls.Add(Me.btDoorUnlock5Sec)
        Me.LayoutControl1.Controls.Add(Me.btOuSelectAll)
        Me.LayoutControl1.Controls.Add(Me.btDrSelectAll)
        Me.LayoutControl1.Controls.Add(Me.btFireRelease)
        Me.LayoutControl1.Controls.Add(Me.lblMultiSelection)
        Me.LayoutControl1.Controls.Add(Me.btDoorDisarm)
        Me.LayoutControl1.Controls.Add(Me.btOutputON)
        Me.LayoutControl1.Controls.Add(Me.btDoorUnlock)
        Me.LayoutControl1.Controls.Add(Me.btDoorLock)
        Me.LayoutControl1.Controls.Add(Me.grdOutputStatus)
        Me.LayoutControl1.Controls.Add(Me.btDoorArm)
        Me.LayoutControl1.Controls.Add(Me.btOutputOFF)
        Me.LayoutControl1.Controls.Add(Me.grdDoorStatus)
        Me.LayoutControl1.Controls.Add(Me.grdInputStatus)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(980, 68, 375, 921)
        Me.LayoutControl1.Root = Me.LayoutControlView
        Me.LayoutControl1.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btOutputModeNormal
        '
        Me.btOutputModeNormal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btOutputModeNormal.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btOutputModeNormal.Appearance.Options.UseFont = True
        Me.btOutputModeNormal.Appearance.Options.UseForeColor = True
        Me.btOutputModeNormal.Location = New System.Drawing.Point(1117, 331)
        Me.btOutputModeNormal.Name = "btOutputModeNormal"
        Me.btOutputModeNormal.Size = New System.Drawing.Size(118, 28)
        Me.btOutputModeNormal.StyleController = Me.LayoutControl1
        Me.btOutputModeNormal.TabIndex = 73
        Me.btOutputModeNormal.Text = "Normal"
        '
        'btDoorModeClosure
        '
        Me.btDoorModeClosure.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorModeClosure.Appearance.Options.UseFont = True
        Me.btDoorModeClosure.Location = New System.Drawing.Point(534, 698)
        Me.btDoorModeClosure.Name = "btDoorModeClosure"
        Me.btDoorModeClosure.Size = New System.Drawing.Size(96, 28)
        Me.btDoorModeClosure.StyleController = Me.LayoutControl1
        Me.btDoorModeClosure.TabIndex = 72
        Me.btDoorModeClosure.Text = "Closure"
        '
        'btInputModeClosure
        '
        Me.btInputModeClosure.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btInputModeClosure.Appearance.Options.UseFont = True
        Me.btInputModeClosure.Location = New System.Drawing.Point(1117, 698)
        Me.btInputModeClosure.Name = "btInputModeClosure"
        Me.btInputModeClosure.Size = New System.Drawing.Size(240, 28)
        Me.btInputModeClosure.StyleController = Me.LayoutControl1
        Me.btInputModeClosure.TabIndex = 71
        Me.btInputModeClosure.Text = "Closure"
        '
        'btInputModeNormal
        '
        Me.btInputModeNormal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btInputModeNormal.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btInputModeNormal.Appearance.Options.UseFont = True
        Me.btInputModeNormal.Appearance.Options.UseForeColor = True
        Me.btInputModeNormal.Location = New System.Drawing.Point(873, 698)
        Me.btInputModeNormal.Name = "btInputModeNormal"
        Me.btInputModeNormal.Size = New System.Drawing.Size(240, 28)
        Me.btInputModeNormal.StyleController = Me.LayoutControl1
        Me.btInputModeNormal.TabIndex = 69
        Me.btInputModeNormal.Text = "Normal"
        '
        'btOutputModeClosure
        '
        Me.btOutputModeClosure.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btOutputModeClosure.Appearance.Options.UseFont = True
        Me.btOutputModeClosure.Location = New System.Drawing.Point(1239, 331)
        Me.btOutputModeClosure.Name = "btOutputModeClosure"
        Me.btOutputModeClosure.Size = New System.Drawing.Size(118, 28)
        Me.btOutputModeClosure.StyleController = Me.LayoutControl1
        Me.btOutputModeClosure.TabIndex = 68
        Me.btOutputModeClosure.Text = "Closure"
        '
        'btDoorModeNormal
        '
        Me.btDoorModeNormal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorModeNormal.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btDoorModeNormal.Appearance.Options.UseFont = True
        Me.btDoorModeNormal.Appearance.Options.UseForeColor = True
        Me.btDoorModeNormal.Location = New System.Drawing.Point(434, 698)
        Me.btDoorModeNormal.Name = "btDoorModeNormal"
        Me.btDoorModeNormal.Size = New System.Drawing.Size(96, 28)
        Me.btDoorModeNormal.StyleController = Me.LayoutControl1
        Me.btDoorModeNormal.TabIndex = 67
        Me.btDoorModeNormal.Text = "Normal"
        '
        'btDoorUnlock1Min
        '
        Me.btDoorUnlock1Min.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorUnlock1Min.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btDoorUnlock1Min.Appearance.Options.UseFont = True
        Me.btDoorUnlock1Min.Appearance.Options.UseForeColor = True
        Me.btDoorUnlock1Min.Location = New System.Drawing.Point(224, 698)
        Me.btDoorUnlock1Min.Name = "btDoorUnlock1Min"
        Me.btDoorUnlock1Min.Size = New System.Drawing.Size(96, 28)
        Me.btDoorUnlock1Min.StyleController = Me.LayoutControl1
        Me.btDoorUnlock1Min.TabIndex = 53
        Me.btDoorUnlock1Min.Text = "Unlock (1 Min.)"
        '
        'btDoorUnlock5Sec
        '
        Me.btDoorUnlock5Sec.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorUnlock5Sec.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btDoorUnlock5Sec.Appearance.Options.UseFont = True
        Me.btDoorUnlock5Sec.Appearance.Options.UseForeColor = True
        Me.btDoorUnlock5Sec.Location = New System.Drawing.Point(124, 698)
        Me.btDoorUnlock5Sec.Name = "btDoorUnlock5Sec"
        Me.btDoorUnlock5Sec.Size = New System.Drawing.Size(96, 28)
        Me.btDoorUnlock5Sec.StyleController = Me.LayoutControl1
        Me.btDoorUnlock5Sec.TabIndex = 65
        Me.btDoorUnlock5Sec.Text = "Unlock (5 Sec.)"
        '
        'btOuSelectAll
        '
        Me.btOuSelectAll.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btOuSelectAll.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btOuSelectAll.Appearance.Options.UseFont = True
        Me.btOuSelectAll.Appearance.Options.UseForeColor = True
        Me.btOuSelectAll.Location = New System.Drawing.Point(873, 295)
        Me.btOuSelectAll.Name = "btOuSelectAll"
        Me.btOuSelectAll.Size = New System.Drawing.Size(484, 22)
        Me.btOuSelectAll.StyleController = Me.LayoutControl1
        Me.btOuSelectAll.TabIndex = 63
        Me.btOuSelectAll.Text = "Select All"
        '
        'btDrSelectAll
        '
        Me.btDrSelectAll.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDrSelectAll.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDrSelectAll.Appearance.Options.UseFont = True
        Me.btDrSelectAll.Appearance.Options.UseForeColor = True
        Me.btDrSelectAll.Location = New System.Drawing.Point(24, 662)
        Me.btDrSelectAll.Name = "btDrSelectAll"
        Me.btDrSelectAll.Size = New System.Drawing.Size(816, 22)
        Me.btDrSelectAll.StyleController = Me.LayoutControl1
        Me.btDrSelectAll.TabIndex = 62
        Me.btDrSelectAll.Text = "Select All"
        '
        'btFireRelease
        '
        Me.btFireRelease.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btFireRelease.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btFireRelease.Appearance.Options.UseFont = True
        Me.btFireRelease.Appearance.Options.UseForeColor = True
        Me.btFireRelease.Location = New System.Drawing.Point(873, 662)
        Me.btFireRelease.Name = "btFireRelease"
        Me.btFireRelease.Size = New System.Drawing.Size(484, 22)
        Me.btFireRelease.StyleController = Me.LayoutControl1
        Me.btFireRelease.TabIndex = 57
        Me.btFireRelease.Text = "Release the Fire Alarm"
        '
        'lblMultiSelection
        '
        Me.lblMultiSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiSelection.Location = New System.Drawing.Point(12, 742)
        Me.lblMultiSelection.Name = "lblMultiSelection"
        Me.lblMultiSelection.Size = New System.Drawing.Size(1357, 13)
        Me.lblMultiSelection.StyleController = Me.LayoutControl1
        Me.lblMultiSelection.TabIndex = 59
        Me.lblMultiSelection.Text = "Select Multiple - Allows more than one choice to be selected. Usually done by hol" & _
            "ding down the CTRL key or the SHIFT key while selecting."
        '
        'btDoorDisarm
        '
        Me.btDoorDisarm.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorDisarm.Appearance.Options.UseFont = True
        Me.btDoorDisarm.Location = New System.Drawing.Point(744, 698)
        Me.btDoorDisarm.Name = "btDoorDisarm"
        Me.btDoorDisarm.Size = New System.Drawing.Size(96, 28)
        Me.btDoorDisarm.StyleController = Me.LayoutControl1
        Me.btDoorDisarm.TabIndex = 58
        Me.btDoorDisarm.Text = "Disarm"
        '
        'btOutputON
        '
        Me.btOutputON.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btOutputON.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btOutputON.Appearance.Options.UseFont = True
        Me.btOutputON.Appearance.Options.UseForeColor = True
        Me.btOutputON.Location = New System.Drawing.Point(873, 331)
        Me.btOutputON.Name = "btOutputON"
        Me.btOutputON.Size = New System.Drawing.Size(118, 28)
        Me.btOutputON.StyleController = Me.LayoutControl1
        Me.btOutputON.TabIndex = 56
        Me.btOutputON.Text = "ON"
        '
        'btDoorUnlock
        '
        Me.btDoorUnlock.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorUnlock.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDoorUnlock.Appearance.Options.UseFont = True
        Me.btDoorUnlock.Appearance.Options.UseForeColor = True
        Me.btDoorUnlock.Location = New System.Drawing.Point(24, 698)
        Me.btDoorUnlock.Name = "btDoorUnlock"
        Me.btDoorUnlock.Size = New System.Drawing.Size(96, 28)
        Me.btDoorUnlock.StyleController = Me.LayoutControl1
        Me.btDoorUnlock.TabIndex = 52
        Me.btDoorUnlock.Text = "Unlock"
        '
        'btDoorLock
        '
        Me.btDoorLock.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorLock.Appearance.Options.UseFont = True
        Me.btDoorLock.Location = New System.Drawing.Point(324, 698)
        Me.btDoorLock.Name = "btDoorLock"
        Me.btDoorLock.Size = New System.Drawing.Size(96, 28)
        Me.btDoorLock.StyleController = Me.LayoutControl1
        Me.btDoorLock.TabIndex = 51
        Me.btDoorLock.Text = "Lock"
        '
        'grdOutputStatus
        '
        Me.grdOutputStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOutputStatus.Location = New System.Drawing.Point(873, 43)
        Me.grdOutputStatus.MainView = Me.gvOutputStatus
        Me.grdOutputStatus.MenuManager = Me.barManager
        Me.grdOutputStatus.Name = "grdOutputStatus"
        Me.grdOutputStatus.Size = New System.Drawing.Size(484, 248)
        Me.grdOutputStatus.TabIndex = 14
        Me.grdOutputStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOutputStatus})
        '
        'gvOutputStatus
        '
        Me.gvOutputStatus.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvOutputStatus.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvOutputStatus.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvOutputStatus.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.DetailTip.Options.UseFont = True
        Me.gvOutputStatus.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.Empty.Options.UseFont = True
        Me.gvOutputStatus.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.EvenRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvOutputStatus.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvOutputStatus.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvOutputStatus.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvOutputStatus.Appearance.FilterPanel.Options.UseFont = True
        Me.gvOutputStatus.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvOutputStatus.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.FixedLine.Options.UseFont = True
        Me.gvOutputStatus.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.FocusedCell.Options.UseFont = True
        Me.gvOutputStatus.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.FocusedRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.FooterPanel.Options.UseFont = True
        Me.gvOutputStatus.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.GroupButton.Options.UseFont = True
        Me.gvOutputStatus.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.GroupFooter.Options.UseFont = True
        Me.gvOutputStatus.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvOutputStatus.Appearance.GroupPanel.Options.UseFont = True
        Me.gvOutputStatus.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvOutputStatus.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvOutputStatus.Appearance.GroupRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvOutputStatus.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.HorzLine.Options.UseFont = True
        Me.gvOutputStatus.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.OddRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvOutputStatus.Appearance.Preview.Options.UseFont = True
        Me.gvOutputStatus.Appearance.Preview.Options.UseForeColor = True
        Me.gvOutputStatus.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.Row.Options.UseFont = True
        Me.gvOutputStatus.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.RowSeparator.Options.UseFont = True
        Me.gvOutputStatus.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.SelectedRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.TopNewRow.Options.UseFont = True
        Me.gvOutputStatus.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.VertLine.Options.UseFont = True
        Me.gvOutputStatus.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvOutputStatus.Appearance.ViewCaption.Options.UseFont = True
        Me.gvOutputStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn37, Me.GridColumn36, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18})
        Me.gvOutputStatus.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvOutputStatus.GridControl = Me.grdOutputStatus
        Me.gvOutputStatus.GroupCount = 2
        Me.gvOutputStatus.Name = "gvOutputStatus"
        Me.gvOutputStatus.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvOutputStatus.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvOutputStatus.OptionsSelection.MultiSelect = True
        Me.gvOutputStatus.OptionsView.ShowGroupedColumns = True
        Me.gvOutputStatus.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn18, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn14, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "SystemWorkID"
        Me.GridColumn11.FieldName = "SystemWorkID"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 62
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "DeviceID"
        Me.GridColumn12.FieldName = "DeviceID"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 23
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "ExpBoardType"
        Me.GridColumn37.FieldName = "ExpBoardType"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 2
        Me.GridColumn37.Width = 21
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "ExpBoardIndex"
        Me.GridColumn36.FieldName = "ExpBoardIndex"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 3
        Me.GridColumn36.Width = 21
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "OutputID"
        Me.GridColumn13.FieldName = "OutputID"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        Me.GridColumn13.Width = 36
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "OutputLocationArea"
        Me.GridColumn14.FieldName = "OutputLocationArea"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 5
        Me.GridColumn14.Width = 160
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "OutputLocationFloor"
        Me.GridColumn15.FieldName = "OutputLocationFloor"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 6
        Me.GridColumn15.Width = 36
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "OutputName"
        Me.GridColumn16.FieldName = "OutputName"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 7
        Me.GridColumn16.Width = 36
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "OutputType"
        Me.GridColumn17.FieldName = "OutputType"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 8
        Me.GridColumn17.Width = 36
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "OutputStatus"
        Me.GridColumn18.FieldName = "OutputStatus"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 9
        Me.GridColumn18.Width = 61
        '
        'btDoorArm
        '
        Me.btDoorArm.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btDoorArm.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btDoorArm.Appearance.Options.UseFont = True
        Me.btDoorArm.Appearance.Options.UseForeColor = True
        Me.btDoorArm.Location = New System.Drawing.Point(644, 698)
        Me.btDoorArm.Name = "btDoorArm"
        Me.btDoorArm.Size = New System.Drawing.Size(96, 28)
        Me.btDoorArm.StyleController = Me.LayoutControl1
        Me.btDoorArm.TabIndex = 57
        Me.btDoorArm.Text = "Arm"
        '
        'btOutputOFF
        '
        Me.btOutputOFF.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btOutputOFF.Appearance.Options.UseFont = True
        Me.btOutputOFF.Location = New System.Drawing.Point(995, 331)
        Me.btOutputOFF.Name = "btOutputOFF"
        Me.btOutputOFF.Size = New System.Drawing.Size(118, 28)
        Me.btOutputOFF.StyleController = Me.LayoutControl1
        Me.btOutputOFF.TabIndex = 53
        Me.btOutputOFF.Text = "OFF"
        '
        'grdDoorStatus
        '
        Me.grdDoorStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDoorStatus.Location = New System.Drawing.Point(24, 43)
        Me.grdDoorStatus.MainView = Me.gvDoorStatus
        Me.grdDoorStatus.MenuManager = Me.barManager
        Me.grdDoorStatus.Name = "grdDoorStatus"
        Me.grdDoorStatus.Size = New System.Drawing.Size(816, 615)
        Me.grdDoorStatus.TabIndex = 50
        Me.grdDoorStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDoorStatus})
        '
        'gvDoorStatus
        '
        Me.gvDoorStatus.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvDoorStatus.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvDoorStatus.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvDoorStatus.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.DetailTip.Options.UseFont = True
        Me.gvDoorStatus.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.Empty.Options.UseFont = True
        Me.gvDoorStatus.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.EvenRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvDoorStatus.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvDoorStatus.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvDoorStatus.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvDoorStatus.Appearance.FilterPanel.Options.UseFont = True
        Me.gvDoorStatus.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvDoorStatus.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.FixedLine.Options.UseFont = True
        Me.gvDoorStatus.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.FocusedCell.Options.UseFont = True
        Me.gvDoorStatus.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.FocusedRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.FooterPanel.Options.UseFont = True
        Me.gvDoorStatus.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.GroupButton.Options.UseFont = True
        Me.gvDoorStatus.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.GroupFooter.Options.UseFont = True
        Me.gvDoorStatus.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvDoorStatus.Appearance.GroupPanel.Options.UseFont = True
        Me.gvDoorStatus.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvDoorStatus.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvDoorStatus.Appearance.GroupRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvDoorStatus.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.HorzLine.Options.UseFont = True
        Me.gvDoorStatus.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.OddRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvDoorStatus.Appearance.Preview.Options.UseFont = True
        Me.gvDoorStatus.Appearance.Preview.Options.UseForeColor = True
        Me.gvDoorStatus.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.Row.Options.UseFont = True
        Me.gvDoorStatus.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.RowSeparator.Options.UseFont = True
        Me.gvDoorStatus.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.SelectedRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.TopNewRow.Options.UseFont = True
        Me.gvDoorStatus.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.VertLine.Options.UseFont = True
        Me.gvDoorStatus.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorStatus.Appearance.ViewCaption.Options.UseFont = True
        Me.gvDoorStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33})
        Me.gvDoorStatus.GridControl = Me.grdDoorStatus
        Me.gvDoorStatus.GroupCount = 1
        Me.gvDoorStatus.Name = "gvDoorStatus"
        Me.gvDoorStatus.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvDoorStatus.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvDoorStatus.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvDoorStatus.OptionsSelection.MultiSelect = True
        Me.gvDoorStatus.OptionsView.ShowGroupedColumns = True
        Me.gvDoorStatus.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn22, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "SystemWorkID"
        Me.GridColumn19.FieldName = "SystemWorkID"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "DeviceID"
        Me.GridColumn20.FieldName = "DeviceID"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "DoorID"
        Me.GridColumn21.FieldName = "DoorID"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 2
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "DoorLocationArea"
        Me.GridColumn22.FieldName = "DoorLocationArea"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 3
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "DoorLocationFloor"
        Me.GridColumn23.FieldName = "DoorLocationFloor"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 4
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "DoorName"
        Me.GridColumn24.FieldName = "DoorName"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 5
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "DoorEntryReader"
        Me.GridColumn25.FieldName = "DoorEntryReader"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 6
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "DoorExitReader"
        Me.GridColumn26.FieldName = "DoorExitReader"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 7
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "DoorExit"
        Me.GridColumn27.FieldName = "DoorExit"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 8
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "DoorContact"
        Me.GridColumn28.FieldName = "DoorContact"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 9
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "DoorRelay"
        Me.GridColumn29.FieldName = "DoorRelay"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 10
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "DoorContactStatus"
        Me.GridColumn30.FieldName = "DoorContactStatus"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 11
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "DoorRelayStatus"
        Me.GridColumn31.FieldName = "DoorRelayStatus"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 12
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "DoorStatus"
        Me.GridColumn32.FieldName = "DoorStatus"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 13
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "DoorArmStatus"
        Me.GridColumn33.FieldName = "DoorArmStatus"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 14
        '
        'grdInputStatus
        '
        Me.grdInputStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdInputStatus.Location = New System.Drawing.Point(873, 411)
        Me.grdInputStatus.MainView = Me.gvInputStatus
        Me.grdInputStatus.MenuManager = Me.barManager
        Me.grdInputStatus.Name = "grdInputStatus"
        Me.grdInputStatus.Size = New System.Drawing.Size(484, 247)
        Me.grdInputStatus.TabIndex = 5
        Me.grdInputStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInputStatus})
        '
        'gvInputStatus
        '
        Me.gvInputStatus.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvInputStatus.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvInputStatus.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvInputStatus.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.DetailTip.Options.UseFont = True
        Me.gvInputStatus.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.Empty.Options.UseFont = True
        Me.gvInputStatus.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.EvenRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInputStatus.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvInputStatus.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvInputStatus.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvInputStatus.Appearance.FilterPanel.Options.UseFont = True
        Me.gvInputStatus.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvInputStatus.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.FixedLine.Options.UseFont = True
        Me.gvInputStatus.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.FocusedCell.Options.UseFont = True
        Me.gvInputStatus.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.FocusedRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.FooterPanel.Options.UseFont = True
        Me.gvInputStatus.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.GroupButton.Options.UseFont = True
        Me.gvInputStatus.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.GroupFooter.Options.UseFont = True
        Me.gvInputStatus.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvInputStatus.Appearance.GroupPanel.Options.UseFont = True
        Me.gvInputStatus.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvInputStatus.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvInputStatus.Appearance.GroupRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvInputStatus.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.HorzLine.Options.UseFont = True
        Me.gvInputStatus.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.OddRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvInputStatus.Appearance.Preview.Options.UseFont = True
        Me.gvInputStatus.Appearance.Preview.Options.UseForeColor = True
        Me.gvInputStatus.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.Row.Options.UseFont = True
        Me.gvInputStatus.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.RowSeparator.Options.UseFont = True
        Me.gvInputStatus.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.SelectedRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.TopNewRow.Options.UseFont = True
        Me.gvInputStatus.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.VertLine.Options.UseFont = True
        Me.gvInputStatus.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvInputStatus.Appearance.ViewCaption.Options.UseFont = True
        Me.gvInputStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn35, Me.GridColumn34, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.gvInputStatus.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvInputStatus.GridControl = Me.grdInputStatus
        Me.gvInputStatus.GroupCount = 2
        Me.gvInputStatus.Name = "gvInputStatus"
        Me.gvInputStatus.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvInputStatus.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvInputStatus.OptionsSelection.MultiSelect = True
        Me.gvInputStatus.OptionsView.ShowGroupedColumns = True
        Me.gvInputStatus.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn10, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "SystemWorkID"
        Me.GridColumn1.FieldName = "SystemWorkID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 62
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "DeviceID"
        Me.GridColumn2.FieldName = "DeviceID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 20
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "ExpBoardType"
        Me.GridColumn35.FieldName = "ExpBoardType"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 2
        Me.GridColumn35.Width = 20
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "ExpBoardIndex"
        Me.GridColumn34.FieldName = "ExpBoardIndex"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 3
        Me.GridColumn34.Width = 20
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "InputID"
        Me.GridColumn3.FieldName = "InputID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 36
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "InputStatusType"
        Me.GridColumn4.FieldName = "InputStatusType"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 108
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "InputOPType"
        Me.GridColumn5.FieldName = "InputOPType"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        Me.GridColumn5.Width = 34
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "InputLocationArea"
        Me.GridColumn6.FieldName = "InputLocationArea"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        Me.GridColumn6.Width = 34
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "InputLocationFloor"
        Me.GridColumn7.FieldName = "InputLocationFloor"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 8
        Me.GridColumn7.Width = 34
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "InputName"
        Me.GridColumn8.FieldName = "InputName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 9
        Me.GridColumn8.Width = 34
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "InputType"
        Me.GridColumn9.FieldName = "InputType"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 10
        Me.GridColumn9.Width = 34
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "InputStatus"
        Me.GridColumn10.FieldName = "InputStatus"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 11
        Me.GridColumn10.Width = 56
        '
        'LayoutControlView
        '
        Me.LayoutControlView.CustomizationFormText = "Root"
        Me.LayoutControlView.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlView.GroupBordersVisible = False
        Me.LayoutControlView.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.SplitterItem5, Me.SplitterItem7, Me.grpDoorStatus, Me.grpOutputStatus, Me.grpInputStatus})
        Me.LayoutControlView.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlView.Name = "Root"
        Me.LayoutControlView.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControlView.Text = "Root"
        Me.LayoutControlView.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblMultiSelection
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 730)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(665, 17)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1361, 17)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'SplitterItem5
        '
        Me.SplitterItem5.AllowHotTrack = True
        Me.SplitterItem5.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem5.Location = New System.Drawing.Point(844, 0)
        Me.SplitterItem5.Name = "SplitterItem5"
        Me.SplitterItem5.Size = New System.Drawing.Size(5, 730)
        '
        'SplitterItem7
        '
        Me.SplitterItem7.AllowHotTrack = True
        Me.SplitterItem7.CustomizationFormText = "SplitterItem7"
        Me.SplitterItem7.Location = New System.Drawing.Point(849, 363)
        Me.SplitterItem7.Name = "SplitterItem7"
        Me.SplitterItem7.Size = New System.Drawing.Size(512, 5)
        '
        'grpDoorStatus
        '
        Me.grpDoorStatus.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDoorStatus.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpDoorStatus.AppearanceGroup.Options.UseFont = True
        Me.grpDoorStatus.AppearanceGroup.Options.UseForeColor = True
        Me.grpDoorStatus.CustomizationFormText = "Door Status"
        Me.grpDoorStatus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem15, Me.LayoutControlItem23, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem18, Me.EmptySpaceItem3})
        Me.grpDoorStatus.Location = New System.Drawing.Point(0, 0)
        Me.grpDoorStatus.Name = "grpDoorStatus"
        Me.grpDoorStatus.Size = New System.Drawing.Size(844, 730)
        Me.grpDoorStatus.Text = "Door Status"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdDoorStatus
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(820, 619)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btDoorUnlock
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 655)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(54, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btDoorLock
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(300, 655)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btDoorArm
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(620, 655)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btDoorDisarm
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(720, 655)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(47, 32)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btDoorUnlock5Sec
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(100, 655)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btDoorUnlock1Min
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(200, 655)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btDoorModeNormal
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(410, 655)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(55, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btDoorModeClosure
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(510, 655)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(400, 655)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(610, 655)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btDrSelectAll
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 619)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(820, 26)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 645)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(820, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpOutputStatus
        '
        Me.grpOutputStatus.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutputStatus.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpOutputStatus.AppearanceGroup.Options.UseFont = True
        Me.grpOutputStatus.AppearanceGroup.Options.UseForeColor = True
        Me.grpOutputStatus.CustomizationFormText = "Output Status"
        Me.grpOutputStatus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem20, Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.LayoutControlItem13, Me.LayoutControlItem17, Me.LayoutControlItem24})
        Me.grpOutputStatus.Location = New System.Drawing.Point(849, 0)
        Me.grpOutputStatus.Name = "grpOutputStatus"
        Me.grpOutputStatus.Size = New System.Drawing.Size(512, 363)
        Me.grpOutputStatus.Text = "Output Status"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdOutputStatus
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(488, 252)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btOuSelectAll
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(67, 26)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(488, 26)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 278)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(488, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btOutputON
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btOutputOFF
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(122, 288)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(35, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btOutputModeClosure
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(366, 288)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btOutputModeNormal
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(244, 288)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'grpInputStatus
        '
        Me.grpInputStatus.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInputStatus.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpInputStatus.AppearanceGroup.Options.UseFont = True
        Me.grpInputStatus.AppearanceGroup.Options.UseForeColor = True
        Me.grpInputStatus.CustomizationFormText = "LayoutControlGroup1"
        Me.grpInputStatus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem14, Me.LayoutControlItem3, Me.LayoutControlItem22, Me.EmptySpaceItem5})
        Me.grpInputStatus.Location = New System.Drawing.Point(849, 368)
        Me.grpInputStatus.Name = "grpInputStatus"
        Me.grpInputStatus.Size = New System.Drawing.Size(512, 362)
        Me.grpInputStatus.Text = "Input Status"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdInputStatus
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(488, 251)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btFireRelease
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(143, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(488, 26)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btInputModeNormal
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 287)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(55, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(244, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btInputModeClosure
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(244, 287)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(244, 32)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 277)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(488, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkDataRefresh)
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbViewTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1381, 54)
        Me.PanelControl1.TabIndex = 9
        '
        'lkDataRefresh
        '
        Me.lkDataRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkDataRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkDataRefresh.Location = New System.Drawing.Point(1102, 29)
        Me.lkDataRefresh.Name = "lkDataRefresh"
        Me.lkDataRefresh.Size = New System.Drawing.Size(64, 13)
        Me.lkDataRefresh.TabIndex = 7
        Me.lkDataRefresh.Text = "Data Refresh"
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1220, 29)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 6
        Me.lkLogout.Text = "Logout"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1309, 29)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lbViewTitle
        '
        Me.lbViewTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbViewTitle.Location = New System.Drawing.Point(14, 13)
        Me.lbViewTitle.Name = "lbViewTitle"
        Me.lbViewTitle.Size = New System.Drawing.Size(262, 25)
        Me.lbViewTitle.TabIndex = 4
        Me.lbViewTitle.Text = "Device Monitoring && Control"
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 275)
        Me.SplitterItem1.Name = "SplitterItem5"
        Me.SplitterItem1.Size = New System.Drawing.Size(470, 5)
        '
        'tmrCommAndDeviceStatus
        '
        Me.tmrCommAndDeviceStatus.Interval = 1000
        '
        'SplitterItem4
        '
        Me.SplitterItem4.AllowHotTrack = True
        Me.SplitterItem4.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem4.Location = New System.Drawing.Point(0, 332)
        Me.SplitterItem4.Name = "SplitterItem5"
        Me.SplitterItem4.Size = New System.Drawing.Size(964, 5)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem2.Location = New System.Drawing.Point(240, 0)
        Me.SplitterItem2.Name = "SplitterItem5"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 619)
        '
        'PopupMenu
        '
        Me.PopupMenu.Manager = Me.barManager
        Me.PopupMenu.Name = "PopupMenu"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btDrSelectAll
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 497)
        Me.LayoutControlItem19.Name = "LayoutControlItem18"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(285, 26)
        Me.LayoutControlItem19.Text = "LayoutControlItem18"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'IxnoRio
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
        Me.Name = "IxnoRio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Monitoring & Control:: Smart X-Manager"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdOutputStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOutputStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDoorStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDoorStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInputStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvInputStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoorStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOutputStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpInputStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
