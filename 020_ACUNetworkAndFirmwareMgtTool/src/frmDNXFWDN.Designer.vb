Partial Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDNXFWDN))
        Me.gvExtensionBoard = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdSrchControllers = New DevExpress.XtraGrid.GridControl()
        Me.gvControllerList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cbFWDeviceType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFileName = New DevExpress.XtraEditors.TextEdit()
        Me.txtFWIPAddress = New DevExpress.XtraEditors.TextEdit()
        Me.lblCommStatus = New DevExpress.XtraEditors.TextEdit()
        Me.cboDownloadType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboBoardIndex = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDestOffset = New DevExpress.XtraEditors.TextEdit()
        Me.prgbSend = New DevExpress.XtraEditors.ProgressBarControl()
        Me.btnDownload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNewProtocol = New DevExpress.XtraEditors.TextEdit()
        Me.btnIPSetup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMACSetup = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOEMCode = New DevExpress.XtraEditors.TextEdit()
        Me.btnNewSetNetMacOem = New DevExpress.XtraEditors.SimpleButton()
        Me.cboPreEraseSet = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboDestOffset = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSubnetMask = New DevExpress.XtraEditors.TextEdit()
        Me.cboWriteTarget = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtWebPort = New DevExpress.XtraEditors.TextEdit()
        Me.txtPort = New DevExpress.XtraEditors.TextEdit()
        Me.btnSearchDevice = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDisconnect = New DevExpress.XtraEditors.SimpleButton()
        Me.txtIPSearch = New DevExpress.XtraEditors.TextEdit()
        Me.cboUpdateType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtGateway = New DevExpress.XtraEditors.TextEdit()
        Me.txtMacAddress = New DevExpress.XtraEditors.TextEdit()
        Me.btnConnect = New DevExpress.XtraEditors.SimpleButton()
        Me.chkIPSearch = New DevExpress.XtraEditors.CheckEdit()
        Me.txtWebPassword = New DevExpress.XtraEditors.TextEdit()
        Me.btnNewSetNetworkInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDeviceType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIP = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcNewSetNetMacOem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lclbNewProtocol = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcMACSetup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcNewSetNetworkInfo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcIPSetup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcbtnDisconnect = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcbtnConnect = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDestOffset = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrModifiedView = New System.Windows.Forms.Timer(Me.components)
        Me.tmrGridShow = New System.Windows.Forms.Timer(Me.components)
        Me.txtSetMacAddress = New DevExpress.XtraEditors.TextEdit()
        CType(Me.gvExtensionBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSrchControllers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvControllerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbFWDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFWIPAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCommStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDownloadType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBoardIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDestOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prgbSend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewProtocol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOEMCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPreEraseSet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDestOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubnetMask.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWriteTarget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIPSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUpdateType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGateway.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMacAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIPSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNewSetNetMacOem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lclbNewProtocol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMACSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNewSetNetworkInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcIPSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcbtnDisconnect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcbtnConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDestOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetMacAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'gvExtensionBoard
        Me.gvExtensionBoard.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.DetailTip.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.Empty.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.EvenRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvExtensionBoard.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvExtensionBoard.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvExtensionBoard.Appearance.FilterPanel.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvExtensionBoard.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.FixedLine.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Red
        Me.gvExtensionBoard.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.gvExtensionBoard.Appearance.FocusedCell.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Red
        Me.gvExtensionBoard.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvExtensionBoard.Appearance.FocusedRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.FooterPanel.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExtensionBoard.Appearance.GroupButton.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.GroupFooter.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvExtensionBoard.Appearance.GroupPanel.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvExtensionBoard.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvExtensionBoard.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvExtensionBoard.Appearance.GroupRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvExtensionBoard.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Red
        Me.gvExtensionBoard.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gvExtensionBoard.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.HorzLine.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.OddRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvExtensionBoard.Appearance.Preview.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.Preview.Options.UseForeColor = True
        Me.gvExtensionBoard.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.Row.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.RowSeparator.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Red
        Me.gvExtensionBoard.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvExtensionBoard.Appearance.SelectedRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.TopNewRow.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.VertLine.Options.UseFont = True
        Me.gvExtensionBoard.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvExtensionBoard.Appearance.ViewCaption.Options.UseFont = True
        Me.gvExtensionBoard.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn19, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.gvExtensionBoard.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvExtensionBoard.GridControl = Me.grdSrchControllers
        Me.gvExtensionBoard.Name = "gvExtensionBoard"
        Me.gvExtensionBoard.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvExtensionBoard.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvExtensionBoard.OptionsBehavior.Editable = False
        Me.gvExtensionBoard.OptionsDetail.SmartDetailExpand = False
        Me.gvExtensionBoard.OptionsPrint.ExpandAllDetails = True
        Me.gvExtensionBoard.OptionsPrint.PrintDetails = True
        Me.gvExtensionBoard.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvExtensionBoard.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvExtensionBoard.OptionsView.AutoCalcPreviewLineCount = True
        Me.gvExtensionBoard.OptionsView.ColumnAutoWidth = False
        Me.gvExtensionBoard.OptionsView.ShowGroupPanel = False
        'GridColumn11
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.FieldName = "MACAddress"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        'GridColumn12
        Me.GridColumn12.Caption = "GridColumn12"
        Me.GridColumn12.FieldName = "ExtensionBoard"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        'GridColumn19
        Me.GridColumn19.Caption = "GridColumn19"
        Me.GridColumn19.FieldName = "Index"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 2
        'GridColumn13
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.FieldName = "Address"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 3
        'GridColumn14
        Me.GridColumn14.Caption = "GridColumn14"
        Me.GridColumn14.FieldName = "BaudRate"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        'GridColumn15
        Me.GridColumn15.Caption = "GridColumn15"
        Me.GridColumn15.FieldName = "HWVer"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 5
        'GridColumn16
        Me.GridColumn16.Caption = "GridColumn16"
        Me.GridColumn16.FieldName = "FWVer"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 6
        'grdSrchControllers
        GridLevelNode1.LevelTemplate = Me.gvExtensionBoard
        GridLevelNode1.RelationName = "ExtensionBoard"
        Me.grdSrchControllers.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdSrchControllers.Location = New System.Drawing.Point(24, 100)
        Me.grdSrchControllers.MainView = Me.gvControllerList
        Me.grdSrchControllers.Name = "grdSrchControllers"
        Me.grdSrchControllers.Size = New System.Drawing.Size(1061, 209)
        Me.grdSrchControllers.TabIndex = 56
        Me.grdSrchControllers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvControllerList, Me.gvExtensionBoard})
        'gvControllerList
        Me.gvControllerList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvControllerList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvControllerList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvControllerList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.DetailTip.Options.UseFont = True
        Me.gvControllerList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.Empty.Options.UseFont = True
        Me.gvControllerList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.EvenRow.Options.UseFont = True
        Me.gvControllerList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvControllerList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvControllerList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvControllerList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvControllerList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvControllerList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvControllerList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.FixedLine.Options.UseFont = True
        Me.gvControllerList.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Red
        Me.gvControllerList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.gvControllerList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvControllerList.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Red
        Me.gvControllerList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvControllerList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvControllerList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvControllerList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvControllerList.Appearance.GroupButton.Options.UseFont = True
        Me.gvControllerList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvControllerList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvControllerList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvControllerList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvControllerList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvControllerList.Appearance.GroupRow.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvControllerList.Appearance.GroupRow.Options.UseFont = True
        Me.gvControllerList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvControllerList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvControllerList.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Red
        Me.gvControllerList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gvControllerList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvControllerList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.HorzLine.Options.UseFont = True
        Me.gvControllerList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.OddRow.Options.UseFont = True
        Me.gvControllerList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvControllerList.Appearance.Preview.Options.UseFont = True
        Me.gvControllerList.Appearance.Preview.Options.UseForeColor = True
        Me.gvControllerList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.Row.Options.UseFont = True
        Me.gvControllerList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvControllerList.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Red
        Me.gvControllerList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvControllerList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvControllerList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvControllerList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.VertLine.Options.UseFont = True
        Me.gvControllerList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvControllerList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvControllerList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn17, Me.GridColumn18})
        Me.gvControllerList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.gvControllerList.GridControl = Me.grdSrchControllers
        Me.gvControllerList.Name = "gvControllerList"
        Me.gvControllerList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvControllerList.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvControllerList.OptionsBehavior.Editable = False
        Me.gvControllerList.OptionsDetail.ShowDetailTabs = False
        Me.gvControllerList.OptionsPrint.ExpandAllDetails = True
        Me.gvControllerList.OptionsPrint.PrintDetails = True
        Me.gvControllerList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvControllerList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvControllerList.OptionsView.AutoCalcPreviewLineCount = True
        Me.gvControllerList.OptionsView.ColumnAutoWidth = False
        Me.gvControllerList.OptionsView.ShowGroupPanel = False
        'GridColumn1
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "MACAddress"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        'GridColumn2
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "DeviceType"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        'GridColumn3
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "IPAddress"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        'GridColumn4
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "Gateway"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        'GridColumn5
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "SubnetMask"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        'GridColumn6
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "Port"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        'GridColumn7
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.FieldName = "WebPort"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        'GridColumn8
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.FieldName = "Password"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        'GridColumn9
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.FieldName = "Version"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        'GridColumn10
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.FieldName = "Modified"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        'GridColumn17
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.FieldName = "OEMCode"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 10
        'GridColumn18
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.FieldName = "NewProtocol"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 11
        'DefaultLookAndFeel
        Me.DefaultLookAndFeel.LookAndFeel.SkinName = "DevExpress Dark Style"
        'OpenFileDialog
        Me.OpenFileDialog.Filter = "Firmware File(*.bin)|*.bin"
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "DnX Firmware"
        'btnClose
        Me.btnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.btnClose.Appearance.Options.UseFont = True
        Me.btnClose.Appearance.Options.UseForeColor = True
        Me.btnClose.Location = New System.Drawing.Point(889, 43)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(196, 43)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        'LayoutControl1
        Me.LayoutControl1.Controls.Add(Me.cbFWDeviceType)
        Me.LayoutControl1.Controls.Add(Me.lblFileName)
        Me.LayoutControl1.Controls.Add(Me.txtFWIPAddress)
        Me.LayoutControl1.Controls.Add(Me.lblCommStatus)
        Me.LayoutControl1.Controls.Add(Me.cboDownloadType)
        Me.LayoutControl1.Controls.Add(Me.cboBoardIndex)
        Me.LayoutControl1.Controls.Add(Me.txtDestOffset)
        Me.LayoutControl1.Controls.Add(Me.prgbSend)
        Me.LayoutControl1.Controls.Add(Me.btnDownload)
        Me.LayoutControl1.Controls.Add(Me.btnOpen)
        Me.LayoutControl1.Controls.Add(Me.txtNewProtocol)
        Me.LayoutControl1.Controls.Add(Me.btnIPSetup)
        Me.LayoutControl1.Controls.Add(Me.btnMACSetup)
        Me.LayoutControl1.Controls.Add(Me.grdSrchControllers)
        Me.LayoutControl1.Controls.Add(Me.txtOEMCode)
        Me.LayoutControl1.Controls.Add(Me.btnNewSetNetMacOem)
        Me.LayoutControl1.Controls.Add(Me.cboPreEraseSet)
        Me.LayoutControl1.Controls.Add(Me.cboDestOffset)
        Me.LayoutControl1.Controls.Add(Me.txtSubnetMask)
        Me.LayoutControl1.Controls.Add(Me.cboWriteTarget)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.LayoutControl1.Controls.Add(Me.txtWebPort)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.txtPort)
        Me.LayoutControl1.Controls.Add(Me.btnSearchDevice)
        Me.LayoutControl1.Controls.Add(Me.btnDisconnect)
        Me.LayoutControl1.Controls.Add(Me.txtIPSearch)
        Me.LayoutControl1.Controls.Add(Me.cboUpdateType)
        Me.LayoutControl1.Controls.Add(Me.txtGateway)
        Me.LayoutControl1.Controls.Add(Me.txtMacAddress)
        Me.LayoutControl1.Controls.Add(Me.btnConnect)
        Me.LayoutControl1.Controls.Add(Me.chkIPSearch)
        Me.LayoutControl1.Controls.Add(Me.txtWebPassword)
        Me.LayoutControl1.Controls.Add(Me.btnNewSetNetworkInfo)
        Me.LayoutControl1.Controls.Add(Me.txtDeviceType)
        Me.LayoutControl1.Controls.Add(Me.txtIP)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1109, 699)
        Me.LayoutControl1.TabIndex = 49
        Me.LayoutControl1.Text = "LayoutControl1"
        'cbFWDeviceType
        Me.cbFWDeviceType.EditValue = ""
        Me.cbFWDeviceType.Location = New System.Drawing.Point(115, 523)
        Me.cbFWDeviceType.Name = "cbFWDeviceType"
        Me.cbFWDeviceType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFWDeviceType.Properties.Appearance.Options.UseFont = True
        Me.cbFWDeviceType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFWDeviceType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbFWDeviceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbFWDeviceType.Properties.Items.AddRange(New Object() {"CD2X", "CD4X", "CD8X", "CD2S"})
        Me.cbFWDeviceType.Properties.MaxLength = 4
        Me.cbFWDeviceType.Size = New System.Drawing.Size(183, 20)
        Me.cbFWDeviceType.StyleController = Me.LayoutControl1
        Me.cbFWDeviceType.TabIndex = 52
        'lblFileName
        Me.lblFileName.Location = New System.Drawing.Point(115, 557)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.Properties.Appearance.Options.UseFont = True
        Me.lblFileName.Properties.ReadOnly = True
        Me.lblFileName.Size = New System.Drawing.Size(760, 20)
        Me.lblFileName.StyleController = Me.LayoutControl1
        Me.lblFileName.TabIndex = 75
        'txtFWIPAddress
        Me.txtFWIPAddress.EditValue = ""
        Me.txtFWIPAddress.Location = New System.Drawing.Point(403, 523)
        Me.txtFWIPAddress.Name = "txtFWIPAddress"
        Me.txtFWIPAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFWIPAddress.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtFWIPAddress.Properties.Appearance.Options.UseFont = True
        Me.txtFWIPAddress.Properties.Appearance.Options.UseForeColor = True
        Me.txtFWIPAddress.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtFWIPAddress.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFWIPAddress.Size = New System.Drawing.Size(183, 20)
        Me.txtFWIPAddress.StyleController = Me.LayoutControl1
        Me.txtFWIPAddress.TabIndex = 50
        'lblCommStatus
        Me.lblCommStatus.EditValue = "Disconnected"
        Me.lblCommStatus.Location = New System.Drawing.Point(691, 523)
        Me.lblCommStatus.Name = "lblCommStatus"
        Me.lblCommStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommStatus.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblCommStatus.Properties.Appearance.Options.UseFont = True
        Me.lblCommStatus.Properties.Appearance.Options.UseForeColor = True
        Me.lblCommStatus.Size = New System.Drawing.Size(184, 20)
        Me.lblCommStatus.StyleController = Me.LayoutControl1
        Me.lblCommStatus.TabIndex = 64
        'cboDownloadType
        Me.cboDownloadType.EditValue = "DnX Main"
        Me.cboDownloadType.Location = New System.Drawing.Point(115, 591)
        Me.cboDownloadType.Name = "cboDownloadType"
        Me.cboDownloadType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDownloadType.Properties.Appearance.Options.UseFont = True
        Me.cboDownloadType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDownloadType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDownloadType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDownloadType.Properties.Items.AddRange(New Object() {"DnX Main", "DnX Peri", "DnX Exp-AE16", "DnX Exp-RE16"})
        Me.cboDownloadType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDownloadType.Size = New System.Drawing.Size(183, 20)
        Me.cboDownloadType.StyleController = Me.LayoutControl1
        Me.cboDownloadType.TabIndex = 60
        'cboBoardIndex
        Me.cboBoardIndex.EditValue = "1-(0x00)"
        Me.cboBoardIndex.Location = New System.Drawing.Point(115, 615)
        Me.cboBoardIndex.Name = "cboBoardIndex"
        Me.cboBoardIndex.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoardIndex.Properties.Appearance.Options.UseFont = True
        Me.cboBoardIndex.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBoardIndex.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboBoardIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBoardIndex.Properties.Items.AddRange(New Object() {"1-(0x00)", "2-(0x01)", "3-(0x02)", "4-(0x03)", "5-(0x04)", "6-(0x05)", "7-(0x06)", "8-(0x07)", "9-(0x08)", "10-(0x09)", "11-(0x0A)", "12-(0x0B)", "13-(0x0C)", "14-(0x0D)", "15-(0x0E)", "16-(0x0F)"})
        Me.cboBoardIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboBoardIndex.Size = New System.Drawing.Size(183, 20)
        Me.cboBoardIndex.StyleController = Me.LayoutControl1
        Me.cboBoardIndex.TabIndex = 62
        'txtDestOffset
        Me.txtDestOffset.EditValue = DO_DATA
        Me.txtDestOffset.Location = New System.Drawing.Point(691, 639)
        Me.txtDestOffset.Name = "txtDestOffset"
        Me.txtDestOffset.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestOffset.Properties.Appearance.Options.UseFont = True
        Me.txtDestOffset.Properties.Mask.EditMask = "[0-9A-Fa-f]+[0-9A-Fa-f]+[0-9A-Fa-f]+[0-9A-Fa-f]+[0-9A-Fa-f]+[0-9A-Fa-f]+[0-9A-Fa-" & _
    "f]+[0-9A-Fa-f]"
        Me.txtDestOffset.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtDestOffset.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDestOffset.Properties.MaxLength = 8
        Me.txtDestOffset.Size = New System.Drawing.Size(184, 20)
        Me.txtDestOffset.StyleController = Me.LayoutControl1
        Me.txtDestOffset.TabIndex = 57
        Me.txtDestOffset.Visible = False
        'prgbSend
        Me.prgbSend.Location = New System.Drawing.Point(24, 663)
        Me.prgbSend.Name = "prgbSend"
        Me.prgbSend.Size = New System.Drawing.Size(851, 12)
        Me.prgbSend.StyleController = Me.LayoutControl1
        Me.prgbSend.TabIndex = 44
        'btnDownload
        Me.btnDownload.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnDownload.Appearance.Options.UseFont = True
        Me.btnDownload.Appearance.Options.UseForeColor = True
        Me.btnDownload.Location = New System.Drawing.Point(889, 591)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(196, 84)
        Me.btnDownload.StyleController = Me.LayoutControl1
        Me.btnDownload.TabIndex = 5
        Me.btnDownload.Text = "Download"
        'btnOpen
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.Appearance.Options.UseForeColor = True
        Me.btnOpen.Enabled = False
        Me.btnOpen.Location = New System.Drawing.Point(889, 557)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(196, 30)
        Me.btnOpen.StyleController = Me.LayoutControl1
        Me.btnOpen.TabIndex = 4
        Me.btnOpen.Text = "Open a Firmware File"
        'txtNewProtocol
        Me.txtNewProtocol.EditValue = ""
        Me.txtNewProtocol.Location = New System.Drawing.Point(115, 438)
        Me.txtNewProtocol.Name = "txtNewProtocol"
        Me.txtNewProtocol.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewProtocol.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtNewProtocol.Properties.Appearance.Options.UseFont = True
        Me.txtNewProtocol.Properties.Appearance.Options.UseForeColor = True
        Me.txtNewProtocol.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtNewProtocol.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNewProtocol.Size = New System.Drawing.Size(760, 20)
        Me.txtNewProtocol.StyleController = Me.LayoutControl1
        Me.txtNewProtocol.TabIndex = 69
        Me.txtNewProtocol.Visible = False
        'btnIPSetup
        Me.btnIPSetup.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIPSetup.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnIPSetup.Appearance.Options.UseFont = True
        Me.btnIPSetup.Appearance.Options.UseForeColor = True
        Me.btnIPSetup.Enabled = False
        Me.btnIPSetup.Location = New System.Drawing.Point(889, 392)
        Me.btnIPSetup.Name = "btnIPSetup"
        Me.btnIPSetup.Size = New System.Drawing.Size(196, 22)
        Me.btnIPSetup.StyleController = Me.LayoutControl1
        Me.btnIPSetup.TabIndex = 74
        Me.btnIPSetup.Text = "Setup Network Info."
        'btnMACSetup
        Me.btnMACSetup.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMACSetup.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnMACSetup.Appearance.Options.UseFont = True
        Me.btnMACSetup.Appearance.Options.UseForeColor = True
        Me.btnMACSetup.Enabled = False
        Me.btnMACSetup.Location = New System.Drawing.Point(889, 366)
        Me.btnMACSetup.Name = "btnMACSetup"
        Me.btnMACSetup.Size = New System.Drawing.Size(196, 22)
        Me.btnMACSetup.StyleController = Me.LayoutControl1
        Me.btnMACSetup.TabIndex = 68
        Me.btnMACSetup.Text = "Set Mac Address Info."
        Me.btnMACSetup.Visible = False
        'txtOEMCode
        Me.txtOEMCode.EditValue = ""
        Me.txtOEMCode.Location = New System.Drawing.Point(115, 414)
        Me.txtOEMCode.Name = "txtOEMCode"
        Me.txtOEMCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOEMCode.Properties.Appearance.Options.UseFont = True
        Me.txtOEMCode.Properties.MaxLength = 16
        Me.txtOEMCode.Size = New System.Drawing.Size(183, 20)
        Me.txtOEMCode.StyleController = Me.LayoutControl1
        Me.txtOEMCode.TabIndex = 72
        'btnNewSetNetMacOem
        Me.btnNewSetNetMacOem.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewSetNetMacOem.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnNewSetNetMacOem.Appearance.Options.UseFont = True
        Me.btnNewSetNetMacOem.Appearance.Options.UseForeColor = True
        Me.btnNewSetNetMacOem.Enabled = False
        Me.btnNewSetNetMacOem.Location = New System.Drawing.Point(889, 418)
        Me.btnNewSetNetMacOem.Name = "btnNewSetNetMacOem"
        Me.btnNewSetNetMacOem.Size = New System.Drawing.Size(196, 22)
        Me.btnNewSetNetMacOem.StyleController = Me.LayoutControl1
        Me.btnNewSetNetMacOem.TabIndex = 73
        Me.btnNewSetNetMacOem.Text = "Set NET. MAC. OEM(SNI1)"
        Me.btnNewSetNetMacOem.Visible = False
        'cboPreEraseSet
        Me.cboPreEraseSet.EditValue = "Write Mode"
        Me.cboPreEraseSet.Location = New System.Drawing.Point(691, 591)
        Me.cboPreEraseSet.Name = "cboPreEraseSet"
        Me.cboPreEraseSet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPreEraseSet.Properties.Appearance.Options.UseFont = True
        Me.cboPreEraseSet.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPreEraseSet.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboPreEraseSet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPreEraseSet.Properties.Items.AddRange(New Object() {"Buffer Mode", "Write Mode"})
        Me.cboPreEraseSet.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPreEraseSet.Size = New System.Drawing.Size(184, 20)
        Me.cboPreEraseSet.StyleController = Me.LayoutControl1
        Me.cboPreEraseSet.TabIndex = 49
        'cboDestOffset
        Me.cboDestOffset.EditValue = "Application"
        Me.cboDestOffset.Location = New System.Drawing.Point(691, 615)
        Me.cboDestOffset.Name = "cboDestOffset"
        Me.cboDestOffset.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDestOffset.Properties.Appearance.Options.UseFont = True
        Me.cboDestOffset.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDestOffset.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDestOffset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDestOffset.Properties.Items.AddRange(New Object() {"Boot Strap", "Boot Loader", "Application", "Data", "User Defined Address"})
        Me.cboDestOffset.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDestOffset.Size = New System.Drawing.Size(184, 20)
        Me.cboDestOffset.StyleController = Me.LayoutControl1
        Me.cboDestOffset.TabIndex = 48
        'txtSubnetMask
        Me.txtSubnetMask.EditValue = ""
        Me.txtSubnetMask.Location = New System.Drawing.Point(403, 414)
        Me.txtSubnetMask.Name = "txtSubnetMask"
        Me.txtSubnetMask.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubnetMask.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtSubnetMask.Properties.Appearance.Options.UseFont = True
        Me.txtSubnetMask.Properties.Appearance.Options.UseForeColor = True
        Me.txtSubnetMask.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtSubnetMask.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSubnetMask.Size = New System.Drawing.Size(183, 20)
        Me.txtSubnetMask.StyleController = Me.LayoutControl1
        Me.txtSubnetMask.TabIndex = 62
        'cboWriteTarget
        Me.cboWriteTarget.EditValue = "Code Flash"
        Me.cboWriteTarget.Location = New System.Drawing.Point(403, 615)
        Me.cboWriteTarget.Name = "cboWriteTarget"
        Me.cboWriteTarget.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWriteTarget.Properties.Appearance.Options.UseFont = True
        Me.cboWriteTarget.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWriteTarget.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboWriteTarget.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWriteTarget.Properties.Items.AddRange(New Object() {"None", "Code Flash", "Data Flash", "Serial Flash", "EEPROM"})
        Me.cboWriteTarget.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboWriteTarget.Size = New System.Drawing.Size(183, 20)
        Me.cboWriteTarget.StyleController = Me.LayoutControl1
        Me.cboWriteTarget.TabIndex = 47
        'ComboBoxEdit1
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(725, 66)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit1.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEdit1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEdit1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxEdit1.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit1.TabIndex = 57
        Me.ComboBoxEdit1.Visible = False
        'txtWebPort
        Me.txtWebPort.EditValue = ""
        Me.txtWebPort.Location = New System.Drawing.Point(691, 390)
        Me.txtWebPort.Name = "txtWebPort"
        Me.txtWebPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebPort.Properties.Appearance.Options.UseFont = True
        Me.txtWebPort.Properties.Mask.EditMask = "d"
        Me.txtWebPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtWebPort.Size = New System.Drawing.Size(184, 20)
        Me.txtWebPort.StyleController = Me.LayoutControl1
        Me.txtWebPort.TabIndex = 64
        'txtPort
        Me.txtPort.EditValue = ""
        Me.txtPort.Location = New System.Drawing.Point(691, 366)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.Properties.Appearance.Options.UseFont = True
        Me.txtPort.Properties.Mask.EditMask = "d"
        Me.txtPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPort.Size = New System.Drawing.Size(184, 20)
        Me.txtPort.StyleController = Me.LayoutControl1
        Me.txtPort.TabIndex = 1
        'btnSearchDevice
        Me.btnSearchDevice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchDevice.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btnSearchDevice.Appearance.Options.UseFont = True
        Me.btnSearchDevice.Appearance.Options.UseForeColor = True
        Me.btnSearchDevice.Location = New System.Drawing.Point(24, 43)
        Me.btnSearchDevice.Name = "btnSearchDevice"
        Me.btnSearchDevice.Size = New System.Drawing.Size(196, 43)
        Me.btnSearchDevice.StyleController = Me.LayoutControl1
        Me.btnSearchDevice.TabIndex = 1
        Me.btnSearchDevice.Text = "Search Controller"
        'btnDisconnect
        Me.btnDisconnect.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnect.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnDisconnect.Appearance.Options.UseFont = True
        Me.btnDisconnect.Appearance.Options.UseForeColor = True
        Me.btnDisconnect.Enabled = False
        Me.btnDisconnect.Location = New System.Drawing.Point(992, 523)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(93, 30)
        Me.btnDisconnect.StyleController = Me.LayoutControl1
        Me.btnDisconnect.TabIndex = 3
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.Visible = False
        'txtIPSearch
        Me.txtIPSearch.EditValue = ""
        Me.txtIPSearch.Location = New System.Drawing.Point(334, 66)
        Me.txtIPSearch.Name = "txtIPSearch"
        Me.txtIPSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPSearch.Properties.Appearance.Options.UseFont = True
        Me.txtIPSearch.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtIPSearch.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtIPSearch.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtIPSearch.Size = New System.Drawing.Size(96, 20)
        Me.txtIPSearch.StyleController = Me.LayoutControl1
        Me.txtIPSearch.TabIndex = 3
        'cboUpdateType
        Me.cboUpdateType.EditValue = "Application"
        Me.cboUpdateType.Location = New System.Drawing.Point(403, 591)
        Me.cboUpdateType.Name = "cboUpdateType"
        Me.cboUpdateType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUpdateType.Properties.Appearance.Options.UseFont = True
        Me.cboUpdateType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUpdateType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboUpdateType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUpdateType.Properties.Items.AddRange(New Object() {"Boot Strap", "Boot Loader", "Application", "Data"})
        Me.cboUpdateType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboUpdateType.Size = New System.Drawing.Size(183, 20)
        Me.cboUpdateType.StyleController = Me.LayoutControl1
        Me.cboUpdateType.TabIndex = 46
        'txtGateway
        Me.txtGateway.EditValue = ""
        Me.txtGateway.Location = New System.Drawing.Point(403, 390)
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGateway.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtGateway.Properties.Appearance.Options.UseFont = True
        Me.txtGateway.Properties.Appearance.Options.UseForeColor = True
        Me.txtGateway.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)"
        Me.txtGateway.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtGateway.Size = New System.Drawing.Size(183, 20)
        Me.txtGateway.StyleController = Me.LayoutControl1
        Me.txtGateway.TabIndex = 60
        'txtMacAddress
        Me.txtMacAddress.EditValue = ""
        Me.txtMacAddress.Location = New System.Drawing.Point(115, 390)
        Me.txtMacAddress.Name = "txtMacAddress"
        Me.txtMacAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMacAddress.Properties.Appearance.Options.UseFont = True
        Me.txtMacAddress.Properties.Mask.EditMask = "HH:HH:HH:HH:HH:HH"
        Me.txtMacAddress.Properties.MaxLength = 17
        Me.txtMacAddress.Size = New System.Drawing.Size(183, 20)
        Me.txtMacAddress.StyleController = Me.LayoutControl1
        Me.txtMacAddress.TabIndex = 50
        'btnConnect
        Me.btnConnect.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnConnect.Appearance.Options.UseFont = True
        Me.btnConnect.Appearance.Options.UseForeColor = True
        Me.btnConnect.Enabled = False
        Me.btnConnect.Location = New System.Drawing.Point(889, 523)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(99, 30)
        Me.btnConnect.StyleController = Me.LayoutControl1
        Me.btnConnect.TabIndex = 2
        Me.btnConnect.Text = "Connect"
        'chkIPSearch
        Me.chkIPSearch.Location = New System.Drawing.Point(234, 66)
        Me.chkIPSearch.Name = "chkIPSearch"
        Me.chkIPSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIPSearch.Properties.Appearance.Options.UseFont = True
        Me.chkIPSearch.Properties.AutoWidth = True
        Me.chkIPSearch.Properties.Caption = "IP Address"
        Me.chkIPSearch.Size = New System.Drawing.Size(75, 19)
        Me.chkIPSearch.StyleController = Me.LayoutControl1
        Me.chkIPSearch.TabIndex = 2
        'txtWebPassword
        Me.txtWebPassword.EditValue = ""
        Me.txtWebPassword.Location = New System.Drawing.Point(691, 414)
        Me.txtWebPassword.Name = "txtWebPassword"
        Me.txtWebPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebPassword.Properties.Appearance.Options.UseFont = True
        Me.txtWebPassword.Properties.Mask.EditMask = "d"
        Me.txtWebPassword.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtWebPassword.Properties.MaxLength = 8
        Me.txtWebPassword.Size = New System.Drawing.Size(184, 20)
        Me.txtWebPassword.StyleController = Me.LayoutControl1
        Me.txtWebPassword.TabIndex = 66
        'btnNewSetNetworkInfo
        Me.btnNewSetNetworkInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewSetNetworkInfo.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnNewSetNetworkInfo.Appearance.Options.UseFont = True
        Me.btnNewSetNetworkInfo.Appearance.Options.UseForeColor = True
        Me.btnNewSetNetworkInfo.Enabled = False
        Me.btnNewSetNetworkInfo.Location = New System.Drawing.Point(889, 444)
        Me.btnNewSetNetworkInfo.Name = "btnNewSetNetworkInfo"
        Me.btnNewSetNetworkInfo.Size = New System.Drawing.Size(196, 22)
        Me.btnNewSetNetworkInfo.StyleController = Me.LayoutControl1
        Me.btnNewSetNetworkInfo.TabIndex = 59
        Me.btnNewSetNetworkInfo.Text = "Set Network Info.(SNI0)"
        'txtDeviceType
        Me.txtDeviceType.EditValue = ""
        Me.txtDeviceType.Location = New System.Drawing.Point(115, 366)
        Me.txtDeviceType.Name = "txtDeviceType"
        Me.txtDeviceType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeviceType.Properties.Appearance.Options.UseFont = True
        Me.txtDeviceType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeviceType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtDeviceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDeviceType.Properties.Items.AddRange(New Object() {"CD2X", "CD4X", "CD8X", "CD2S"})
        Me.txtDeviceType.Properties.MaxLength = 4
        Me.txtDeviceType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtDeviceType.Size = New System.Drawing.Size(183, 20)
        Me.txtDeviceType.StyleController = Me.LayoutControl1
        Me.txtDeviceType.TabIndex = 51
        'txtIP
        Me.txtIP.EditValue = ""
        Me.txtIP.Location = New System.Drawing.Point(403, 366)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtIP.Properties.Appearance.Options.UseFont = True
        Me.txtIP.Properties.Appearance.Options.UseForeColor = True
        Me.txtIP.Properties.Mask.EditMask = "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?" & _
    "[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.(25[0-5]|2[0-4][0-9]|[01]" & _
    "?[0-9][0-9]?)"
        Me.txtIP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtIP.Size = New System.Drawing.Size(183, 20)
        Me.txtIP.StyleController = Me.LayoutControl1
        Me.txtIP.TabIndex = 0
        'LayoutControlGroup1
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1109, 699)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        'LayoutControlGroup2
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseForeColor = True
        Me.LayoutControlGroup2.CustomizationFormText = "Search Controllers"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.EmptySpaceItem12, Me.LayoutControlItem3, Me.EmptySpaceItem13, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1089, 313)
        Me.LayoutControlGroup2.Text = "Search Controllers"
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1065, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.btnSearchDevice
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(200, 47)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(200, 47)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 47)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        'LayoutControlItem5
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem5.Control = Me.ComboBoxEdit1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(610, 23)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Skin"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem6
        Me.LayoutControlItem6.Control = Me.btnClose
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(865, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(41, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 47)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        'LayoutControlItem7
        Me.LayoutControlItem7.Control = Me.grdSrchControllers
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1065, 213)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.txtIPSearch
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(310, 23)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(100, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        'EmptySpaceItem5
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(200, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 47)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem3
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(410, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(200, 47)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem12
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(210, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(200, 23)
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.chkIPSearch
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(210, 23)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(100, 23)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(100, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        'EmptySpaceItem13
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(610, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(245, 23)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem7
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(855, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 47)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 313)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1089, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem4
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 470)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1089, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlGroup3
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseForeColor = True
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcNewSetNetMacOem, Me.lclbNewProtocol, Me.EmptySpaceItem6, Me.lcMACSetup, Me.LayoutControlItem17, Me.lcNewSetNetworkInfo, Me.lcIPSetup, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem16, Me.LayoutControlItem10, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.EmptySpaceItem15, Me.EmptySpaceItem16})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 323)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1089, 147)
        Me.LayoutControlGroup3.Text = "Network Information"
        'lcNewSetNetMacOem
        Me.lcNewSetNetMacOem.Control = Me.btnNewSetNetMacOem
        Me.lcNewSetNetMacOem.CustomizationFormText = "LayoutControlItem14"
        Me.lcNewSetNetMacOem.Location = New System.Drawing.Point(865, 52)
        Me.lcNewSetNetMacOem.MinSize = New System.Drawing.Size(142, 26)
        Me.lcNewSetNetMacOem.Name = "lcNewSetNetMacOem"
        Me.lcNewSetNetMacOem.Size = New System.Drawing.Size(200, 26)
        Me.lcNewSetNetMacOem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcNewSetNetMacOem.Text = "lcNewSetNetMacOem"
        Me.lcNewSetNetMacOem.TextSize = New System.Drawing.Size(0, 0)
        Me.lcNewSetNetMacOem.TextToControlDistance = 0
        Me.lcNewSetNetMacOem.TextVisible = False
        'lclbNewProtocol
        Me.lclbNewProtocol.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lclbNewProtocol.AppearanceItemCaption.Options.UseFont = True
        Me.lclbNewProtocol.Control = Me.txtNewProtocol
        Me.lclbNewProtocol.CustomizationFormText = "LayoutControlItem22"
        Me.lclbNewProtocol.Location = New System.Drawing.Point(0, 72)
        Me.lclbNewProtocol.Name = "lclbNewProtocol"
        Me.lclbNewProtocol.Size = New System.Drawing.Size(855, 32)
        Me.lclbNewProtocol.Text = "New Protocol"
        Me.lclbNewProtocol.TextSize = New System.Drawing.Size(88, 13)
        Me.lclbNewProtocol.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'EmptySpaceItem6
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(855, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 104)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        'lcMACSetup
        Me.lcMACSetup.Control = Me.btnMACSetup
        Me.lcMACSetup.CustomizationFormText = "LayoutControlItem13"
        Me.lcMACSetup.Location = New System.Drawing.Point(865, 0)
        Me.lcMACSetup.MinSize = New System.Drawing.Size(122, 26)
        Me.lcMACSetup.Name = "lcMACSetup"
        Me.lcMACSetup.Size = New System.Drawing.Size(200, 26)
        Me.lcMACSetup.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcMACSetup.Text = "lcMACSetup"
        Me.lcMACSetup.TextSize = New System.Drawing.Size(0, 0)
        Me.lcMACSetup.TextToControlDistance = 0
        Me.lcMACSetup.TextVisible = False
        'LayoutControlItem17
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.txtGateway
        Me.LayoutControlItem17.CustomizationFormText = "Gateway"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(288, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem17.Text = "Gateway"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(88, 13)
        'lcNewSetNetworkInfo
        Me.lcNewSetNetworkInfo.Control = Me.btnNewSetNetworkInfo
        Me.lcNewSetNetworkInfo.CustomizationFormText = "LayoutControlItem15"
        Me.lcNewSetNetworkInfo.Location = New System.Drawing.Point(865, 78)
        Me.lcNewSetNetworkInfo.MinSize = New System.Drawing.Size(132, 26)
        Me.lcNewSetNetworkInfo.Name = "lcNewSetNetworkInfo"
        Me.lcNewSetNetworkInfo.Size = New System.Drawing.Size(200, 26)
        Me.lcNewSetNetworkInfo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcNewSetNetworkInfo.Text = "lcNewSetNetworkInfo"
        Me.lcNewSetNetworkInfo.TextSize = New System.Drawing.Size(0, 0)
        Me.lcNewSetNetworkInfo.TextToControlDistance = 0
        Me.lcNewSetNetworkInfo.TextVisible = False
        'lcIPSetup
        Me.lcIPSetup.Control = Me.btnIPSetup
        Me.lcIPSetup.CustomizationFormText = "LayoutControlItem12"
        Me.lcIPSetup.Location = New System.Drawing.Point(865, 26)
        Me.lcIPSetup.MinSize = New System.Drawing.Size(113, 26)
        Me.lcIPSetup.Name = "lcIPSetup"
        Me.lcIPSetup.Size = New System.Drawing.Size(200, 26)
        Me.lcIPSetup.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcIPSetup.Text = "lcIPSetup"
        Me.lcIPSetup.TextSize = New System.Drawing.Size(0, 0)
        Me.lcIPSetup.TextToControlDistance = 0
        Me.lcIPSetup.TextVisible = False
        'LayoutControlItem11
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.txtWebPassword
        Me.LayoutControlItem11.CustomizationFormText = "Password"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(576, 48)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem11.Text = "Password"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem9
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.txtDeviceType
        Me.LayoutControlItem9.CustomizationFormText = "Device Type"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Device Type"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem16
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.txtMacAddress
        Me.LayoutControlItem16.CustomizationFormText = "MAC Address"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem16.Text = "MAC Address"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem10
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.txtIP
        Me.LayoutControlItem10.CustomizationFormText = "IP Address"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(288, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem10.Text = "IP Address"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem19
        Me.LayoutControlItem19.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.Control = Me.txtOEMCode
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem19.Text = "OEM Code"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem21
        Me.LayoutControlItem21.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem21.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem21.Control = Me.txtPort
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(576, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem21.Text = "Port"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem18
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.Control = Me.txtWebPort
        Me.LayoutControlItem18.CustomizationFormText = "Web Port"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(576, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem18.Text = "Web Port"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem20
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.Control = Me.txtSubnetMask
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(288, 48)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem20.Text = "Subnet Mask"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(88, 13)
        'EmptySpaceItem15
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(278, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem16
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(566, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlGroup4
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseForeColor = True
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem34, Me.LayoutControlItem33, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem20, Me.LayoutControlItem27, Me.lcbtnDisconnect, Me.EmptySpaceItem8, Me.lcbtnConnect, Me.EmptySpaceItem9, Me.LayoutControlItem35, Me.lblDestOffset, Me.EmptySpaceItem17, Me.EmptySpaceItem18, Me.EmptySpaceItem19, Me.EmptySpaceItem21})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 480)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1089, 199)
        Me.LayoutControlGroup4.Text = "Firmware Download"
        'LayoutControlItem1
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cboDownloadType
        Me.LayoutControlItem1.CustomizationFormText = "Download Type :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem1.Text = "Download Type :"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem25
        Me.LayoutControlItem25.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem25.Control = Me.cboUpdateType
        Me.LayoutControlItem25.CustomizationFormText = "Update Type :"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(288, 68)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem25.Text = "Update Type :"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem26
        Me.LayoutControlItem26.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem26.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem26.Control = Me.cboBoardIndex
        Me.LayoutControlItem26.CustomizationFormText = "Board Index :"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem26.Text = "Board Index :"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem28
        Me.LayoutControlItem28.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem28.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem28.Control = Me.cboPreEraseSet
        Me.LayoutControlItem28.CustomizationFormText = "Pre Erase Set :"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(576, 68)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem28.Text = "Pre Erase Set :"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem29
        Me.LayoutControlItem29.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem29.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem29.Control = Me.cboWriteTarget
        Me.LayoutControlItem29.CustomizationFormText = "Write Target :"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(288, 92)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem29.Text = "Write Target :"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem30
        Me.LayoutControlItem30.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem30.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem30.Control = Me.cboDestOffset
        Me.LayoutControlItem30.CustomizationFormText = "Dest. Offset :"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(576, 92)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem30.Text = "Dest. Offset :"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem34
        Me.LayoutControlItem34.Control = Me.btnDownload
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(865, 68)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(62, 26)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(200, 88)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        'LayoutControlItem33
        Me.LayoutControlItem33.Control = Me.btnOpen
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(865, 34)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(116, 26)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(200, 34)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "LayoutControlItem33"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextToControlDistance = 0
        Me.LayoutControlItem33.TextVisible = False
        'EmptySpaceItem10
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(855, 34)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 34)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem11
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(855, 68)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 88)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem8
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem8.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem8.Control = Me.txtFWIPAddress
        Me.LayoutControlItem8.CustomizationFormText = "IP Address"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(288, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "IP Address"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem12
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.lblFileName
        Me.LayoutControlItem12.CustomizationFormText = "Firmware File Path"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(855, 24)
        Me.LayoutControlItem12.Text = "Firmware File Path"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(88, 13)
        'LayoutControlItem13
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem13.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem13.Control = Me.cbFWDeviceType
        Me.LayoutControlItem13.CustomizationFormText = "Device Type"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Device Type"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(88, 13)
        'EmptySpaceItem14
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(855, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 34)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem20
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(855, 10)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem27
        Me.LayoutControlItem27.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem27.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem27.Control = Me.lblCommStatus
        Me.LayoutControlItem27.CustomizationFormText = "Status:"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(576, 0)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Status:"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(88, 13)
        'lcbtnDisconnect
        Me.lcbtnDisconnect.Control = Me.btnDisconnect
        Me.lcbtnDisconnect.CustomizationFormText = "lcbtnDisconnect"
        Me.lcbtnDisconnect.Location = New System.Drawing.Point(968, 0)
        Me.lcbtnDisconnect.MinSize = New System.Drawing.Size(67, 26)
        Me.lcbtnDisconnect.Name = "lcbtnDisconnect"
        Me.lcbtnDisconnect.Size = New System.Drawing.Size(97, 34)
        Me.lcbtnDisconnect.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcbtnDisconnect.Text = "lcbtnDisconnect"
        Me.lcbtnDisconnect.TextSize = New System.Drawing.Size(0, 0)
        Me.lcbtnDisconnect.TextToControlDistance = 0
        Me.lcbtnDisconnect.TextVisible = False
        Me.lcbtnDisconnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'EmptySpaceItem8
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(855, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        'lcbtnConnect
        Me.lcbtnConnect.Control = Me.btnConnect
        Me.lcbtnConnect.CustomizationFormText = "lcbtnConnect"
        Me.lcbtnConnect.Location = New System.Drawing.Point(865, 0)
        Me.lcbtnConnect.MinSize = New System.Drawing.Size(55, 26)
        Me.lcbtnConnect.Name = "lcbtnConnect"
        Me.lcbtnConnect.Size = New System.Drawing.Size(103, 34)
        Me.lcbtnConnect.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcbtnConnect.Text = "lcbtnConnect"
        Me.lcbtnConnect.TextSize = New System.Drawing.Size(0, 0)
        Me.lcbtnConnect.TextToControlDistance = 0
        Me.lcbtnConnect.TextVisible = False
        'EmptySpaceItem9
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(566, 24)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'LayoutControlItem35
        Me.LayoutControlItem35.Control = Me.prgbSend
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(0, 16)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(54, 16)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(855, 16)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        'lblDestOffset
        Me.lblDestOffset.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestOffset.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblDestOffset.AppearanceItemCaption.Options.UseFont = True
        Me.lblDestOffset.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblDestOffset.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblDestOffset.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDestOffset.Control = Me.txtDestOffset
        Me.lblDestOffset.CustomizationFormText = "0x"
        Me.lblDestOffset.Location = New System.Drawing.Point(576, 116)
        Me.lblDestOffset.Name = "lblDestOffset"
        Me.lblDestOffset.Size = New System.Drawing.Size(279, 24)
        Me.lblDestOffset.Text = "0x"
        Me.lblDestOffset.TextSize = New System.Drawing.Size(88, 13)
        Me.lblDestOffset.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'EmptySpaceItem17
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(278, 0)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem18
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(566, 0)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem19
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(278, 68)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem21
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(566, 68)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        'Timer
        Me.Timer.Enabled = True
        'tmrModifiedView
        Me.tmrModifiedView.Interval = 2000
        'tmrGridShow
        Me.tmrGridShow.Enabled = True
        Me.tmrGridShow.Interval = 1000
        'txtSetMacAddress
        Me.txtSetMacAddress.EditValue = ""
        Me.txtSetMacAddress.Location = New System.Drawing.Point(339, 28)
        Me.txtSetMacAddress.Name = "txtSetMacAddress"
        Me.txtSetMacAddress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetMacAddress.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txtSetMacAddress.Properties.Appearance.Options.UseFont = True
        Me.txtSetMacAddress.Properties.Appearance.Options.UseForeColor = True
        Me.txtSetMacAddress.Properties.Mask.EditMask = "HH:HH:HH:HH:HH:HH"
        Me.txtSetMacAddress.Size = New System.Drawing.Size(159, 20)
        Me.txtSetMacAddress.TabIndex = 69
        'frmDNXFWDN
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1109, 699)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.LookAndFeel.UseWindowsXPTheme = True
        Me.Name = "frmDNXFWDN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network & Firmware Management Tool v1.5.1"
        CType(Me.gvExtensionBoard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSrchControllers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvControllerList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbFWDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFWIPAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCommStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDownloadType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBoardIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDestOffset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prgbSend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewProtocol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOEMCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPreEraseSet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDestOffset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubnetMask.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWriteTarget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIPSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUpdateType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGateway.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMacAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIPSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNewSetNetMacOem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lclbNewProtocol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMACSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNewSetNetworkInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcIPSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcbtnDisconnect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcbtnConnect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDestOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetMacAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
