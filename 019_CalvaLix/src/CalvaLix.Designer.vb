<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalvaLix
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalvaLix))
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.grdDoorStatus = New DevExpress.XtraGrid.GridControl
        Me.gvDoorStatus = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cbPauseMonitoring = New DevExpress.XtraEditors.CheckButton
        Me.picEdit3 = New DevExpress.XtraEditors.PictureEdit
        Me.picEdit2 = New DevExpress.XtraEditors.PictureEdit
        Me.picEdit1 = New DevExpress.XtraEditors.PictureEdit
        Me.lbPerson3Status = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson3CompDeptName = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson3Name = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson3EventDateTime = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson2DoorReaderName = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson3DoorReaderName = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson2Name = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson2EventDateTime = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson2Status = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson2CompDeptName = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson1Status = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson1CompDeptName = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson1DoorReaderName = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson1EventDateTime = New DevExpress.XtraEditors.LabelControl
        Me.lbPerson1Name = New DevExpress.XtraEditors.LabelControl
        Me.grdEventStatus = New DevExpress.XtraGrid.GridControl
        Me.gvEventStatus = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutControlView = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grpDetail = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem
        Me.SplitterItem8 = New DevExpress.XtraLayout.SplitterItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.grpEvent = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem5 = New DevExpress.XtraLayout.SplitterItem
        Me.grpDoorStatus = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem6 = New DevExpress.XtraLayout.SplitterItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lkViewDetailsOn = New DevExpress.XtraEditors.LabelControl
        Me.lkViewDetailsOff = New DevExpress.XtraEditors.LabelControl
        Me.lkDataRefresh = New DevExpress.XtraEditors.LabelControl
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl
        Me.lkExit = New DevExpress.XtraEditors.LabelControl
        Me.lbViewTitle = New DevExpress.XtraEditors.LabelControl
        Me.tmrEventStatus = New System.Windows.Forms.Timer
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.SplitterItem4 = New DevExpress.XtraLayout.SplitterItem
        Me.tmrCommAndDeviceStatus = New System.Windows.Forms.Timer
        Me.tmrViewEventMngt = New System.Windows.Forms.Timer
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdDoorStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDoorStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEventStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoorStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdDoorStatus)
        Me.LayoutControl1.Controls.Add(Me.cbPauseMonitoring)
        Me.LayoutControl1.Controls.Add(Me.picEdit3)
        Me.LayoutControl1.Controls.Add(Me.picEdit2)
        Me.LayoutControl1.Controls.Add(Me.picEdit1)
        Me.LayoutControl1.Controls.Add(Me.lbPerson3Status)
        Me.LayoutControl1.Controls.Add(Me.lbPerson3CompDeptName)
        Me.LayoutControl1.Controls.Add(Me.lbPerson3Name)
        Me.LayoutControl1.Controls.Add(Me.lbPerson3EventDateTime)
        Me.LayoutControl1.Controls.Add(Me.lbPerson2DoorReaderName)
        Me.LayoutControl1.Controls.Add(Me.lbPerson3DoorReaderName)
        Me.LayoutControl1.Controls.Add(Me.lbPerson2Name)
        Me.LayoutControl1.Controls.Add(Me.lbPerson2EventDateTime)
        Me.LayoutControl1.Controls.Add(Me.lbPerson2Status)
        Me.LayoutControl1.Controls.Add(Me.lbPerson2CompDeptName)
        Me.LayoutControl1.Controls.Add(Me.lbPerson1Status)
        Me.LayoutControl1.Controls.Add(Me.lbPerson1CompDeptName)
        Me.LayoutControl1.Controls.Add(Me.lbPerson1DoorReaderName)
        Me.LayoutControl1.Controls.Add(Me.lbPerson1EventDateTime)
        Me.LayoutControl1.Controls.Add(Me.lbPerson1Name)
        Me.LayoutControl1.Controls.Add(Me.grdEventStatus)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1213, 97, 375, 921)
        Me.LayoutControl1.Root = Me.LayoutControlView
        Me.LayoutControl1.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdDoorStatus
        '
        Me.grdDoorStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDoorStatus.Location = New System.Drawing.Point(1087, 43)
        Me.grdDoorStatus.MainView = Me.gvDoorStatus
        Me.grdDoorStatus.MenuManager = Me.barManager
        Me.grdDoorStatus.Name = "grdDoorStatus"
        Me.grdDoorStatus.Size = New System.Drawing.Size(270, 664)
        Me.grdDoorStatus.TabIndex = 51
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
        'cbPauseMonitoring
        '
        Me.cbPauseMonitoring.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cbPauseMonitoring.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.cbPauseMonitoring.Appearance.Options.UseFont = True
        Me.cbPauseMonitoring.Appearance.Options.UseForeColor = True
        Me.cbPauseMonitoring.Location = New System.Drawing.Point(1075, 723)
        Me.cbPauseMonitoring.Name = "cbPauseMonitoring"
        Me.cbPauseMonitoring.Size = New System.Drawing.Size(294, 32)
        Me.cbPauseMonitoring.StyleController = Me.LayoutControl1
        Me.cbPauseMonitoring.TabIndex = 7
        Me.cbPauseMonitoring.Text = "Pause Event Monitoring"
        '
        'picEdit3
        '
        Me.picEdit3.Location = New System.Drawing.Point(714, 43)
        Me.picEdit3.MenuManager = Me.barManager
        Me.picEdit3.Name = "picEdit3"
        Me.picEdit3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picEdit3.Properties.Appearance.Options.UseFont = True
        Me.picEdit3.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picEdit3.Size = New System.Drawing.Size(338, 172)
        Me.picEdit3.StyleController = Me.LayoutControl1
        Me.picEdit3.TabIndex = 48
        '
        'picEdit2
        '
        Me.picEdit2.Location = New System.Drawing.Point(359, 43)
        Me.picEdit2.MenuManager = Me.barManager
        Me.picEdit2.Name = "picEdit2"
        Me.picEdit2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picEdit2.Properties.Appearance.Options.UseFont = True
        Me.picEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picEdit2.Size = New System.Drawing.Size(344, 172)
        Me.picEdit2.StyleController = Me.LayoutControl1
        Me.picEdit2.TabIndex = 47
        '
        'picEdit1
        '
        Me.picEdit1.Location = New System.Drawing.Point(24, 43)
        Me.picEdit1.MenuManager = Me.barManager
        Me.picEdit1.Name = "picEdit1"
        Me.picEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picEdit1.Properties.Appearance.Options.UseFont = True
        Me.picEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picEdit1.Size = New System.Drawing.Size(324, 172)
        Me.picEdit1.StyleController = Me.LayoutControl1
        Me.picEdit1.TabIndex = 46
        '
        'lbPerson3Status
        '
        Me.lbPerson3Status.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson3Status.Location = New System.Drawing.Point(714, 322)
        Me.lbPerson3Status.Name = "lbPerson3Status"
        Me.lbPerson3Status.Size = New System.Drawing.Size(338, 19)
        Me.lbPerson3Status.StyleController = Me.LayoutControl1
        Me.lbPerson3Status.TabIndex = 45
        '
        'lbPerson3CompDeptName
        '
        Me.lbPerson3CompDeptName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson3CompDeptName.Location = New System.Drawing.Point(714, 299)
        Me.lbPerson3CompDeptName.Name = "lbPerson3CompDeptName"
        Me.lbPerson3CompDeptName.Size = New System.Drawing.Size(338, 19)
        Me.lbPerson3CompDeptName.StyleController = Me.LayoutControl1
        Me.lbPerson3CompDeptName.TabIndex = 42
        '
        'lbPerson3Name
        '
        Me.lbPerson3Name.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson3Name.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lbPerson3Name.Location = New System.Drawing.Point(714, 229)
        Me.lbPerson3Name.Name = "lbPerson3Name"
        Me.lbPerson3Name.Size = New System.Drawing.Size(338, 23)
        Me.lbPerson3Name.StyleController = Me.LayoutControl1
        Me.lbPerson3Name.TabIndex = 41
        '
        'lbPerson3EventDateTime
        '
        Me.lbPerson3EventDateTime.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson3EventDateTime.Location = New System.Drawing.Point(714, 345)
        Me.lbPerson3EventDateTime.Name = "lbPerson3EventDateTime"
        Me.lbPerson3EventDateTime.Size = New System.Drawing.Size(338, 19)
        Me.lbPerson3EventDateTime.StyleController = Me.LayoutControl1
        Me.lbPerson3EventDateTime.TabIndex = 37
        '
        'lbPerson2DoorReaderName
        '
        Me.lbPerson2DoorReaderName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson2DoorReaderName.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbPerson2DoorReaderName.Location = New System.Drawing.Point(359, 266)
        Me.lbPerson2DoorReaderName.Name = "lbPerson2DoorReaderName"
        Me.lbPerson2DoorReaderName.Size = New System.Drawing.Size(344, 19)
        Me.lbPerson2DoorReaderName.StyleController = Me.LayoutControl1
        Me.lbPerson2DoorReaderName.TabIndex = 34
        '
        'lbPerson3DoorReaderName
        '
        Me.lbPerson3DoorReaderName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson3DoorReaderName.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbPerson3DoorReaderName.Location = New System.Drawing.Point(714, 266)
        Me.lbPerson3DoorReaderName.Name = "lbPerson3DoorReaderName"
        Me.lbPerson3DoorReaderName.Size = New System.Drawing.Size(338, 19)
        Me.lbPerson3DoorReaderName.StyleController = Me.LayoutControl1
        Me.lbPerson3DoorReaderName.TabIndex = 38
        '
        'lbPerson2Name
        '
        Me.lbPerson2Name.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson2Name.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lbPerson2Name.Location = New System.Drawing.Point(359, 229)
        Me.lbPerson2Name.Name = "lbPerson2Name"
        Me.lbPerson2Name.Size = New System.Drawing.Size(344, 23)
        Me.lbPerson2Name.StyleController = Me.LayoutControl1
        Me.lbPerson2Name.TabIndex = 32
        '
        'lbPerson2EventDateTime
        '
        Me.lbPerson2EventDateTime.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson2EventDateTime.Location = New System.Drawing.Point(359, 345)
        Me.lbPerson2EventDateTime.Name = "lbPerson2EventDateTime"
        Me.lbPerson2EventDateTime.Size = New System.Drawing.Size(344, 19)
        Me.lbPerson2EventDateTime.StyleController = Me.LayoutControl1
        Me.lbPerson2EventDateTime.TabIndex = 31
        '
        'lbPerson2Status
        '
        Me.lbPerson2Status.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson2Status.Location = New System.Drawing.Point(359, 322)
        Me.lbPerson2Status.Name = "lbPerson2Status"
        Me.lbPerson2Status.Size = New System.Drawing.Size(344, 19)
        Me.lbPerson2Status.StyleController = Me.LayoutControl1
        Me.lbPerson2Status.TabIndex = 30
        '
        'lbPerson2CompDeptName
        '
        Me.lbPerson2CompDeptName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson2CompDeptName.Location = New System.Drawing.Point(359, 299)
        Me.lbPerson2CompDeptName.Name = "lbPerson2CompDeptName"
        Me.lbPerson2CompDeptName.Size = New System.Drawing.Size(344, 19)
        Me.lbPerson2CompDeptName.StyleController = Me.LayoutControl1
        Me.lbPerson2CompDeptName.TabIndex = 33
        '
        'lbPerson1Status
        '
        Me.lbPerson1Status.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson1Status.Location = New System.Drawing.Point(24, 322)
        Me.lbPerson1Status.Name = "lbPerson1Status"
        Me.lbPerson1Status.Size = New System.Drawing.Size(324, 19)
        Me.lbPerson1Status.StyleController = Me.LayoutControl1
        Me.lbPerson1Status.TabIndex = 20
        '
        'lbPerson1CompDeptName
        '
        Me.lbPerson1CompDeptName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson1CompDeptName.Location = New System.Drawing.Point(24, 299)
        Me.lbPerson1CompDeptName.Name = "lbPerson1CompDeptName"
        Me.lbPerson1CompDeptName.Size = New System.Drawing.Size(324, 19)
        Me.lbPerson1CompDeptName.StyleController = Me.LayoutControl1
        Me.lbPerson1CompDeptName.TabIndex = 19
        '
        'lbPerson1DoorReaderName
        '
        Me.lbPerson1DoorReaderName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson1DoorReaderName.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbPerson1DoorReaderName.Location = New System.Drawing.Point(24, 266)
        Me.lbPerson1DoorReaderName.Name = "lbPerson1DoorReaderName"
        Me.lbPerson1DoorReaderName.Size = New System.Drawing.Size(324, 19)
        Me.lbPerson1DoorReaderName.StyleController = Me.LayoutControl1
        Me.lbPerson1DoorReaderName.TabIndex = 18
        '
        'lbPerson1EventDateTime
        '
        Me.lbPerson1EventDateTime.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson1EventDateTime.Location = New System.Drawing.Point(24, 345)
        Me.lbPerson1EventDateTime.Name = "lbPerson1EventDateTime"
        Me.lbPerson1EventDateTime.Size = New System.Drawing.Size(324, 19)
        Me.lbPerson1EventDateTime.StyleController = Me.LayoutControl1
        Me.lbPerson1EventDateTime.TabIndex = 17
        '
        'lbPerson1Name
        '
        Me.lbPerson1Name.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPerson1Name.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lbPerson1Name.Location = New System.Drawing.Point(24, 229)
        Me.lbPerson1Name.Name = "lbPerson1Name"
        Me.lbPerson1Name.Size = New System.Drawing.Size(324, 23)
        Me.lbPerson1Name.StyleController = Me.LayoutControl1
        Me.lbPerson1Name.TabIndex = 16
        '
        'grdEventStatus
        '
        Me.grdEventStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEventStatus.Location = New System.Drawing.Point(24, 418)
        Me.grdEventStatus.MainView = Me.gvEventStatus
        Me.grdEventStatus.MenuManager = Me.barManager
        Me.grdEventStatus.Name = "grdEventStatus"
        Me.grdEventStatus.Size = New System.Drawing.Size(1028, 325)
        Me.grdEventStatus.TabIndex = 5
        Me.grdEventStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEventStatus})
        '
        'gvEventStatus
        '
        Me.gvEventStatus.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvEventStatus.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvEventStatus.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvEventStatus.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.DetailTip.Options.UseFont = True
        Me.gvEventStatus.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.Empty.Options.UseFont = True
        Me.gvEventStatus.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.EvenRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvEventStatus.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvEventStatus.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvEventStatus.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvEventStatus.Appearance.FilterPanel.Options.UseFont = True
        Me.gvEventStatus.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvEventStatus.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.FixedLine.Options.UseFont = True
        Me.gvEventStatus.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.FocusedCell.Options.UseFont = True
        Me.gvEventStatus.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.FocusedRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.FooterPanel.Options.UseFont = True
        Me.gvEventStatus.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.GroupButton.Options.UseFont = True
        Me.gvEventStatus.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.GroupFooter.Options.UseFont = True
        Me.gvEventStatus.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvEventStatus.Appearance.GroupPanel.Options.UseFont = True
        Me.gvEventStatus.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvEventStatus.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvEventStatus.Appearance.GroupRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvEventStatus.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.HorzLine.Options.UseFont = True
        Me.gvEventStatus.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.OddRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvEventStatus.Appearance.Preview.Options.UseFont = True
        Me.gvEventStatus.Appearance.Preview.Options.UseForeColor = True
        Me.gvEventStatus.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.Row.Options.UseFont = True
        Me.gvEventStatus.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.RowSeparator.Options.UseFont = True
        Me.gvEventStatus.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.SelectedRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.TopNewRow.Options.UseFont = True
        Me.gvEventStatus.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.VertLine.Options.UseFont = True
        Me.gvEventStatus.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvEventStatus.Appearance.ViewCaption.Options.UseFont = True
        Me.gvEventStatus.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvEventStatus.GridControl = Me.grdEventStatus
        Me.gvEventStatus.Name = "gvEventStatus"
        Me.gvEventStatus.OptionsView.ShowGroupedColumns = True
        '
        'LayoutControlView
        '
        Me.LayoutControlView.CustomizationFormText = "Root"
        Me.LayoutControlView.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlView.GroupBordersVisible = False
        Me.LayoutControlView.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpDetail, Me.grpEvent, Me.SplitterItem5, Me.grpDoorStatus, Me.SplitterItem6, Me.LayoutControlItem3})
        Me.LayoutControlView.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlView.Name = "Root"
        Me.LayoutControlView.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControlView.Text = "Root"
        Me.LayoutControlView.TextVisible = False
        '
        'grpDetail
        '
        Me.grpDetail.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDetail.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpDetail.AppearanceGroup.Options.UseFont = True
        Me.grpDetail.AppearanceGroup.Options.UseForeColor = True
        Me.grpDetail.CustomizationFormText = "LayoutControlGroup6"
        Me.grpDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem11, Me.LayoutControlItem27, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem38, Me.LayoutControlItem35, Me.LayoutControlItem39, Me.LayoutControlItem42, Me.SplitterItem2, Me.SplitterItem8, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem14, Me.LayoutControlItem28, Me.LayoutControlItem34, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9})
        Me.grpDetail.Location = New System.Drawing.Point(0, 0)
        Me.grpDetail.Name = "grpDetail"
        Me.grpDetail.Size = New System.Drawing.Size(1056, 368)
        Me.grpDetail.Text = "Detail"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lbPerson1Name
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(4, 27)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(328, 27)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lbPerson1DoorReaderName
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 223)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(328, 23)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lbPerson1CompDeptName
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(328, 23)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lbPerson1Status
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(328, 23)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.picEdit2
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(335, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(348, 176)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lbPerson2Status
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(335, 279)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(348, 23)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lbPerson2Name
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(335, 186)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(4, 27)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(348, 27)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.lbPerson2CompDeptName
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(335, 256)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(348, 23)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.lbPerson2DoorReaderName
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(335, 223)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(348, 23)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem31"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.picEdit1
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(328, 176)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.picEdit3
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(690, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(342, 176)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.lbPerson3Name
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(690, 186)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(4, 27)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(342, 27)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextToControlDistance = 0
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.lbPerson3DoorReaderName
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(690, 223)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(342, 23)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.lbPerson3CompDeptName
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(690, 256)
        Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(342, 23)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.Text = "LayoutControlItem39"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextToControlDistance = 0
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.lbPerson3Status
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(690, 279)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(342, 23)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.Text = "LayoutControlItem42"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextToControlDistance = 0
        Me.LayoutControlItem42.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem2"
        Me.SplitterItem2.Location = New System.Drawing.Point(328, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(7, 325)
        '
        'SplitterItem8
        '
        Me.SplitterItem8.AllowHotTrack = True
        Me.SplitterItem8.CustomizationFormText = "SplitterItem8"
        Me.SplitterItem8.Location = New System.Drawing.Point(683, 0)
        Me.SplitterItem8.Name = "SplitterItem8"
        Me.SplitterItem8.Size = New System.Drawing.Size(7, 325)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 176)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(328, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(335, 176)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(348, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(690, 176)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(342, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lbPerson1EventDateTime
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 302)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(328, 23)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.lbPerson2EventDateTime
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(335, 302)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(348, 23)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.lbPerson3EventDateTime
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(690, 302)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(4, 23)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(342, 23)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 213)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(328, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(335, 213)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(348, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(690, 213)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(342, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(328, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(335, 246)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(348, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(690, 246)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(342, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpEvent
        '
        Me.grpEvent.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEvent.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpEvent.AppearanceGroup.Options.UseFont = True
        Me.grpEvent.AppearanceGroup.Options.UseForeColor = True
        Me.grpEvent.CustomizationFormText = "LayoutControlGroup2"
        Me.grpEvent.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.grpEvent.Location = New System.Drawing.Point(0, 375)
        Me.grpEvent.Name = "grpEvent"
        Me.grpEvent.Size = New System.Drawing.Size(1056, 372)
        Me.grpEvent.Text = "Events"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdEventStatus
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1032, 329)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem5
        '
        Me.SplitterItem5.AllowHotTrack = True
        Me.SplitterItem5.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem5.Location = New System.Drawing.Point(0, 368)
        Me.SplitterItem5.Name = "SplitterItem5"
        Me.SplitterItem5.Size = New System.Drawing.Size(1056, 7)
        '
        'grpDoorStatus
        '
        Me.grpDoorStatus.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpDoorStatus.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpDoorStatus.AppearanceGroup.Options.UseFont = True
        Me.grpDoorStatus.AppearanceGroup.Options.UseForeColor = True
        Me.grpDoorStatus.CustomizationFormText = "LayoutControlGroup1"
        Me.grpDoorStatus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.grpDoorStatus.Location = New System.Drawing.Point(1063, 0)
        Me.grpDoorStatus.Name = "grpDoorStatus"
        Me.grpDoorStatus.Size = New System.Drawing.Size(298, 711)
        Me.grpDoorStatus.Text = "Door Status"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdDoorStatus
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(274, 668)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem6
        '
        Me.SplitterItem6.AllowHotTrack = True
        Me.SplitterItem6.CustomizationFormText = "SplitterItem6"
        Me.SplitterItem6.Location = New System.Drawing.Point(1056, 0)
        Me.SplitterItem6.Name = "SplitterItem6"
        Me.SplitterItem6.Size = New System.Drawing.Size(7, 747)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cbPauseMonitoring
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(1063, 711)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(148, 36)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(298, 36)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkViewDetailsOn)
        Me.PanelControl1.Controls.Add(Me.lkViewDetailsOff)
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
        'lkViewDetailsOn
        '
        Me.lkViewDetailsOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkViewDetailsOn.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkViewDetailsOn.Location = New System.Drawing.Point(997, 29)
        Me.lkViewDetailsOn.Name = "lkViewDetailsOn"
        Me.lkViewDetailsOn.Size = New System.Drawing.Size(50, 13)
        Me.lkViewDetailsOn.TabIndex = 9
        Me.lkViewDetailsOn.Text = "Details ON"
        Me.lkViewDetailsOn.Visible = False
        '
        'lkViewDetailsOff
        '
        Me.lkViewDetailsOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkViewDetailsOff.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkViewDetailsOff.Location = New System.Drawing.Point(997, 29)
        Me.lkViewDetailsOff.Name = "lkViewDetailsOff"
        Me.lkViewDetailsOff.Size = New System.Drawing.Size(55, 13)
        Me.lkViewDetailsOff.TabIndex = 8
        Me.lkViewDetailsOff.Text = "Details OFF"
        '
        'lkDataRefresh
        '
        Me.lkDataRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkDataRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkDataRefresh.Location = New System.Drawing.Point(1108, 29)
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
        Me.lbViewTitle.Size = New System.Drawing.Size(158, 25)
        Me.lbViewTitle.TabIndex = 4
        Me.lbViewTitle.Text = "Event Monitoring"
        '
        'tmrEventStatus
        '
        Me.tmrEventStatus.Interval = 1000
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 275)
        Me.SplitterItem1.Name = "SplitterItem5"
        Me.SplitterItem1.Size = New System.Drawing.Size(470, 5)
        '
        'SplitterItem4
        '
        Me.SplitterItem4.AllowHotTrack = True
        Me.SplitterItem4.CustomizationFormText = "SplitterItem5"
        Me.SplitterItem4.Location = New System.Drawing.Point(0, 332)
        Me.SplitterItem4.Name = "SplitterItem5"
        Me.SplitterItem4.Size = New System.Drawing.Size(964, 5)
        '
        'tmrCommAndDeviceStatus
        '
        Me.tmrCommAndDeviceStatus.Interval = 1000
        '
        'tmrViewEventMngt
        '
        Me.tmrViewEventMngt.Interval = 60000
        '
        'CalvaLix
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
        Me.Name = "CalvaLix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitoring :: Smart X-Manager"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdDoorStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDoorStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEventStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoorStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
