Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraLayout
Imports System.Media
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports System.IO
Imports System.Reflection.Assembly
Imports Microsoft.Win32.Registry
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports DevExpress.Utils
Imports DevExpress.XtraTabbedMdi
Imports System.IO.Ports
Imports DDO.DDOU_Class
Imports DevExpress.XtraGrid.Views.Base
Imports System.Management
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Image
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport.Xls
Imports System.Net.Mail
Imports System.Threading.Thread
Imports DevExpress.Utils.Drawing
Imports System.Media.SystemSounds
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Security.Permissions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Drawing.SystemIcons
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting.Native

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentNewAccessGroupAndCardButtons()
        CType(Me.gvAccessRightListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).ViewCaption.Options.UseFont = True
        Me.gvAccessRightListNew.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40})
        Me.gvAccessRightListNew.GridControl = Me.grdAccessRightListNew
        Me.gvAccessRightListNew.Name = "gvAccessRightListNew"
        Me.gvAccessRightListNew.OptionsView.ShowGroupPanel = False
        Me.gvAccessRightListNew.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn37, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridColumn37.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn37.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn37.Caption = "GridColumn6"
        Me.GridColumn37.FieldName = "DoorName"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn37.OptionsFilter.AllowFilter = False
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 0
        Me.GridColumn38.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn38.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn38.Caption = "GridColumn7"
        Me.GridColumn38.FieldName = "TimescheduleName"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GridColumn38.OptionsFilter.AllowFilter = False
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 1
        Me.GridColumn39.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn39.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn39.Caption = "GridColumn8"
        Me.GridColumn39.FieldName = "DoorLocationArea"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn39.OptionsFilter.AllowFilter = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 2
        Me.GridColumn40.AppearanceCell.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.GridColumn40.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn40.Caption = "GridColumn9"
        Me.GridColumn40.FieldName = "DoorLocationFloor"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn40.OptionsFilter.AllowFilter = False
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 3
        '
        'btAccessRightRemoveNew
        '
        Me.btAccessRightRemoveNew.Location = New System.Drawing.Point(679, 346)
        Me.btAccessRightRemoveNew.Name = "btAccessRightRemoveNew"
        Me.btAccessRightRemoveNew.Size = New System.Drawing.Size(34, 32)
        Me.btAccessRightRemoveNew.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightRemoveNew.TabIndex = 49
        Me.btAccessRightRemoveNew.Text = "◀"
        '
        'btAccessRightAddNew
        '
        Me.btAccessRightAddNew.Location = New System.Drawing.Point(679, 297)
        Me.btAccessRightAddNew.Name = "btAccessRightAddNew"
        Me.btAccessRightAddNew.Size = New System.Drawing.Size(34, 32)
        Me.btAccessRightAddNew.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightAddNew.TabIndex = 50
        Me.btAccessRightAddNew.Text = "▶"
        '
        'grdAccessRightTimezoneListNew
        '
        Me.grdAccessRightTimezoneListNew.Location = New System.Drawing.Point(499, 126)
        Me.grdAccessRightTimezoneListNew.MainView = Me.gvTimeListNew
        Me.grdAccessRightTimezoneListNew.Name = "grdAccessRightTimezoneListNew"
        Me.grdAccessRightTimezoneListNew.Size = New System.Drawing.Size(164, 495)
        Me.grdAccessRightTimezoneListNew.TabIndex = 246
        Me.grdAccessRightTimezoneListNew.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTimeListNew})
        '
        'gvTimeListNew
        '
        Me.gvTimeListNew.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvTimeListNew.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvTimeListNew.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvTimeListNew.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.DetailTip.Options.UseFont = True
        Me.gvTimeListNew.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.Empty.Options.UseFont = True
        Me.gvTimeListNew.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.EvenRow.Options.UseFont = True
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.Options.UseFont = True
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.Options.UseForeColor = True
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.Options.UseFont = True
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.FixedLine.Options.UseFont = True
        Me.gvTimeListNew.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvTimeListNew.Appearance.FocusedCell.Options.UseFont = True
        Me.gvTimeListNew.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvTimeListNew.Appearance.FocusedRow.Options.UseFont = True
        Me.gvTimeListNew.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.FooterPanel.Options.UseFont = True
        Me.gvTimeListNew.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.GroupButton.Options.UseFont = True
        Me.gvTimeListNew.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.GroupFooter.Options.UseFont = True
        Me.gvTimeListNew.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvTimeListNew.Appearance.GroupPanel.Options.UseFont = True
        Me.gvTimeListNew.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTimeListNew.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvTimeListNew.Appearance.GroupRow.Options.UseFont = True
        Me.gvTimeListNew.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvTimeListNew.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvTimeListNew.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvTimeListNew.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.HorzLine.Options.UseFont = True
        Me.gvTimeListNew.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.OddRow.Options.UseFont = True
        Me.gvTimeListNew.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvTimeListNew.Appearance.Preview.Options.UseFont = True
        Me.gvTimeListNew.Appearance.Preview.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.Row.Options.UseFont = True
        Me.gvTimeListNew.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.RowSeparator.Options.UseFont = True
        Me.gvTimeListNew.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvTimeListNew.Appearance.SelectedRow.Options.UseFont = True
        Me.gvTimeListNew.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvTimeListNew.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.TopNewRow.Options.UseFont = True
        Me.gvTimeListNew.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvTimeListNew.Appearance.VertLine.Options.UseFont = True
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CType(Me.gvTimeListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).ViewCaption.Options.UseFont = True
        Me.gvTimeListNew.GridControl = Me.grdAccessRightTimezoneListNew
        Me.gvTimeListNew.Name = "gvTimeListNew"
        Me.gvTimeListNew.OptionsView.ShowGroupPanel = False
        '
        'grdAccessRightDoorListNew
        '
        Me.grdAccessRightDoorListNew.Location = New System.Drawing.Point(36, 126)
        Me.grdAccessRightDoorListNew.MainView = Me.gvDoorListNew
        Me.grdAccessRightDoorListNew.Name = "grdAccessRightDoorListNew"
        Me.grdAccessRightDoorListNew.Size = New System.Drawing.Size(454, 495)
        Me.grdAccessRightDoorListNew.TabIndex = 10
        Me.grdAccessRightDoorListNew.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDoorListNew})
        '
        'gvDoorListNew
        '
        Me.gvDoorListNew.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvDoorListNew.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvDoorListNew.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvDoorListNew.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.DetailTip.Options.UseFont = True
        Me.gvDoorListNew.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.Empty.Options.UseFont = True
        Me.gvDoorListNew.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.EvenRow.Options.UseFont = True
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.Options.UseFont = True
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterCloseButton.Options.UseForeColor = True
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.Options.UseFont = True
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).FilterPanel.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.FixedLine.Options.UseFont = True
        Me.gvDoorListNew.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Red
        Me.gvDoorListNew.Appearance.FocusedCell.Options.UseFont = True
        Me.gvDoorListNew.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.gvDoorListNew.Appearance.FocusedRow.Options.UseFont = True
        Me.gvDoorListNew.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.FooterPanel.Options.UseFont = True
        Me.gvDoorListNew.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.GroupButton.Options.UseFont = True
        Me.gvDoorListNew.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.GroupFooter.Options.UseFont = True
        Me.gvDoorListNew.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvDoorListNew.Appearance.GroupPanel.Options.UseFont = True
        Me.gvDoorListNew.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvDoorListNew.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvDoorListNew.Appearance.GroupRow.Options.UseFont = True
        Me.gvDoorListNew.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvDoorListNew.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Red
        Me.gvDoorListNew.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvDoorListNew.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.HorzLine.Options.UseFont = True
        Me.gvDoorListNew.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.OddRow.Options.UseFont = True
        Me.gvDoorListNew.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvDoorListNew.Appearance.Preview.Options.UseFont = True
        Me.gvDoorListNew.Appearance.Preview.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.Row.Options.UseFont = True
        Me.gvDoorListNew.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.RowSeparator.Options.UseFont = True
        Me.gvDoorListNew.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Red
        Me.gvDoorListNew.Appearance.SelectedRow.Options.UseFont = True
        Me.gvDoorListNew.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvDoorListNew.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.TopNewRow.Options.UseFont = True
        Me.gvDoorListNew.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvDoorListNew.Appearance.VertLine.Options.UseFont = True
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        CType(Me.gvDoorListNew.Appearance, DevExpress.XtraGrid.Views.Base.ColumnViewAppearances).ViewCaption.Options.UseFont = True
        Me.gvDoorListNew.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34, Me.GridColumn35, Me.GridColumn36})
        Me.gvDoorListNew.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvDoorListNew.GridControl = Me.grdAccessRightDoorListNew
        Me.gvDoorListNew.Name = "gvDoorListNew"
        Me.gvDoorListNew.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        Me.gvDoorListNew.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        Me.gvDoorListNew.OptionsSelection.MultiSelect = True
        Me.gvDoorListNew.OptionsView.ShowGroupPanel = False
        Me.gvDoorListNew.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn34, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "GridColumn11"
        Me.GridColumn34.FieldName = "DoorName"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn34.OptionsFilter.AllowFilter = False
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 0
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "GridColumn12"
        Me.GridColumn35.FieldName = "DoorLocationArea"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn35.OptionsFilter.AllowFilter = False
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 1
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "GridColumn13"
        Me.GridColumn36.FieldName = "DoorLocationFloor"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumn36.OptionsFilter.AllowFilter = False
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 2
        '
        'btAccessRightDeleteNew
        '
        Me.btAccessRightDeleteNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAccessRightDeleteNew.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btAccessRightDeleteNew.Appearance.Options.UseFont = True
        Me.btAccessRightDeleteNew.Appearance.Options.UseForeColor = True
        Me.btAccessRightDeleteNew.Location = New System.Drawing.Point(1015, 47)
        Me.btAccessRightDeleteNew.Name = "btAccessRightDeleteNew"
        Me.btAccessRightDeleteNew.Size = New System.Drawing.Size(145, 44)
        Me.btAccessRightDeleteNew.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightDeleteNew.TabIndex = 47
        Me.btAccessRightDeleteNew.Text = "Delete/Unregister"
        '
        'btAccessRightSaveNew
        '
        Me.btAccessRightSaveNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAccessRightSaveNew.Appearance.Options.UseFont = True
        Me.btAccessRightSaveNew.Location = New System.Drawing.Point(866, 47)
        Me.btAccessRightSaveNew.Name = "btAccessRightSaveNew"
        Me.btAccessRightSaveNew.Size = New System.Drawing.Size(145, 44)
        Me.btAccessRightSaveNew.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightSaveNew.TabIndex = 46
        Me.btAccessRightSaveNew.Text = "Save/Register"
        '
        'btAccessRightNewNew
        '
        Me.btAccessRightNewNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAccessRightNewNew.Appearance.Options.UseFont = True
        Me.btAccessRightNewNew.Location = New System.Drawing.Point(717, 47)
        Me.btAccessRightNewNew.Name = "btAccessRightNewNew"
        Me.btAccessRightNewNew.Size = New System.Drawing.Size(145, 44)
        Me.btAccessRightNewNew.StyleController = Me.LayoutControlCardHolder
        Me.btAccessRightNewNew.TabIndex = 45
        Me.btAccessRightNewNew.Text = "New"
        '
        'tbAccessRightNameNew
        '
        Me.tbAccessRightNameNew.Location = New System.Drawing.Point(134, 59)
        Me.tbAccessRightNameNew.Name = "tbAccessRightNameNew"
        Me.tbAccessRightNameNew.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAccessRightNameNew.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbAccessRightNameNew.Properties.Appearance.Options.UseFont = True
        Me.tbAccessRightNameNew.Properties.Appearance.Options.UseForeColor = True
        Me.tbAccessRightNameNew.Size = New System.Drawing.Size(529, 20)
        Me.tbAccessRightNameNew.StyleController = Me.LayoutControlCardHolder
        Me.tbAccessRightNameNew.TabIndex = 44
        '
        'btnRegisterCard
        '
        Me.btnRegisterCard.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegisterCard.Appearance.Options.UseFont = True
        Me.btnRegisterCard.Location = New System.Drawing.Point(378, 208)
        Me.btnRegisterCard.Name = "btnRegisterCard"
        Me.btnRegisterCard.Size = New System.Drawing.Size(118, 22)
        Me.btnRegisterCard.StyleController = Me.LayoutControlCardHolder
        Me.btnRegisterCard.TabIndex = 245
        Me.btnRegisterCard.Text = "Read Card by USB"
        '
        'cbeBatchModiCHRAccessRight
        '
        Me.cbeBatchModiCHRAccessRight.Location = New System.Drawing.Point(487, 317)
        Me.cbeBatchModiCHRAccessRight.Name = "cbeBatchModiCHRAccessRight"
        Me.cbeBatchModiCHRAccessRight.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchModiCHRAccessRight.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchModiCHRAccessRight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchModiCHRAccessRight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchModiCHRAccessRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchModiCHRAccessRight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchModiCHRAccessRight.Size = New System.Drawing.Size(202, 20)
        Me.cbeBatchModiCHRAccessRight.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchModiCHRAccessRight.TabIndex = 244
        '
        'cbeBatchCHRAccessRight
        '
        Me.cbeBatchCHRAccessRight.Location = New System.Drawing.Point(487, 269)
        Me.cbeBatchCHRAccessRight.Name = "cbeBatchCHRAccessRight"
        Me.cbeBatchCHRAccessRight.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbeBatchCHRAccessRight.Properties.Appearance.Options.UseFont = True
        Me.cbeBatchCHRAccessRight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cbeBatchCHRAccessRight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbeBatchCHRAccessRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeBatchCHRAccessRight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeBatchCHRAccessRight.Size = New System.Drawing.Size(202, 20)
        Me.cbeBatchCHRAccessRight.StyleController = Me.LayoutControlCardHolder
        Me.cbeBatchCHRAccessRight.TabIndex = 243
        '
        'btIndiAccessRight1
        '
        Me.btIndiAccessRight1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btIndiAccessRight1.Appearance.Options.UseFont = True
        Me.btIndiAccessRight1.Enabled = False
        Me.btIndiAccessRight1.Location = New System.Drawing.Point(585, 277)
        Me.btIndiAccessRight1.Name = "btIndiAccessRight1"
        Me.btIndiAccessRight1.Size = New System.Drawing.Size(116, 26)
        Me.btIndiAccessRight1.StyleController = Me.LayoutControlCardHolder
        Me.btIndiAccessRight1.TabIndex = 241
        Me.btIndiAccessRight1.Text = "Setup"
        '
        'btIndiAccessRight3
        '
        Me.btIndiAccessRight3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btIndiAccessRight3.Appearance.Options.UseFont = True
        Me.btIndiAccessRight3.Enabled = False
        Me.btIndiAccessRight3.Location = New System.Drawing.Point(585, 275)
        Me.btIndiAccessRight3.Name = "btIndiAccessRight3"
        Me.btIndiAccessRight3.Size = New System.Drawing.Size(116, 26)
        Me.btIndiAccessRight3.StyleController = Me.LayoutControlCardHolder
        Me.btIndiAccessRight3.TabIndex = 241
        Me.btIndiAccessRight3.Text = "Setup"
        '
        'btIndiAccessRight2
        '
        Me.btIndiAccessRight2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btIndiAccessRight2.Appearance.Options.UseFont = True
        Me.btIndiAccessRight2.Enabled = False
        Me.btIndiAccessRight2.Location = New System.Drawing.Point(585, 275)
        Me.btIndiAccessRight2.Name = "btIndiAccessRight2"
        Me.btIndiAccessRight2.Size = New System.Drawing.Size(116, 26)
        Me.btIndiAccessRight2.StyleController = Me.LayoutControlCardHolder
        Me.btIndiAccessRight2.TabIndex = 241
        Me.btIndiAccessRight2.Text = "Setup"
        '
        'rgAccessRightType3
        '
        Me.rgAccessRightType3.Enabled = False
        Me.rgAccessRightType3.Location = New System.Drawing.Point(146, 275)
        Me.rgAccessRightType3.Name = "rgAccessRightType3"
        Me.rgAccessRightType3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAccessRightType3.Properties.Appearance.Options.UseFont = True
        Me.rgAccessRightType3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Defined"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Individual")})
        Me.rgAccessRightType3.Size = New System.Drawing.Size(435, 26)
        Me.rgAccessRightType3.StyleController = Me.LayoutControlCardHolder
        Me.rgAccessRightType3.TabIndex = 242
        '
        'rgAccessRightType2
        '
        Me.rgAccessRightType2.Enabled = False
        Me.rgAccessRightType2.Location = New System.Drawing.Point(146, 275)
        Me.rgAccessRightType2.Name = "rgAccessRightType2"
        Me.rgAccessRightType2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAccessRightType2.Properties.Appearance.Options.UseFont = True
        Me.rgAccessRightType2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Defined"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Individual")})
        Me.rgAccessRightType2.Size = New System.Drawing.Size(435, 26)
        Me.rgAccessRightType2.StyleController = Me.LayoutControlCardHolder
        Me.rgAccessRightType2.TabIndex = 242
        '
        'cePersonOutputGroup1
        '
        Me.cePersonOutputGroup1.Enabled = False
        Me.cePersonOutputGroup1.Location = New System.Drawing.Point(1113, 277)
        Me.cePersonOutputGroup1.Name = "cePersonOutputGroup1"
        Me.cePersonOutputGroup1.Properties.Caption = ""
        Me.cePersonOutputGroup1.Size = New System.Drawing.Size(23, 19)
        Me.cePersonOutputGroup1.StyleController = Me.LayoutControlCardHolder
        Me.cePersonOutputGroup1.TabIndex = 143
        '
        'cbPersonOutputGroup1
        '
        Me.cbPersonOutputGroup1.Enabled = False
        Me.cbPersonOutputGroup1.Location = New System.Drawing.Point(827, 277)
        Me.cbPersonOutputGroup1.Name = "cbPersonOutputGroup1"
        Me.cbPersonOutputGroup1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup1.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.cbPersonOutputGroup1.Properties.Appearance.Options.UseFont = True
        Me.cbPersonOutputGroup1.Properties.Appearance.Options.UseForeColor = True
        Me.cbPersonOutputGroup1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPersonOutputGroup1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbPersonOutputGroup1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPersonOutputGroup1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPersonOutputGroup1.Size = New System.Drawing.Size(282, 20)
        Me.cbPersonOutputGroup1.StyleController = Me.LayoutControlCardHolder
        Me.cbPersonOutputGroup1.TabIndex = 145
        '
        'rgAccessRightType1
        '
        Me.rgAccessRightType1.Enabled = False
        Me.rgAccessRightType1.Location = New System.Drawing.Point(146, 277)
        Me.rgAccessRightType1.Name = "rgAccessRightType1"
        Me.rgAccessRightType1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAccessRightType1.Properties.Appearance.Options.UseFont = True
        Me.rgAccessRightType1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAccessRightType1.Properties.AppearanceFocused.Options.UseFont = True
        Me.rgAccessRightType1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Defined"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Individual")})
        Me.rgAccessRightType1.Size = New System.Drawing.Size(435, 26)
        Me.rgAccessRightType1.StyleController = Me.LayoutControlCardHolder
        Me.rgAccessRightType1.TabIndex = 241
        '
        'btBatchIris
        '
        Me.btBatchIris.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchIris.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btBatchIris.Appearance.Options.UseFont = True
        Me.btBatchIris.Appearance.Options.UseForeColor = True
        Me.btBatchIris.Location = New System.Drawing.Point(939, 305)
        Me.btBatchIris.Name = "btBatchIris"
        Me.btBatchIris.Size = New System.Drawing.Size(197, 28)
        Me.btBatchIris.StyleController = Me.LayoutControlCardHolder
        Me.btBatchIris.TabIndex = 239
        Me.btBatchIris.Text = "Batch(Iris)"
        '
        'btBatchFingerprint
        '
        Me.btBatchFingerprint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchFingerprint.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btBatchFingerprint.Appearance.Options.UseFont = True
        Me.btBatchFingerprint.Appearance.Options.UseForeColor = True
        Me.btBatchFingerprint.Location = New System.Drawing.Point(739, 305)
        Me.btBatchFingerprint.Name = "btBatchFingerprint"
        Me.btBatchFingerprint.Size = New System.Drawing.Size(196, 28)
        Me.btBatchFingerprint.StyleController = Me.LayoutControlCardHolder
        Me.btBatchFingerprint.TabIndex = 238
        Me.btBatchFingerprint.Text = "Batch(Fingerprint)"
        '
        'btIrisMngmt1
        '
        Me.btIrisMngmt1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btIrisMngmt1.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btIrisMngmt1.Appearance.Options.UseFont = True
        Me.btIrisMngmt1.Appearance.Options.UseForeColor = True
        Me.btIrisMngmt1.Enabled = False
        Me.btIrisMngmt1.Location = New System.Drawing.Point(935, 641)
        Me.btIrisMngmt1.Name = "btIrisMngmt1"
        Me.btIrisMngmt1.Size = New System.Drawing.Size(201, 32)
        Me.btIrisMngmt1.StyleController = Me.LayoutControlCardHolder
        Me.btIrisMngmt1.TabIndex = 237
        Me.btIrisMngmt1.Text = "Iris Management"
        '
        'btFingerMngmt1
        '
        Me.btFingerMngmt1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFingerMngmt1.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.btFingerMngmt1.Appearance.Options.UseFont = True
        Me.btFingerMngmt1.Appearance.Options.UseForeColor = True
        Me.btFingerMngmt1.Enabled = False
        Me.btFingerMngmt1.Location = New System.Drawing.Point(729, 641)
        Me.btFingerMngmt1.Name = "btFingerMngmt1"
        Me.btFingerMngmt1.Size = New System.Drawing.Size(202, 32)
        Me.btFingerMngmt1.StyleController = Me.LayoutControlCardHolder
        Me.btFingerMngmt1.TabIndex = 236
        Me.btFingerMngmt1.Text = "Fingerprint Management"
        '
        'lblBatchImportCHRImportPhotoDesc
        '
        Me.lblBatchImportCHRImportPhotoDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchImportCHRImportPhotoDesc.Location = New System.Drawing.Point(48, 607)
        Me.lblBatchImportCHRImportPhotoDesc.Name = "lblBatchImportCHRImportPhotoDesc"
        Me.lblBatchImportCHRImportPhotoDesc.Size = New System.Drawing.Size(1088, 13)
        Me.lblBatchImportCHRImportPhotoDesc.StyleController = Me.LayoutControlCardHolder
        Me.lblBatchImportCHRImportPhotoDesc.TabIndex = 235
        Me.lblBatchImportCHRImportPhotoDesc.Text = "It imports photo images of cardholders matching by cardholder ID"
        '
        'btBatchImportCHRPhotoRegister
        '
        Me.btBatchImportCHRPhotoRegister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchImportCHRPhotoRegister.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.btBatchImportCHRPhotoRegister.Appearance.Options.UseFont = True
        Me.btBatchImportCHRPhotoRegister.Appearance.Options.UseForeColor = True
        Me.btBatchImportCHRPhotoRegister.Location = New System.Drawing.Point(940, 651)
        Me.btBatchImportCHRPhotoRegister.Name = "btBatchImportCHRPhotoRegister"
        Me.btBatchImportCHRPhotoRegister.Size = New System.Drawing.Size(196, 22)
        Me.btBatchImportCHRPhotoRegister.StyleController = Me.LayoutControlCardHolder
        Me.btBatchImportCHRPhotoRegister.TabIndex = 197
        Me.btBatchImportCHRPhotoRegister.Text = "Register"
        '
        'btBatchImportCHRBrowseFolder
        '
        Me.btBatchImportCHRBrowseFolder.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchImportCHRBrowseFolder.Appearance.Options.UseFont = True
        Me.btBatchImportCHRBrowseFolder.Location = New System.Drawing.Point(739, 651)
        Me.btBatchImportCHRBrowseFolder.Name = "btBatchImportCHRBrowseFolder"
        Me.btBatchImportCHRBrowseFolder.Size = New System.Drawing.Size(197, 22)
        Me.btBatchImportCHRBrowseFolder.StyleController = Me.LayoutControlCardHolder
        Me.btBatchImportCHRBrowseFolder.TabIndex = 191
        Me.btBatchImportCHRBrowseFolder.Text = "Browse for Folder"
        '
        'teBatchImportCHRPhotoFolder
        '
        Me.teBatchImportCHRPhotoFolder.Location = New System.Drawing.Point(146, 651)
        Me.teBatchImportCHRPhotoFolder.Name = "teBatchImportCHRPhotoFolder"
        Me.teBatchImportCHRPhotoFolder.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teBatchImportCHRPhotoFolder.Properties.Appearance.Options.UseFont = True
        Me.teBatchImportCHRPhotoFolder.Properties.ReadOnly = True
        Me.teBatchImportCHRPhotoFolder.Size = New System.Drawing.Size(589, 20)
        Me.teBatchImportCHRPhotoFolder.StyleController = Me.LayoutControlCardHolder
        Me.teBatchImportCHRPhotoFolder.TabIndex = 190
        '
        'lblBatchImportCHRImportPhotoFilePath
        '
        Me.lblBatchImportCHRImportPhotoFilePath.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchImportCHRImportPhotoFilePath.Location = New System.Drawing.Point(48, 624)
        Me.lblBatchImportCHRImportPhotoFilePath.Name = "lblBatchImportCHRImportPhotoFilePath"
        Me.lblBatchImportCHRImportPhotoFilePath.Size = New System.Drawing.Size(1088, 13)
        Me.lblBatchImportCHRImportPhotoFilePath.StyleController = Me.LayoutControlCardHolder
        Me.lblBatchImportCHRImportPhotoFilePath.TabIndex = 204
        Me.lblBatchImportCHRImportPhotoFilePath.Text = "File Name Format: ID - File Extension Types: *.jpg, *.png, *.bmp - Example: 12345" & _
            "6.jpg"
        '
        'btBatchCHRUnregister
        '
        Me.btBatchCHRUnregister.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBatchCHRUnregister.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.btBatchCHRUnregister.Appearance.Options.UseFont = True
        Me.btBatchCHRUnregister.Appearance.Options.UseForeColor = True
        Me.btBatchCHRUnregister.Location = New System.Drawing.Point(939, 273)
        Me.btBatchCHRUnregister.Name = "btBatchCHRUnregister"
    End Sub

End Class
