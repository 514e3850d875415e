Partial Class DrameZa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaration"
    Private WithEvents barManager As DevExpress.XtraBars.BarManager
    Private WithEvents mFile As DevExpress.XtraBars.BarSubItem
    Private WithEvents iNew As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iOpen As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iClose As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iSave As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iSaveAs As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iPrint As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iExit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents mEdit As DevExpress.XtraBars.BarSubItem
    Private WithEvents iUndo As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iCut As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iCopy As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iPaste As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iClear As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iSelectAll As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iFind As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iReplace As DevExpress.XtraBars.BarButtonItem
    Private WithEvents mFormat As DevExpress.XtraBars.BarSubItem
    Private WithEvents iFont As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iFontColor As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iBullets As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iProtected As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iToolBars As DevExpress.XtraBars.BarToolbarsListItem
    Private WithEvents mHelp As DevExpress.XtraBars.BarSubItem
    Private WithEvents iWeb As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iAbout As DevExpress.XtraBars.BarButtonItem
    Private WithEvents barDockControl1 As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControl2 As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControl3 As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControl4 As DevExpress.XtraBars.BarDockControl
    Private WithEvents iBold As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iItalic As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iUnderline As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iAlignLeft As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iCenter As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iAlignRight As DevExpress.XtraBars.BarButtonItem
    Private WithEvents iEdit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents sPosition As DevExpress.XtraBars.BarStaticItem
    Private WithEvents sModifier As DevExpress.XtraBars.BarStaticItem
    Private WithEvents sDocName As DevExpress.XtraBars.BarStaticItem
    Private WithEvents iPaintStyle As DevExpress.XtraBars.BarSubItem
    Private WithEvents ipsDefault As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ipsWXP As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ipsOXP As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ipsO2K As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ipsO3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpConnectionStatus As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpCommunicationLog As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gdCommStatus As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCommStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gdCommLog As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCommLog As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkLogout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrCommStatus As System.Windows.Forms.Timer
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btRestart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabFunction As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabCommunication As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btEvtMo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btMngtTool As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btDvcInfoMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btQckDvcInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btTimeAtt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btCardHolderMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btGraphicMap As DevExpress.XtraEditors.SimpleButton

