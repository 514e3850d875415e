<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndividualAccessRight
    Inherits DevExpress.XtraEditors.XtraForm

    'Form는 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndividualAccessRight))
        Me.Bar = New DevExpress.XtraBars.Bar()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lkExit = New DevExpress.XtraEditors.LabelControl()
        Me.lbIndiAccessRightTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlCardHolder = New DevExpress.XtraLayout.LayoutControl()
        Me.grdDoorList = New DevExpress.XtraGrid.GridControl()
        Me.gvDoorList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cbAccessRight3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdAccessRightList = New DevExpress.XtraGrid.GridControl()
        Me.gvAccessRightList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riCboTS = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btAccessRightRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btAccessRightAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cbAccessRight2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbAccessRight1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btIndiAccessRightSave = New DevExpress.XtraEditors.SimpleButton()
        Me.tbPersonName = New DevExpress.XtraEditors.TextEdit()
        Me.tbPersonID = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabIndiAccessRight = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbPersonName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbPersonID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpAccessRightList = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpAccessRight = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbAccessRight1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbAccessRight2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbAccessRight3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpDoorList = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem37 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem38 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.EmptySpaceItem88 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem91 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControlCardHolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlCardHolder.SuspendLayout()
        CType(Me.grdDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAccessRightList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccessRightList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riCboTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAccessRight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPersonID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabIndiAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbPersonID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAccessRightList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAccessRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbAccessRight3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoorList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem91, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.PanelControl1.Controls.Add(Me.lkExit)
        Me.PanelControl1.Controls.Add(Me.lbIndiAccessRightTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(984, 50)
        Me.PanelControl1.TabIndex = 8
        '
        'lkExit
        '
        Me.lkExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkExit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkExit.Location = New System.Drawing.Point(928, 30)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(26, 13)
        Me.lkExit.TabIndex = 162
        Me.lkExit.Text = "Close"
        '
        'lbIndiAccessRightTitle
        '
        Me.lbIndiAccessRightTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbIndiAccessRightTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbIndiAccessRightTitle.Name = "lbIndiAccessRightTitle"
        Me.lbIndiAccessRightTitle.Size = New System.Drawing.Size(217, 25)
        Me.lbIndiAccessRightTitle.TabIndex = 161
        Me.lbIndiAccessRightTitle.Text = "Individual Access Right"
        '
        'LayoutControlCardHolder
        '
        Me.LayoutControlCardHolder.AllowCustomizationMenu = False
        Me.LayoutControlCardHolder.Controls.Add(Me.grdDoorList)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight3)
        Me.LayoutControlCardHolder.Controls.Add(Me.grdAccessRightList)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightRemove)
        Me.LayoutControlCardHolder.Controls.Add(Me.btAccessRightAdd)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight2)
        Me.LayoutControlCardHolder.Controls.Add(Me.cbAccessRight1)
        Me.LayoutControlCardHolder.Controls.Add(Me.btIndiAccessRightSave)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonName)
        Me.LayoutControlCardHolder.Controls.Add(Me.tbPersonID)
        Me.LayoutControlCardHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlCardHolder.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlCardHolder.Name = "LayoutControlCardHolder"
        Me.LayoutControlCardHolder.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-838, 146, 728, 853)
        Me.LayoutControlCardHolder.Root = Me.LayoutControlGroup
        Me.LayoutControlCardHolder.Size = New System.Drawing.Size(984, 655)
        Me.LayoutControlCardHolder.TabIndex = 9
        Me.LayoutControlCardHolder.Text = "LayoutControl1"
        '
        'grdDoorList
        '
        Me.grdDoorList.Location = New System.Drawing.Point(36, 239)
        Me.grdDoorList.MainView = Me.gvDoorList
        Me.grdDoorList.Name = "grdDoorList"
        Me.grdDoorList.Size = New System.Drawing.Size(427, 380)
        Me.grdDoorList.TabIndex = 51
        Me.grdDoorList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDoorList})
        '
        'gvDoorList
        '
        Me.gvDoorList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvDoorList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvDoorList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvDoorList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.GroupRow.Options.UseFont = True
        Me.gvDoorList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvDoorList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.Row.Options.UseFont = True
        Me.gvDoorList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvDoorList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvDoorList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvDoorList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.gvDoorList.GridControl = Me.grdDoorList
        Me.gvDoorList.Name = "gvDoorList"
        Me.gvDoorList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvDoorList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvDoorList.OptionsView.ShowGroupPanel = False
        Me.gvDoorList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn6"
        Me.GridColumn1.FieldName = "DoorName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn1.OptionsFilter.AllowFilter = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn7"
        Me.GridColumn2.FieldName = "DoorLocationArea"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.OptionsFilter.AllowFilter = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn8"
        Me.GridColumn3.FieldName = "DoorLocationFloor"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn3.OptionsFilter.AllowFilter = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'cbAccessRight3
        '
        Me.cbAccessRight3.Enabled = False
        Me.cbAccessRight3.Location = New System.Drawing.Point(117, 172)
        Me.cbAccessRight3.Name = "cbAccessRight3"
        Me.cbAccessRight3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight3.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbAccessRight3.Size = New System.Drawing.Size(346, 20)
        Me.cbAccessRight3.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight3.TabIndex = 159
        '
        'grdAccessRightList
        '
        Me.grdAccessRightList.Location = New System.Drawing.Point(521, 124)
        Me.grdAccessRightList.MainView = Me.gvAccessRightList
        Me.grdAccessRightList.Name = "grdAccessRightList"
        Me.grdAccessRightList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riCboTS})
        Me.grdAccessRightList.Size = New System.Drawing.Size(427, 495)
        Me.grdAccessRightList.TabIndex = 50
        Me.grdAccessRightList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccessRightList})
        '
        'gvAccessRightList
        '
        Me.gvAccessRightList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAccessRightList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAccessRightList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAccessRightList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.Row.Options.UseFont = True
        Me.gvAccessRightList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAccessRightList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAccessRightList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAccessRightList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9})
        Me.gvAccessRightList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvAccessRightList.GridControl = Me.grdAccessRightList
        Me.gvAccessRightList.Name = "gvAccessRightList"
        Me.gvAccessRightList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAccessRightList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvAccessRightList.OptionsSelection.EnableAppearanceHideSelection = False
        Me.gvAccessRightList.OptionsView.ShowGroupPanel = False
        Me.gvAccessRightList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn6.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "DoorName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn7.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.ColumnEdit = Me.riCboTS
        Me.GridColumn7.FieldName = "TimescheduleName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn7.OptionsFilter.AllowFilter = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'riCboTS
        '
        Me.riCboTS.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.riCboTS.AutoHeight = False
        Me.riCboTS.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riCboTS.Name = "riCboTS"
        Me.riCboTS.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn8.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.FieldName = "DoorLocationArea"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.OptionsFilter.AllowFilter = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn9.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.FieldName = "DoorLocationFloor"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.OptionsFilter.AllowFilter = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        '
        'btAccessRightRemove
        '
        Me.btAccessRightRemove.Location = New System.Drawing.Point(479, 281)
        Me.btAccessRightRemove.Name = "btAccessRightRemove"
        Me.btAccessRightRemove.Size = New System.Drawing.Size(26, 26)
        Me.btAccessRightRemove.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightRemove.TabIndex = 48
        Me.btAccessRightRemove.Text = "◀"
        '
        'btAccessRightAdd
        '
        Me.btAccessRightAdd.Location = New System.Drawing.Point(479, 241)
        Me.btAccessRightAdd.Name = "btAccessRightAdd"
        Me.btAccessRightAdd.Size = New System.Drawing.Size(26, 26)
        Me.btAccessRightAdd.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightAdd.TabIndex = 49
        Me.btAccessRightAdd.Text = "▶"
        '
        'cbAccessRight2
        '
        Me.cbAccessRight2.Enabled = False
        Me.cbAccessRight2.Location = New System.Drawing.Point(117, 148)
        Me.cbAccessRight2.Name = "cbAccessRight2"
        Me.cbAccessRight2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight2.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbAccessRight2.Size = New System.Drawing.Size(346, 20)
        Me.cbAccessRight2.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight2.TabIndex = 20
        '
        'cbAccessRight1
        '
        Me.cbAccessRight1.Enabled = False
        Me.cbAccessRight1.Location = New System.Drawing.Point(117, 124)
        Me.cbAccessRight1.Name = "cbAccessRight1"
        Me.cbAccessRight1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAccessRight1.Properties.Appearance.Options.UseFont = True
        Me.cbAccessRight1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAccessRight1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbAccessRight1.Size = New System.Drawing.Size(346, 20)
        Me.cbAccessRight1.StyleController = Me.LayoutControlCardHolder
        Me.cbAccessRight1.TabIndex = 19
        '
        'btIndiAccessRightSave
        '
        Me.btIndiAccessRightSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btIndiAccessRightSave.Appearance.Options.UseFont = True
        Me.btIndiAccessRightSave.Location = New System.Drawing.Point(792, 55)
        Me.btIndiAccessRightSave.Name = "btIndiAccessRightSave"
        Me.btIndiAccessRightSave.Size = New System.Drawing.Size(156, 22)
        Me.btIndiAccessRightSave.StyleController = Me.LayoutControlCardHolder
        Me.btIndiAccessRightSave.TabIndex = 17
        Me.btIndiAccessRightSave.Text = "Save"
        '
        'tbPersonName
        '
        Me.tbPersonName.Location = New System.Drawing.Point(117, 55)
        Me.tbPersonName.Name = "tbPersonName"
        Me.tbPersonName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonName.Properties.Appearance.Options.UseFont = True
        Me.tbPersonName.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonName.Properties.MaxLength = 50
        Me.tbPersonName.Properties.ReadOnly = True
        Me.tbPersonName.Properties.ValidateOnEnterKey = True
        Me.tbPersonName.Size = New System.Drawing.Size(358, 20)
        Me.tbPersonName.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonName.TabIndex = 9
        '
        'tbPersonID
        '
        Me.tbPersonID.Location = New System.Drawing.Point(560, 55)
        Me.tbPersonID.Name = "tbPersonID"
        Me.tbPersonID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPersonID.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbPersonID.Properties.Appearance.Options.UseFont = True
        Me.tbPersonID.Properties.Appearance.Options.UseForeColor = True
        Me.tbPersonID.Properties.MaxLength = 30
        Me.tbPersonID.Properties.ReadOnly = True
        Me.tbPersonID.Size = New System.Drawing.Size(228, 20)
        Me.tbPersonID.StyleController = Me.LayoutControlCardHolder
        Me.tbPersonID.TabIndex = 8
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabIndiAccessRight})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(984, 655)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'tabIndiAccessRight
        '
        Me.tabIndiAccessRight.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabIndiAccessRight.AppearanceGroup.Options.UseFont = True
        Me.tabIndiAccessRight.CustomizationFormText = "LayoutControlGroup3"
        Me.tabIndiAccessRight.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem45, Me.LayoutControlItem46, Me.EmptySpaceItem26, Me.EmptySpaceItem27, Me.LayoutControlGroup5, Me.grpAccessRightList, Me.grpAccessRight, Me.grpDoorList})
        Me.tabIndiAccessRight.Location = New System.Drawing.Point(0, 0)
        Me.tabIndiAccessRight.Name = "tabIndiAccessRight"
        Me.tabIndiAccessRight.Size = New System.Drawing.Size(964, 635)
        Me.tabIndiAccessRight.Text = "Individual Access Right"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(455, 268)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(30, 324)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.btAccessRightRemove
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(455, 238)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.Text = "LayoutControlItem45"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextToControlDistance = 0
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.btAccessRightAdd
        Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(455, 198)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.Text = "LayoutControlItem46"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextToControlDistance = 0
        Me.LayoutControlItem46.TextVisible = False
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(455, 228)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(30, 10)
        Me.EmptySpaceItem26.Text = "EmptySpaceItem26"
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(455, 50)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(30, 148)
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbPersonName, Me.LayoutControlItem14, Me.lbPersonID})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(940, 50)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'lbPersonName
        '
        Me.lbPersonName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonName.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonName.Control = Me.tbPersonName
        Me.lbPersonName.CustomizationFormText = "LayoutControlItem6"
        Me.lbPersonName.Location = New System.Drawing.Point(0, 0)
        Me.lbPersonName.Name = "lbPersonName"
        Me.lbPersonName.Size = New System.Drawing.Size(443, 26)
        Me.lbPersonName.Text = "Name"
        Me.lbPersonName.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btIndiAccessRightSave
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(756, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'lbPersonID
        '
        Me.lbPersonID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPersonID.AppearanceItemCaption.Options.UseFont = True
        Me.lbPersonID.Control = Me.tbPersonID
        Me.lbPersonID.CustomizationFormText = "LayoutControlItem5"
        Me.lbPersonID.Location = New System.Drawing.Point(443, 0)
        Me.lbPersonID.Name = "lbPersonID"
        Me.lbPersonID.Size = New System.Drawing.Size(313, 26)
        Me.lbPersonID.Text = "ID"
        Me.lbPersonID.TextSize = New System.Drawing.Size(78, 13)
        '
        'grpAccessRightList
        '
        Me.grpAccessRightList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccessRightList.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpAccessRightList.AppearanceGroup.Options.UseFont = True
        Me.grpAccessRightList.AppearanceGroup.Options.UseForeColor = True
        Me.grpAccessRightList.CustomizationFormText = "Access Right List"
        Me.grpAccessRightList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47})
        Me.grpAccessRightList.Location = New System.Drawing.Point(485, 50)
        Me.grpAccessRightList.Name = "grpAccessRightList"
        Me.grpAccessRightList.Size = New System.Drawing.Size(455, 542)
        Me.grpAccessRightList.Text = "Access Right List"
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.grdAccessRightList
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(431, 499)
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        '
        'grpAccessRight
        '
        Me.grpAccessRight.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccessRight.AppearanceGroup.Options.UseFont = True
        Me.grpAccessRight.CustomizationFormText = "Access Rights"
        Me.grpAccessRight.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbAccessRight1, Me.lbAccessRight2, Me.lbAccessRight3})
        Me.grpAccessRight.Location = New System.Drawing.Point(0, 50)
        Me.grpAccessRight.Name = "grpAccessRight"
        Me.grpAccessRight.Size = New System.Drawing.Size(455, 115)
        Me.grpAccessRight.Text = "Access Rights"
        '
        'lbAccessRight1
        '
        Me.lbAccessRight1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight1.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight1.Control = Me.cbAccessRight1
        Me.lbAccessRight1.CustomizationFormText = "LayoutControlItem16"
        Me.lbAccessRight1.Location = New System.Drawing.Point(0, 0)
        Me.lbAccessRight1.Name = "lbAccessRight1"
        Me.lbAccessRight1.Size = New System.Drawing.Size(431, 24)
        Me.lbAccessRight1.Text = "Access Right #1"
        Me.lbAccessRight1.TextSize = New System.Drawing.Size(78, 13)
        '
        'lbAccessRight2
        '
        Me.lbAccessRight2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight2.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight2.Control = Me.cbAccessRight2
        Me.lbAccessRight2.CustomizationFormText = "LayoutControlItem17"
        Me.lbAccessRight2.Location = New System.Drawing.Point(0, 24)
        Me.lbAccessRight2.Name = "lbAccessRight2"
        Me.lbAccessRight2.Size = New System.Drawing.Size(431, 24)
        Me.lbAccessRight2.Text = "Access Right #2"
        Me.lbAccessRight2.TextSize = New System.Drawing.Size(78, 13)
        '
        'lbAccessRight3
        '
        Me.lbAccessRight3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccessRight3.AppearanceItemCaption.Options.UseFont = True
        Me.lbAccessRight3.Control = Me.cbAccessRight3
        Me.lbAccessRight3.CustomizationFormText = "LayoutControlItem5"
        Me.lbAccessRight3.Location = New System.Drawing.Point(0, 48)
        Me.lbAccessRight3.Name = "lbAccessRight3"
        Me.lbAccessRight3.Size = New System.Drawing.Size(431, 24)
        Me.lbAccessRight3.Text = "Access Right #3"
        Me.lbAccessRight3.TextSize = New System.Drawing.Size(78, 13)
        '
        'grpDoorList
        '
        Me.grpDoorList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDoorList.AppearanceGroup.Options.UseFont = True
        Me.grpDoorList.CustomizationFormText = "lbAccessRightDoorTSList"
        Me.grpDoorList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.grpDoorList.Location = New System.Drawing.Point(0, 165)
        Me.grpDoorList.Name = "grpDoorList"
        Me.grpDoorList.Size = New System.Drawing.Size(455, 427)
        Me.grpDoorList.Text = "Door List"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdDoorList
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(431, 384)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem37
        '
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(1012, 10)
        Me.EmptySpaceItem37.Text = "EmptySpaceItem37"
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.CustomizationFormText = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(134, 24)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(632, 10)
        Me.EmptySpaceItem38.Text = "EmptySpaceItem38"
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'EmptySpaceItem88
        '
        Me.EmptySpaceItem88.AllowHotTrack = False
        Me.EmptySpaceItem88.CustomizationFormText = "EmptySpaceItem88"
        Me.EmptySpaceItem88.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem88.Name = "EmptySpaceItem88"
        Me.EmptySpaceItem88.Size = New System.Drawing.Size(1056, 246)
        Me.EmptySpaceItem88.Text = "EmptySpaceItem88"
        Me.EmptySpaceItem88.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem91
        '
        Me.EmptySpaceItem91.AllowHotTrack = False
        Me.EmptySpaceItem91.CustomizationFormText = "EmptySpaceItem91"
        Me.EmptySpaceItem91.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem91.Name = "EmptySpaceItem91"
        Me.EmptySpaceItem91.Size = New System.Drawing.Size(1056, 23)
        Me.EmptySpaceItem91.Text = "EmptySpaceItem91"
        Me.EmptySpaceItem91.TextSize = New System.Drawing.Size(0, 0)
        '
        'IndividualAccessRight
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 705)
        Me.Controls.Add(Me.LayoutControlCardHolder)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "IndividualAccessRight"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Individual Access Right :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControlCardHolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlCardHolder.ResumeLayout(False)
        CType(Me.grdDoorList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDoorList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAccessRight3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAccessRightList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAccessRightList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riCboTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAccessRight2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAccessRight1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPersonName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPersonID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabIndiAccessRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPersonName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbPersonID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAccessRightList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAccessRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbAccessRight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbAccessRight2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbAccessRight3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoorList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem91, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Bar As DevExpress.XtraBars.Bar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlCardHolder As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btIndiAccessRightSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbPersonName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbPersonID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cbAccessRight2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbAccessRight1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdAccessRightList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAccessRightList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btAccessRightRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btAccessRightAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem37 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem38 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbAccessRight3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbIndiAccessRightTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents EmptySpaceItem88 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem91 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tabIndiAccessRight As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdDoorList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDoorList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents riCboTS As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents grpAccessRightList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpAccessRight As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbAccessRight1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbAccessRight2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbAccessRight3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpDoorList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbPersonName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbPersonID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
End Class
