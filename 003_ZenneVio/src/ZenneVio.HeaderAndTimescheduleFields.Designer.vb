Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports System.Windows
Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cbAccessRight33 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btTitleMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btDepartmentMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btCompanyMngt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdAccessRightList3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAccessRightList3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tbPersonPassword3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbPersonCardNo3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btClearPic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btUploadPic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbAccessRight13 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lkLogout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkExit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbCardholderTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents grdTimeIntervalList As DevExpress.XtraGrid.GridControl
    Friend WithEvents EmptySpaceItem88 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem91 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gvBandedTimeIntervalList As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn9 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn17 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn18 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn19 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn20 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn21 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn22 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btHoliday2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btHoliday3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btHoliday1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbHoliday3List As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHoliday2List As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHoliday1List As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BandedGridColumn23 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn24 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btTimescheduleUnregister As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tcgCardholderManagement As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabIntegratedSearch As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabTimescheduleMngt As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbTimescheduleMemo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbTimeIntervalList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblHolidayList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTSHoliday2 As DevExpress.XtraLayout.LayoutControlItem
End Class