#End Region

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lbTitle = New DevExpress.XtraEditors.LabelControl
        Me.lkLogout = New DevExpress.XtraEditors.LabelControl
        Me.lkExit = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.tabFunction = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tabCommunication = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.grpConnectionStatus = New DevExpress.XtraLayout.LayoutControlGroup
        Me.grpCommunicationLog = New DevExpress.XtraLayout.LayoutControlGroup
        Me.btEvtMo = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btDeviceMoCon = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btGraphicMap = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btReport = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btCardHolderMngt = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btTimeAtt = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btDvcInfoMngt = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btQckDvcInfo = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btMngtTool = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btVideoManagement = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.gdCommStatus = New DevExpress.XtraGrid.GridControl
        Me.gvCommStatus = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btRestart = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.gdCommLog = New DevExpress.XtraGrid.GridControl
        Me.gvCommLog = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.btClear = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.picCompanyLogo = New DevExpress.XtraEditors.PictureEdit
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lbCopyRight = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.tmrCommStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUDP = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDateTimeSync = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSIIntegration = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFireUnlock = New System.Windows.Forms.Timer(Me.components)
        Me.tmrInputRelationOP = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lbTitle)
        Me.PanelControl1.Controls.Add(Me.lkLogout)
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(860, 56)
        Me.PanelControl1.TabIndex = 0
        '
        'lbTitle
        '
        Me.lbTitle.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbTitle.Location = New System.Drawing.Point(12, 16)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(560, 24)
        Me.lbTitle.TabIndex = 0
        '
        'lkLogout
        '
        Me.lkLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkLogout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lkLogout.Location = New System.Drawing.Point(680, 20)
        Me.lkLogout.Name = "lkLogout"
        Me.lkLogout.Size = New System.Drawing.Size(80, 16)
        Me.lkLogout.TabIndex = 1
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lkExit.Location = New System.Drawing.Point(770, 20)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(80, 16)
        Me.lkExit.TabIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btEvtMo)
        Me.LayoutControl1.Controls.Add(Me.btDeviceMoCon)
        Me.LayoutControl1.Controls.Add(Me.btGraphicMap)
        Me.LayoutControl1.Controls.Add(Me.btReport)
        Me.LayoutControl1.Controls.Add(Me.btCardHolderMngt)
        Me.LayoutControl1.Controls.Add(Me.btTimeAtt)
        Me.LayoutControl1.Controls.Add(Me.btDvcInfoMngt)
        Me.LayoutControl1.Controls.Add(Me.btQckDvcInfo)
        Me.LayoutControl1.Controls.Add(Me.btMngtTool)
        Me.LayoutControl1.Controls.Add(Me.btVideoManagement)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.gdCommStatus)
        Me.LayoutControl1.Controls.Add(Me.btRestart)
        Me.LayoutControl1.Controls.Add(Me.gdCommLog)
        Me.LayoutControl1.Controls.Add(Me.btClear)
        Me.LayoutControl1.Controls.Add(Me.picCompanyLogo)
        Me.LayoutControl1.Controls.Add(Me.lbCopyRight)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(860, 584)
        Me.LayoutControl1.TabIndex = 1
        '
        'btEvtMo
        '
        Me.btEvtMo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btEvtMo.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btEvtMo.Location = New System.Drawing.Point(12, 44)
        Me.btEvtMo.Name = "btEvtMo"
        Me.btEvtMo.Size = New System.Drawing.Size(266, 100)
        Me.btEvtMo.TabIndex = 0
        '
        'btDeviceMoCon
        '
        Me.btDeviceMoCon.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btDeviceMoCon.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btDeviceMoCon.Location = New System.Drawing.Point(288, 44)
        Me.btDeviceMoCon.Name = "btDeviceMoCon"
        Me.btDeviceMoCon.Size = New System.Drawing.Size(266, 100)
        Me.btDeviceMoCon.TabIndex = 1
        '
        'btGraphicMap
        '
        Me.btGraphicMap.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btGraphicMap.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btGraphicMap.Location = New System.Drawing.Point(564, 44)
        Me.btGraphicMap.Name = "btGraphicMap"
        Me.btGraphicMap.Size = New System.Drawing.Size(266, 100)
        Me.btGraphicMap.TabIndex = 2
        '
        'btReport
        '
        Me.btReport.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btReport.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btReport.Location = New System.Drawing.Point(12, 154)
        Me.btReport.Name = "btReport"
        Me.btReport.Size = New System.Drawing.Size(266, 100)
        Me.btReport.TabIndex = 3
        '
        'btCardHolderMngt
        '
        Me.btCardHolderMngt.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btCardHolderMngt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btCardHolderMngt.Location = New System.Drawing.Point(288, 154)
        Me.btCardHolderMngt.Name = "btCardHolderMngt"
        Me.btCardHolderMngt.Size = New System.Drawing.Size(266, 100)
        Me.btCardHolderMngt.TabIndex = 4
        '
        'btTimeAtt
        '
        Me.btTimeAtt.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btTimeAtt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btTimeAtt.Location = New System.Drawing.Point(564, 154)
        Me.btTimeAtt.Name = "btTimeAtt"
        Me.btTimeAtt.Size = New System.Drawing.Size(266, 100)
        Me.btTimeAtt.TabIndex = 5
        '
        'btDvcInfoMngt
        '
        Me.btDvcInfoMngt.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btDvcInfoMngt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btDvcInfoMngt.Location = New System.Drawing.Point(12, 264)
        Me.btDvcInfoMngt.Name = "btDvcInfoMngt"
        Me.btDvcInfoMngt.Size = New System.Drawing.Size(266, 100)
        Me.btDvcInfoMngt.TabIndex = 6
        '
        'btQckDvcInfo
        '
        Me.btQckDvcInfo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btQckDvcInfo.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btQckDvcInfo.Location = New System.Drawing.Point(288, 264)
        Me.btQckDvcInfo.Name = "btQckDvcInfo"
        Me.btQckDvcInfo.Size = New System.Drawing.Size(266, 100)
        Me.btQckDvcInfo.TabIndex = 7
        '
        'btMngtTool
        '
        Me.btMngtTool.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btMngtTool.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btMngtTool.Location = New System.Drawing.Point(564, 264)
        Me.btMngtTool.Name = "btMngtTool"
        Me.btMngtTool.Size = New System.Drawing.Size(266, 100)
        Me.btMngtTool.TabIndex = 8
        '
        'btVideoManagement
        '
        Me.btVideoManagement.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.btVideoManagement.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btVideoManagement.Location = New System.Drawing.Point(12, 374)
        Me.btVideoManagement.Name = "btVideoManagement"
        Me.btVideoManagement.Size = New System.Drawing.Size(266, 100)
        Me.btVideoManagement.TabIndex = 9
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(288, 374)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(266, 100)
        Me.SimpleButton1.TabIndex = 10
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(564, 374)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(266, 100)
        Me.SimpleButton2.TabIndex = 11
        '
        'gdCommStatus
        '
        Me.gdCommStatus.Location = New System.Drawing.Point(24, 74)
        Me.gdCommStatus.MainView = Me.gvCommStatus
        Me.gdCommStatus.Name = "gdCommStatus"
        Me.gdCommStatus.Size = New System.Drawing.Size(812, 384)
        Me.gdCommStatus.TabIndex = 20
        Me.gdCommStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCommStatus})
        '
        'gvCommStatus
        '
        Me.gvCommStatus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.gvCommStatus.GridControl = Me.gdCommStatus
        Me.gvCommStatus.Name = "gvCommStatus"
        Me.gvCommStatus.OptionsView.ShowGroupPanel = False
        '
        'gdCommLog
        '
        Me.gdCommLog.Location = New System.Drawing.Point(24, 74)
        Me.gdCommLog.MainView = Me.gvCommLog
        Me.gdCommLog.Name = "gdCommLog"
        Me.gdCommLog.Size = New System.Drawing.Size(812, 384)
        Me.gdCommLog.TabIndex = 20
        Me.gdCommLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCommLog})
        '
        'gvCommLog
        '
        Me.gvCommLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.gvCommLog.GridControl = Me.gdCommLog
        Me.gvCommLog.Name = "gvCommLog"
        Me.gvCommLog.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "DeviceName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "DeviceIP"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "DeviceType"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "ConnectionStatus"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "CommunicationStatus"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "CommActivated"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn10
        '
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        '
        'btRestart
        '
        Me.btRestart.Location = New System.Drawing.Point(24, 464)
        Me.btRestart.Name = "btRestart"
        Me.btRestart.Size = New System.Drawing.Size(140, 28)
        Me.btRestart.TabIndex = 21
        '
        'btClear
        '
        Me.btClear.Location = New System.Drawing.Point(24, 464)
        Me.btClear.Name = "btClear"
        Me.btClear.Size = New System.Drawing.Size(140, 28)
        Me.btClear.TabIndex = 22
        '
        'picCompanyLogo
        '
        Me.picCompanyLogo.Location = New System.Drawing.Point(12, 516)
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.Size = New System.Drawing.Size(160, 48)
        Me.picCompanyLogo.TabIndex = 30
        '
        'lbCopyRight
        '
        Me.lbCopyRight.Location = New System.Drawing.Point(184, 552)
        Me.lbCopyRight.Name = "lbCopyRight"
        Me.lbCopyRight.Size = New System.Drawing.Size(664, 14)
        Me.lbCopyRight.TabIndex = 31
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.LayoutControlItem14, Me.LayoutControlItem15})
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(860, 584)
        Me.LayoutControlGroup.TextVisible = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.tabFunction
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(840, 504)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabFunction, Me.tabCommunication})
        '
        'tabFunction
        '
        Me.tabFunction.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.tabFunction.Location = New System.Drawing.Point(0, 0)
        Me.tabFunction.Name = "tabFunction"
        Me.tabFunction.Size = New System.Drawing.Size(828, 460)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btEvtMo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btDeviceMoCon
        Me.LayoutControlItem6.Location = New System.Drawing.Point(276, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btGraphicMap
        Me.LayoutControlItem7.Location = New System.Drawing.Point(552, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btReport
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btCardHolderMngt
        Me.LayoutControlItem9.Location = New System.Drawing.Point(276, 110)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btTimeAtt
        Me.LayoutControlItem10.Location = New System.Drawing.Point(552, 110)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btDvcInfoMngt
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btQckDvcInfo
        Me.LayoutControlItem12.Location = New System.Drawing.Point(276, 220)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btMngtTool
        Me.LayoutControlItem13.Location = New System.Drawing.Point(552, 220)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btVideoManagement
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.SimpleButton1
        Me.LayoutControlItem17.Location = New System.Drawing.Point(276, 330)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.SimpleButton2
        Me.LayoutControlItem18.Location = New System.Drawing.Point(552, 330)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(276, 110)
        Me.LayoutControlItem18.TextVisible = False
        '
        'tabCommunication
        '
        Me.tabCommunication.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.tabCommunication.Location = New System.Drawing.Point(0, 0)
        Me.tabCommunication.Name = "tabCommunication"
        Me.tabCommunication.Size = New System.Drawing.Size(828, 460)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpConnectionStatus
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(828, 460)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpConnectionStatus, Me.grpCommunicationLog})
        '
        'grpConnectionStatus
        '
        Me.grpConnectionStatus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3})
        Me.grpConnectionStatus.Location = New System.Drawing.Point(0, 0)
        Me.grpConnectionStatus.Name = "grpConnectionStatus"
        Me.grpConnectionStatus.Size = New System.Drawing.Size(816, 420)
        '
        'grpCommunicationLog
        '
        Me.grpCommunicationLog.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4})
        Me.grpCommunicationLog.Location = New System.Drawing.Point(0, 0)
        Me.grpCommunicationLog.Name = "grpCommunicationLog"
        Me.grpCommunicationLog.Size = New System.Drawing.Size(816, 420)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gdCommStatus
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(816, 390)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btRestart
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 390)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(146, 30)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gdCommLog
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(816, 390)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btClear
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 390)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(146, 30)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.picCompanyLogo
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 504)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(172, 60)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lbCopyRight
        Me.LayoutControlItem15.Location = New System.Drawing.Point(172, 504)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(668, 60)
        Me.LayoutControlItem15.TextVisible = False
        '
        'tmrCommStatus
        '
        Me.tmrCommStatus.Interval = 5000
        '
        'tmrFireUnlock
        '
        Me.tmrFireUnlock.Interval = 1000
        '
        'tmrInputRelationOP
        '
        Me.tmrInputRelationOP.Interval = 1000
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Visible = False
        '
        'DrameZa
        '
        Me.ClientSize = New System.Drawing.Size(860, 640)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "DrameZa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
