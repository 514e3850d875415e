Partial Class EvteTro
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvteTro))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lblWizardTitle = New DevExpress.XtraEditors.LabelControl()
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
        Me.bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.LayoutControlWizard = New DevExpress.XtraLayout.LayoutControl()
        Me.lblWarning = New DevExpress.XtraEditors.LabelControl()
        Me.txtOEMCode = New DevExpress.XtraEditors.TextEdit()
        Me.ceNewProtocol = New DevExpress.XtraEditors.CheckEdit()
        Me.cbeDoorControlType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearchDevice = New DevExpress.XtraEditors.SimpleButton()
        Me.btToAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btToRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSetDeviceNetwork = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSetPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtSetWebPort = New DevExpress.XtraEditors.TextEdit()
        Me.lblSearchedDeviceList = New DevExpress.XtraEditors.GroupControl()
        Me.lstSearchedDeviceList = New DevExpress.XtraGrid.GridControl()
        Me.gvSearched = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtSetMACAddress = New DevExpress.XtraEditors.TextEdit()
        Me.chkIPSearch = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSetDeviceType = New DevExpress.XtraEditors.TextEdit()
        Me.txtSetPort = New DevExpress.XtraEditors.TextEdit()
        Me.txtSetGateway = New DevExpress.XtraEditors.TextEdit()
        Me.txtSetSubnetmask = New DevExpress.XtraEditors.TextEdit()
        Me.txtIPSearch = New DevExpress.XtraEditors.TextEdit()
        Me.txtSetIPAddress = New DevExpress.XtraEditors.TextEdit()
        Me.lblSelectedDeviceListToRegister = New DevExpress.XtraEditors.GroupControl()
        Me.lstRegisteredDeviceList1 = New DevExpress.XtraGrid.GridControl()
        Me.gvRegisted1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabStep1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpDeviceInfoSetup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblSetWebPort = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblSetPort = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDeviceType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSetMACAddress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblSetIPAddress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDoorControlType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSetGateway = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSetSubnetmask = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSetPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lbWarning = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider()
        Me.tmrModifiedView = New System.Windows.Forms.Timer()
        Me.tmrUDPReceiveExpire = New System.Windows.Forms.Timer()
        Me.XpDataView1 = New DevExpress.Xpo.XPDataView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlWizard.SuspendLayout()
        CType(Me.txtOEMCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceNewProtocol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDoorControlType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetWebPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSearchedDeviceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblSearchedDeviceList.SuspendLayout()
        CType(Me.lstSearchedDeviceList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSearched, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetMACAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIPSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetGateway.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetSubnetmask.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIPSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetIPAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSelectedDeviceListToRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblSelectedDeviceListToRegister.SuspendLayout()
        CType(Me.lstRegisteredDeviceList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRegisted1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabStep1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDeviceInfoSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetWebPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDeviceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetMACAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetIPAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDoorControlType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetGateway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetSubnetmask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpDataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lblWizardTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1381, 54)
        Me.PanelControl1.TabIndex = 7
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkLogout.Location = New System.Drawing.Point(1234, 31)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(33, 13)
        Me.lkLogout.TabIndex = 6
        Me.lkLogout.Text = "Logout"
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(1314, 31)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 5
        Me.lkExit.Text = "Close"
        '
        'lblWizardTitle
        '
        Me.lblWizardTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lblWizardTitle.Location = New System.Drawing.Point(14, 13)
        Me.lblWizardTitle.Name = "lblWizardTitle"
        Me.lblWizardTitle.Size = New System.Drawing.Size(113, 25)
        Me.lblWizardTitle.TabIndex = 4
        Me.lblWizardTitle.Text = "Quick Setup"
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
        Me.iOpen.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.O Or System.Windows.Forms.Keys.Control)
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
        Me.iUndo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Z Or System.Windows.Forms.Keys.Control)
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
        Me.iCut.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.X Or System.Windows.Forms.Keys.Control)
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
        Me.iCopy.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.C Or System.Windows.Forms.Keys.Control)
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
        Me.iPaste.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.V Or System.Windows.Forms.Keys.Control)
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
        Me.iSelectAll.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.A Or System.Windows.Forms.Keys.Control)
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
        Me.iFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F Or System.Windows.Forms.Keys.Control)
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
        Me.iReplace.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.H Or System.Windows.Forms.Keys.Control)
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
        Me.iBold.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.B Or System.Windows.Forms.Keys.Control)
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
        Me.iItalic.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.I Or System.Windows.Forms.Keys.Control)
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
        Me.iUnderline.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.U Or System.Windows.Forms.Keys.Control)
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
        Me.iAlignLeft.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.L Or System.Windows.Forms.Keys.Control)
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
        Me.iCenter.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.E Or System.Windows.Forms.Keys.Control)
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
        Me.iAlignRight.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.R Or System.Windows.Forms.Keys.Control)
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
        'bar1
        '
        Me.bar1.BarName = "MainMenu"
        Me.bar1.DockCol = 0
        Me.bar1.DockRow = 0
        Me.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar1.OptionsBar.DrawDragBorder = False
        Me.bar1.OptionsBar.MultiLine = True
        Me.bar1.OptionsBar.UseWholeRow = True
        Me.bar1.Text = "MainMenu"
        '
        'Bar2
        '
        Me.Bar2.BarName = "MainMenu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "MainMenu"
        '
        'Bar3
        '
        Me.Bar3.BarName = "MainMenu"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "MainMenu"
        '
        'LayoutControlWizard
        '
        Me.LayoutControlWizard.Controls.Add(Me.lblWarning)
        Me.LayoutControlWizard.Controls.Add(Me.txtOEMCode)
        Me.LayoutControlWizard.Controls.Add(Me.ceNewProtocol)
        Me.LayoutControlWizard.Controls.Add(Me.cbeDoorControlType)
        Me.LayoutControlWizard.Controls.Add(Me.btSave)
        Me.LayoutControlWizard.Controls.Add(Me.btnSearchDevice)
        Me.LayoutControlWizard.Controls.Add(Me.btToAdd)
        Me.LayoutControlWizard.Controls.Add(Me.btToRemove)
        Me.LayoutControlWizard.Controls.Add(Me.btnSetDeviceNetwork)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetPassword)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetWebPort)
        Me.LayoutControlWizard.Controls.Add(Me.lblSearchedDeviceList)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetMACAddress)
        Me.LayoutControlWizard.Controls.Add(Me.chkIPSearch)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetDeviceType)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetPort)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetGateway)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetSubnetmask)
        Me.LayoutControlWizard.Controls.Add(Me.txtIPSearch)
        Me.LayoutControlWizard.Controls.Add(Me.txtSetIPAddress)
        Me.LayoutControlWizard.Controls.Add(Me.lblSelectedDeviceListToRegister)
        Me.LayoutControlWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlWizard.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlWizard.Name = "LayoutControlWizard"
        Me.LayoutControlWizard.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1218, 0, 489, 512)
        Me.LayoutControlWizard.Root = Me.LayoutControlGroup
        Me.LayoutControlWizard.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControlWizard.TabIndex = 62
        Me.LayoutControlWizard.Text = "LayoutControl1"
        '
        'lblWarning
        '
        Me.lblWarning.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblWarning.Location = New System.Drawing.Point(274, 723)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(1083, 20)
        Me.lblWarning.StyleController = Me.LayoutControlWizard
        Me.lblWarning.TabIndex = 71
        Me.lblWarning.Text = "* 주의! 컨트롤러를 교체하여 네트워크 정보 설정하는 경우에는 '저장'하지 않고 '네크워크 정보 변경'만 하면 됩" & _
            "니다."
        Me.lblWarning.Visible = False
        '
        'txtOEMCode
        '
        Me.txtOEMCode.Location = New System.Drawing.Point(968, 406)
        Me.txtOEMCode.MenuManager = Me.barManager
        Me.txtOEMCode.Name = "txtOEMCode"
        Me.txtOEMCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOEMCode.Properties.Appearance.Options.UseFont = True
        Me.txtOEMCode.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOEMCode.Size = New System.Drawing.Size(80, 20)
        Me.txtOEMCode.StyleController = Me.LayoutControlWizard
        Me.txtOEMCode.TabIndex = 67
        '
        'ceNewProtocol
        '
        Me.ceNewProtocol.Location = New System.Drawing.Point(1052, 406)
        Me.ceNewProtocol.MenuManager = Me.barManager
        Me.ceNewProtocol.Name = "ceNewProtocol"
        Me.ceNewProtocol.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceNewProtocol.Properties.Appearance.Options.UseFont = True
        Me.ceNewProtocol.Properties.Caption = "NewProtocol"
        Me.ceNewProtocol.Size = New System.Drawing.Size(83, 19)
        Me.ceNewProtocol.StyleController = Me.LayoutControlWizard
        Me.ceNewProtocol.TabIndex = 70
        '
        'cbeDoorControlType
        '
        Me.cbeDoorControlType.Location = New System.Drawing.Point(127, 406)
        Me.cbeDoorControlType.MenuManager = Me.barManager
        Me.cbeDoorControlType.Name = "cbeDoorControlType"
        Me.cbeDoorControlType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDoorControlType.Properties.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.cbeDoorControlType.Properties.Appearance.Options.UseFont = True
        Me.cbeDoorControlType.Properties.Appearance.Options.UseForeColor = True
        Me.cbeDoorControlType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeDoorControlType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeDoorControlType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDoorControlType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeDoorControlType.Size = New System.Drawing.Size(266, 20)
        Me.cbeDoorControlType.StyleController = Me.LayoutControlWizard
        Me.cbeDoorControlType.TabIndex = 69
        '
        'btSave
        '
        Me.btSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btSave.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btSave.Appearance.Options.UseFont = True
        Me.btSave.Appearance.Options.UseForeColor = True
        Me.btSave.Location = New System.Drawing.Point(24, 698)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(236, 45)
        Me.btSave.StyleController = Me.LayoutControlWizard
        Me.btSave.TabIndex = 64
        Me.btSave.Text = "Save"
        '
        'btnSearchDevice
        '
        Me.btnSearchDevice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSearchDevice.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btnSearchDevice.Appearance.Options.UseFont = True
        Me.btnSearchDevice.Appearance.Options.UseForeColor = True
        Me.btnSearchDevice.Location = New System.Drawing.Point(24, 24)
        Me.btnSearchDevice.Name = "btnSearchDevice"
        Me.btnSearchDevice.Size = New System.Drawing.Size(236, 45)
        Me.btnSearchDevice.StyleController = Me.LayoutControlWizard
        Me.btnSearchDevice.TabIndex = 7
        Me.btnSearchDevice.Text = "Search Controller"
        '
        'btToAdd
        '
        Me.btToAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btToAdd.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.btToAdd.Appearance.Options.UseFont = True
        Me.btToAdd.Appearance.Options.UseForeColor = True
        Me.btToAdd.Location = New System.Drawing.Point(628, 301)
        Me.btToAdd.Name = "btToAdd"
        Me.btToAdd.Size = New System.Drawing.Size(38, 22)
        Me.btToAdd.StyleController = Me.LayoutControlWizard
        Me.btToAdd.TabIndex = 57
        Me.btToAdd.Text = "▼"
        '
        'btToRemove
        '
        Me.btToRemove.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btToRemove.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btToRemove.Appearance.Options.UseFont = True
        Me.btToRemove.Appearance.Options.UseForeColor = True
        Me.btToRemove.Location = New System.Drawing.Point(680, 301)
        Me.btToRemove.Name = "btToRemove"
        Me.btToRemove.Size = New System.Drawing.Size(40, 22)
        Me.btToRemove.StyleController = Me.LayoutControlWizard
        Me.btToRemove.TabIndex = 63
        Me.btToRemove.Text = "▲"
        '
        'btnSetDeviceNetwork
        '
        Me.btnSetDeviceNetwork.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSetDeviceNetwork.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.btnSetDeviceNetwork.Appearance.Options.UseFont = True
        Me.btnSetDeviceNetwork.Appearance.Options.UseForeColor = True
        Me.btnSetDeviceNetwork.Enabled = False
        Me.btnSetDeviceNetwork.Location = New System.Drawing.Point(1149, 358)
        Me.btnSetDeviceNetwork.Name = "btnSetDeviceNetwork"
        Me.btnSetDeviceNetwork.Size = New System.Drawing.Size(196, 68)
        Me.btnSetDeviceNetwork.StyleController = Me.LayoutControlWizard
        Me.btnSetDeviceNetwork.TabIndex = 63
        Me.btnSetDeviceNetwork.Text = "네트워크 정보 변경"
        '
        'txtSetPassword
        '
        Me.txtSetPassword.EditValue = "12345678"
        Me.txtSetPassword.Location = New System.Drawing.Point(869, 406)
        Me.txtSetPassword.MenuManager = Me.barManager
        Me.txtSetPassword.Name = "txtSetPassword"
        Me.txtSetPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetPassword.Properties.Appearance.Options.UseFont = True
        Me.txtSetPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSetPassword.Size = New System.Drawing.Size(95, 20)
        Me.txtSetPassword.StyleController = Me.LayoutControlWizard
        Me.txtSetPassword.TabIndex = 57
        '
        'txtSetWebPort
        '
        Me.txtSetWebPort.Location = New System.Drawing.Point(869, 382)
        Me.txtSetWebPort.MenuManager = Me.barManager
        Me.txtSetWebPort.Name = "txtSetWebPort"
        Me.txtSetWebPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetWebPort.Properties.Appearance.Options.UseFont = True
        Me.txtSetWebPort.Properties.Mask.EditMask = "d"
        Me.txtSetWebPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSetWebPort.Properties.MaxLength = 6
        Me.txtSetWebPort.Size = New System.Drawing.Size(266, 20)
        Me.txtSetWebPort.StyleController = Me.LayoutControlWizard
        Me.txtSetWebPort.TabIndex = 57
        '
        'lblSearchedDeviceList
        '
        Me.lblSearchedDeviceList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchedDeviceList.Appearance.Options.UseFont = True
        Me.lblSearchedDeviceList.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchedDeviceList.AppearanceCaption.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblSearchedDeviceList.AppearanceCaption.Options.UseFont = True
        Me.lblSearchedDeviceList.AppearanceCaption.Options.UseForeColor = True
        Me.lblSearchedDeviceList.Controls.Add(Me.lstSearchedDeviceList)
        Me.lblSearchedDeviceList.Location = New System.Drawing.Point(24, 73)
        Me.lblSearchedDeviceList.Name = "lblSearchedDeviceList"
        Me.lblSearchedDeviceList.Size = New System.Drawing.Size(1333, 224)
        Me.lblSearchedDeviceList.TabIndex = 63
        Me.lblSearchedDeviceList.Text = "네트워크에 연결된 장비 목록"
        '
        'lstSearchedDeviceList
        '
        Me.lstSearchedDeviceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSearchedDeviceList.Location = New System.Drawing.Point(2, 21)
        Me.lstSearchedDeviceList.MainView = Me.gvSearched
        Me.lstSearchedDeviceList.MenuManager = Me.barManager
        Me.lstSearchedDeviceList.Name = "lstSearchedDeviceList"
        Me.lstSearchedDeviceList.Size = New System.Drawing.Size(1329, 201)
        Me.lstSearchedDeviceList.TabIndex = 57
        Me.lstSearchedDeviceList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSearched})
        '
        'gvSearched
        '
        Me.gvSearched.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvSearched.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvSearched.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvSearched.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.DetailTip.Options.UseFont = True
        Me.gvSearched.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.Empty.Options.UseFont = True
        Me.gvSearched.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.EvenRow.Options.UseFont = True
        Me.gvSearched.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSearched.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvSearched.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvSearched.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvSearched.Appearance.FilterPanel.Options.UseFont = True
        Me.gvSearched.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvSearched.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.FixedLine.Options.UseFont = True
        Me.gvSearched.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.FocusedCell.Options.UseFont = True
        Me.gvSearched.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.FocusedRow.Options.UseFont = True
        Me.gvSearched.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.FooterPanel.Options.UseFont = True
        Me.gvSearched.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.GroupButton.Options.UseFont = True
        Me.gvSearched.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.GroupFooter.Options.UseFont = True
        Me.gvSearched.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvSearched.Appearance.GroupPanel.Options.UseFont = True
        Me.gvSearched.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvSearched.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvSearched.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvSearched.Appearance.GroupRow.Options.UseFont = True
        Me.gvSearched.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvSearched.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvSearched.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvSearched.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.HorzLine.Options.UseFont = True
        Me.gvSearched.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.OddRow.Options.UseFont = True
        Me.gvSearched.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvSearched.Appearance.Preview.Options.UseFont = True
        Me.gvSearched.Appearance.Preview.Options.UseForeColor = True
        Me.gvSearched.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.Row.Options.UseFont = True
        Me.gvSearched.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.RowSeparator.Options.UseFont = True
        Me.gvSearched.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.SelectedRow.Options.UseFont = True
        Me.gvSearched.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.TopNewRow.Options.UseFont = True
        Me.gvSearched.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.VertLine.Options.UseFont = True
        Me.gvSearched.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvSearched.Appearance.ViewCaption.Options.UseFont = True
        Me.gvSearched.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvSearched.GridControl = Me.lstSearchedDeviceList
        Me.gvSearched.Name = "gvSearched"
        Me.gvSearched.OptionsBehavior.Editable = False
        Me.gvSearched.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvSearched.OptionsView.ShowGroupPanel = False
        '
        'txtSetMACAddress
        '
        Me.txtSetMACAddress.EditValue = ""
        Me.txtSetMACAddress.Location = New System.Drawing.Point(127, 382)
        Me.txtSetMACAddress.Name = "txtSetMACAddress"
        Me.txtSetMACAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetMACAddress.Properties.Appearance.Options.UseFont = True
        Me.txtSetMACAddress.Properties.Mask.EditMask = "HH:HH:HH:HH:HH:HH"
        Me.txtSetMACAddress.Properties.ReadOnly = True
        Me.txtSetMACAddress.Size = New System.Drawing.Size(266, 20)
        Me.txtSetMACAddress.StyleController = Me.LayoutControlWizard
        Me.txtSetMACAddress.TabIndex = 57
        '
        'chkIPSearch
        '
        Me.chkIPSearch.AutoSizeInLayoutControl = True
        Me.chkIPSearch.Location = New System.Drawing.Point(264, 48)
        Me.chkIPSearch.Name = "chkIPSearch"
        Me.chkIPSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIPSearch.Properties.Appearance.Options.UseFont = True
        Me.chkIPSearch.Properties.AutoWidth = True
        Me.chkIPSearch.Properties.Caption = "Direct IP Address"
        Me.chkIPSearch.Size = New System.Drawing.Size(105, 19)
        Me.chkIPSearch.StyleController = Me.LayoutControlWizard
        Me.chkIPSearch.TabIndex = 63
        Me.chkIPSearch.Visible = False
        '
        'txtSetDeviceType
        '
        Me.txtSetDeviceType.Location = New System.Drawing.Point(127, 358)
        Me.txtSetDeviceType.Name = "txtSetDeviceType"
        Me.txtSetDeviceType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetDeviceType.Properties.Appearance.Options.UseFont = True
        Me.txtSetDeviceType.Properties.ReadOnly = True
        Me.txtSetDeviceType.Size = New System.Drawing.Size(266, 20)
        Me.txtSetDeviceType.StyleController = Me.LayoutControlWizard
        Me.txtSetDeviceType.TabIndex = 57
        '
        'txtSetPort
        '
        Me.txtSetPort.Location = New System.Drawing.Point(869, 358)
        Me.txtSetPort.Name = "txtSetPort"
        Me.txtSetPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetPort.Properties.Appearance.Options.UseFont = True
        Me.txtSetPort.Properties.Mask.EditMask = "d"
        Me.txtSetPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSetPort.Properties.MaxLength = 6
        Me.txtSetPort.Size = New System.Drawing.Size(266, 20)
        Me.txtSetPort.StyleController = Me.LayoutControlWizard
        Me.txtSetPort.TabIndex = 63
        '
        'txtSetGateway
        '
        Me.txtSetGateway.Location = New System.Drawing.Point(498, 382)
        Me.txtSetGateway.Name = "txtSetGateway"
        Me.txtSetGateway.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetGateway.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtSetGateway.Properties.Appearance.Options.UseFont = True
        Me.txtSetGateway.Properties.Appearance.Options.UseForeColor = True
        Me.txtSetGateway.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(2" & _
            "5[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtSetGateway.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSetGateway.Size = New System.Drawing.Size(266, 20)
        Me.txtSetGateway.StyleController = Me.LayoutControlWizard
        Me.txtSetGateway.TabIndex = 57
        '
        'txtSetSubnetmask
        '
        Me.txtSetSubnetmask.EditValue = ""
        Me.txtSetSubnetmask.Location = New System.Drawing.Point(498, 406)
        Me.txtSetSubnetmask.Name = "txtSetSubnetmask"
        Me.txtSetSubnetmask.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetSubnetmask.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtSetSubnetmask.Properties.Appearance.Options.UseFont = True
        Me.txtSetSubnetmask.Properties.Appearance.Options.UseForeColor = True
        Me.txtSetSubnetmask.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(2" & _
            "5[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtSetSubnetmask.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSetSubnetmask.Size = New System.Drawing.Size(266, 20)
        Me.txtSetSubnetmask.StyleController = Me.LayoutControlWizard
        Me.txtSetSubnetmask.TabIndex = 63
        '
        'txtIPSearch
        '
        Me.txtIPSearch.EditValue = ""
        Me.txtIPSearch.Enabled = False
        Me.txtIPSearch.Location = New System.Drawing.Point(373, 48)
        Me.txtIPSearch.Name = "txtIPSearch"
        Me.txtIPSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPSearch.Properties.Appearance.Options.UseFont = True
        Me.txtIPSearch.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(2" & _
            "5[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtIPSearch.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtIPSearch.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtIPSearch.Size = New System.Drawing.Size(107, 20)
        Me.txtIPSearch.StyleController = Me.LayoutControlWizard
        Me.txtIPSearch.TabIndex = 63
        Me.txtIPSearch.Visible = False
        '
        'txtSetIPAddress
        '
        Me.txtSetIPAddress.EditValue = ""
        Me.txtSetIPAddress.Location = New System.Drawing.Point(498, 358)
        Me.txtSetIPAddress.Name = "txtSetIPAddress"
        Me.txtSetIPAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetIPAddress.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtSetIPAddress.Properties.Appearance.Options.UseFont = True
        Me.txtSetIPAddress.Properties.Appearance.Options.UseForeColor = True
        Me.txtSetIPAddress.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(2" & _
            "5[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtSetIPAddress.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSetIPAddress.Size = New System.Drawing.Size(266, 20)
        Me.txtSetIPAddress.StyleController = Me.LayoutControlWizard
        Me.txtSetIPAddress.TabIndex = 63
        '
        'lblSelectedDeviceListToRegister
        '
        Me.lblSelectedDeviceListToRegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedDeviceListToRegister.Appearance.Options.UseFont = True
        Me.lblSelectedDeviceListToRegister.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedDeviceListToRegister.AppearanceCaption.ForeColor = System.Drawing.Color.SkyBlue
        Me.lblSelectedDeviceListToRegister.AppearanceCaption.Options.UseFont = True
        Me.lblSelectedDeviceListToRegister.AppearanceCaption.Options.UseForeColor = True
        Me.lblSelectedDeviceListToRegister.Controls.Add(Me.lstRegisteredDeviceList1)
        Me.lblSelectedDeviceListToRegister.Location = New System.Drawing.Point(24, 442)
        Me.lblSelectedDeviceListToRegister.Name = "lblSelectedDeviceListToRegister"
        Me.lblSelectedDeviceListToRegister.Size = New System.Drawing.Size(1333, 252)
        Me.lblSelectedDeviceListToRegister.TabIndex = 63
        Me.lblSelectedDeviceListToRegister.Text = "사용자가 등록할 장비 목록"
        '
        'lstRegisteredDeviceList1
        '
        Me.lstRegisteredDeviceList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRegisteredDeviceList1.Location = New System.Drawing.Point(2, 21)
        Me.lstRegisteredDeviceList1.MainView = Me.gvRegisted1
        Me.lstRegisteredDeviceList1.MenuManager = Me.barManager
        Me.lstRegisteredDeviceList1.Name = "lstRegisteredDeviceList1"
        Me.lstRegisteredDeviceList1.Size = New System.Drawing.Size(1329, 229)
        Me.lstRegisteredDeviceList1.TabIndex = 57
        Me.lstRegisteredDeviceList1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRegisted1})
        '
        'gvRegisted1
        '
        Me.gvRegisted1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvRegisted1.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvRegisted1.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvRegisted1.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.DetailTip.Options.UseFont = True
        Me.gvRegisted1.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.Empty.Options.UseFont = True
        Me.gvRegisted1.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.EvenRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvRegisted1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvRegisted1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvRegisted1.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvRegisted1.Appearance.FilterPanel.Options.UseFont = True
        Me.gvRegisted1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvRegisted1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.FixedLine.Options.UseFont = True
        Me.gvRegisted1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.FocusedCell.Options.UseFont = True
        Me.gvRegisted1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.FocusedRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.FooterPanel.Options.UseFont = True
        Me.gvRegisted1.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.GroupButton.Options.UseFont = True
        Me.gvRegisted1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.GroupFooter.Options.UseFont = True
        Me.gvRegisted1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvRegisted1.Appearance.GroupPanel.Options.UseFont = True
        Me.gvRegisted1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvRegisted1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvRegisted1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvRegisted1.Appearance.GroupRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvRegisted1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRegisted1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.HorzLine.Options.UseFont = True
        Me.gvRegisted1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.OddRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvRegisted1.Appearance.Preview.Options.UseFont = True
        Me.gvRegisted1.Appearance.Preview.Options.UseForeColor = True
        Me.gvRegisted1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.Row.Options.UseFont = True
        Me.gvRegisted1.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.RowSeparator.Options.UseFont = True
        Me.gvRegisted1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.SelectedRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.TopNewRow.Options.UseFont = True
        Me.gvRegisted1.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.VertLine.Options.UseFont = True
        Me.gvRegisted1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvRegisted1.Appearance.ViewCaption.Options.UseFont = True
        Me.gvRegisted1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvRegisted1.GridControl = Me.lstRegisteredDeviceList1
        Me.gvRegisted1.Name = "gvRegisted1"
        Me.gvRegisted1.OptionsBehavior.Editable = False
        Me.gvRegisted1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvRegisted1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabStep1})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1381, 767)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'TabStep1
        '
        Me.TabStep1.CustomizationFormText = "LayoutControlGroup2"
        Me.TabStep1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem15, Me.LayoutControlItem19, Me.LayoutControlItem17, Me.EmptySpaceItem1, Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem20, Me.EmptySpaceItem6, Me.EmptySpaceItem20, Me.EmptySpaceItem4, Me.LayoutControlItem18, Me.grpDeviceInfoSetup, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.lbWarning, Me.EmptySpaceItem5})
        Me.TabStep1.Location = New System.Drawing.Point(0, 0)
        Me.TabStep1.Name = "TabStep1"
        Me.TabStep1.Size = New System.Drawing.Size(1361, 747)
        Me.TabStep1.Text = "Device Network Search"
        Me.TabStep1.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(700, 277)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 26)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(637, 26)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btToRemove
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(656, 277)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(26, 26)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtIPSearch
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(349, 24)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(111, 0)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(111, 25)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(111, 25)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(460, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(877, 49)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkIPSearch
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(240, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(109, 25)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnSearchDevice
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(240, 49)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(240, 49)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 49)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btToAdd
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(604, 277)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(26, 26)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(646, 277)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(220, 24)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 277)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(604, 26)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.lblSearchedDeviceList
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 49)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1337, 228)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'grpDeviceInfoSetup
        '
        Me.grpDeviceInfoSetup.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDeviceInfoSetup.AppearanceGroup.ForeColor = System.Drawing.Color.SkyBlue
        Me.grpDeviceInfoSetup.AppearanceGroup.Options.UseFont = True
        Me.grpDeviceInfoSetup.AppearanceGroup.Options.UseForeColor = True
        Me.grpDeviceInfoSetup.CustomizationFormText = "LayoutControlGroup5"
        Me.grpDeviceInfoSetup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblSetWebPort, Me.LayoutControlItem13, Me.EmptySpaceItem19, Me.EmptySpaceItem9, Me.lblSetPort, Me.lblDeviceType, Me.lblSetMACAddress, Me.EmptySpaceItem3, Me.lblSetIPAddress, Me.lblDoorControlType, Me.lblSetGateway, Me.lblSetSubnetmask, Me.lblSetPassword, Me.LayoutControlItem3, Me.LayoutControlItem2})
        Me.grpDeviceInfoSetup.Location = New System.Drawing.Point(0, 303)
        Me.grpDeviceInfoSetup.Name = "grpDeviceInfoSetup"
        Me.grpDeviceInfoSetup.Size = New System.Drawing.Size(1337, 115)
        Me.grpDeviceInfoSetup.Text = "Device Info. Setup"
        '
        'lblSetWebPort
        '
        Me.lblSetWebPort.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetWebPort.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetWebPort.Control = Me.txtSetWebPort
        Me.lblSetWebPort.CustomizationFormText = "LayoutControlItem11"
        Me.lblSetWebPort.Location = New System.Drawing.Point(742, 24)
        Me.lblSetWebPort.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetWebPort.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetWebPort.Name = "lblSetWebPort"
        Me.lblSetWebPort.Size = New System.Drawing.Size(361, 24)
        Me.lblSetWebPort.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetWebPort.Text = "Web Port:"
        Me.lblSetWebPort.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnSetDeviceNetwork
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(1113, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(109, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(200, 72)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(361, 0)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(1103, 0)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblSetPort
        '
        Me.lblSetPort.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPort.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetPort.Control = Me.txtSetPort
        Me.lblSetPort.CustomizationFormText = "LayoutControlItem8"
        Me.lblSetPort.Location = New System.Drawing.Point(742, 0)
        Me.lblSetPort.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetPort.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetPort.Name = "lblSetPort"
        Me.lblSetPort.Size = New System.Drawing.Size(361, 24)
        Me.lblSetPort.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetPort.Text = "Port:"
        Me.lblSetPort.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblDeviceType
        '
        Me.lblDeviceType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceType.AppearanceItemCaption.Options.UseFont = True
        Me.lblDeviceType.Control = Me.txtSetDeviceType
        Me.lblDeviceType.CustomizationFormText = "LayoutControlItem9"
        Me.lblDeviceType.Location = New System.Drawing.Point(0, 0)
        Me.lblDeviceType.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblDeviceType.MinSize = New System.Drawing.Size(160, 24)
        Me.lblDeviceType.Name = "lblDeviceType"
        Me.lblDeviceType.Size = New System.Drawing.Size(361, 24)
        Me.lblDeviceType.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblDeviceType.Text = "Device Type:"
        Me.lblDeviceType.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblSetMACAddress
        '
        Me.lblSetMACAddress.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetMACAddress.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetMACAddress.Control = Me.txtSetMACAddress
        Me.lblSetMACAddress.CustomizationFormText = "LayoutControlItem10"
        Me.lblSetMACAddress.Location = New System.Drawing.Point(0, 24)
        Me.lblSetMACAddress.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetMACAddress.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetMACAddress.Name = "lblSetMACAddress"
        Me.lblSetMACAddress.Size = New System.Drawing.Size(361, 24)
        Me.lblSetMACAddress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetMACAddress.Text = "MAC Address:"
        Me.lblSetMACAddress.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(732, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblSetIPAddress
        '
        Me.lblSetIPAddress.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetIPAddress.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetIPAddress.Control = Me.txtSetIPAddress
        Me.lblSetIPAddress.CustomizationFormText = "LayoutControlItem5"
        Me.lblSetIPAddress.Location = New System.Drawing.Point(371, 0)
        Me.lblSetIPAddress.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetIPAddress.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetIPAddress.Name = "lblSetIPAddress"
        Me.lblSetIPAddress.Size = New System.Drawing.Size(361, 24)
        Me.lblSetIPAddress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetIPAddress.Text = "IP Address:"
        Me.lblSetIPAddress.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblDoorControlType
        '
        Me.lblDoorControlType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorControlType.AppearanceItemCaption.Options.UseFont = True
        Me.lblDoorControlType.Control = Me.cbeDoorControlType
        Me.lblDoorControlType.CustomizationFormText = "lblDoorControlType"
        Me.lblDoorControlType.Location = New System.Drawing.Point(0, 48)
        Me.lblDoorControlType.Name = "lblDoorControlType"
        Me.lblDoorControlType.Size = New System.Drawing.Size(361, 24)
        Me.lblDoorControlType.Text = "Door Control Type"
        Me.lblDoorControlType.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblSetGateway
        '
        Me.lblSetGateway.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetGateway.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetGateway.Control = Me.txtSetGateway
        Me.lblSetGateway.CustomizationFormText = "LayoutControlItem7"
        Me.lblSetGateway.Location = New System.Drawing.Point(371, 24)
        Me.lblSetGateway.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetGateway.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetGateway.Name = "lblSetGateway"
        Me.lblSetGateway.Size = New System.Drawing.Size(361, 24)
        Me.lblSetGateway.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetGateway.Text = "Gateway:"
        Me.lblSetGateway.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblSetSubnetmask
        '
        Me.lblSetSubnetmask.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetSubnetmask.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetSubnetmask.Control = Me.txtSetSubnetmask
        Me.lblSetSubnetmask.CustomizationFormText = "LayoutControlItem6"
        Me.lblSetSubnetmask.Location = New System.Drawing.Point(371, 48)
        Me.lblSetSubnetmask.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetSubnetmask.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetSubnetmask.Name = "lblSetSubnetmask"
        Me.lblSetSubnetmask.Size = New System.Drawing.Size(361, 24)
        Me.lblSetSubnetmask.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetSubnetmask.Text = "Subnet Mask:"
        Me.lblSetSubnetmask.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblSetPassword
        '
        Me.lblSetPassword.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPassword.AppearanceItemCaption.Options.UseFont = True
        Me.lblSetPassword.Control = Me.txtSetPassword
        Me.lblSetPassword.CustomizationFormText = "LayoutControlItem12"
        Me.lblSetPassword.Location = New System.Drawing.Point(742, 48)
        Me.lblSetPassword.MaxSize = New System.Drawing.Size(0, 24)
        Me.lblSetPassword.MinSize = New System.Drawing.Size(160, 24)
        Me.lblSetPassword.Name = "lblSetPassword"
        Me.lblSetPassword.Size = New System.Drawing.Size(190, 24)
        Me.lblSetPassword.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSetPassword.Text = "Password:"
        Me.lblSetPassword.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtOEMCode
        Me.LayoutControlItem3.CustomizationFormText = "OEM Code:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(932, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem3.Text = "OEM Code:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ceNewProtocol
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(1016, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblSelectedDeviceListToRegister
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 418)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1337, 256)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btSave
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 674)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(240, 49)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(240, 49)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 49)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(240, 674)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1097, 25)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbWarning
        '
        Me.lbWarning.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbWarning.AppearanceItemCaption.Options.UseFont = True
        Me.lbWarning.Control = Me.lblWarning
        Me.lbWarning.CustomizationFormText = "lbWarning"
        Me.lbWarning.Location = New System.Drawing.Point(250, 699)
        Me.lbWarning.MinSize = New System.Drawing.Size(70, 17)
        Me.lbWarning.Name = "lbWarning"
        Me.lbWarning.Size = New System.Drawing.Size(1087, 24)
        Me.lbWarning.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbWarning.Text = "lbWarning"
        Me.lbWarning.TextSize = New System.Drawing.Size(0, 0)
        Me.lbWarning.TextToControlDistance = 0
        Me.lbWarning.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(240, 699)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'tmrModifiedView
        '
        Me.tmrModifiedView.Interval = 10
        '
        'EvteTro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1381, 821)
        Me.Controls.Add(Me.LayoutControlWizard)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControl3)
        Me.Controls.Add(Me.barDockControl4)
        Me.Controls.Add(Me.barDockControl2)
        Me.Controls.Add(Me.barDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EvteTro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Setup :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlWizard.ResumeLayout(False)
        CType(Me.txtOEMCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceNewProtocol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeDoorControlType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetWebPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSearchedDeviceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblSearchedDeviceList.ResumeLayout(False)
        CType(Me.lstSearchedDeviceList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSearched, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetMACAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIPSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetGateway.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetSubnetmask.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIPSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetIPAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSelectedDeviceListToRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblSelectedDeviceListToRegister.ResumeLayout(False)
        CType(Me.lstRegisteredDeviceList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRegisted1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabStep1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDeviceInfoSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetWebPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDeviceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetMACAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetIPAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDoorControlType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetGateway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetSubnetmask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpDataView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
