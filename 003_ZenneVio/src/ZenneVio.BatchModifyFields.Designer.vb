Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.Utils
Imports UCBioBSPCOMLib
Imports System.Drawing.Image
Imports ZenneVio.DBOperations
Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeBatchModiAccessRight3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeBatchModiTitle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeBatchModiDepartment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeBatchModiCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grdCardModiReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCardHolderModiCardList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCardModiCardHolderList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabBatchModiCardHolder As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpBatchModiCHRCardHolderList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpBatchModiCHRIndividual As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpBatchModiCHR As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblBatchModiCompany As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiDepartment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiTitle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiAccessRight3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceBatchModiCHRRegistrationDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teBatchModiCHRCardNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBatchModiCHRName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBatchModiCHRID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbBatchModiCHRID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbBatchModiCHRName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbBatchModiCHRCardNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpBatchModiCHRRegistration As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpBatchCHRController As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtBatchModiExpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtBatchModiEnrollDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents clbBatchModiCardHolderList As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents cbeBatchModiCHRDepartment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeBatchModiCHRCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtBatchModiCHRRegistrationEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtBatchModiCHRRegistrationStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btBatchModiCHRSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btBatchModiSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btBatchModiApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpBatchModiCHRFilter As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpBatchModiCHRCardHolder As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbBatchModiCHRCompany As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbBatchModiCHRDepartment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbBatchModiCHRCardHolder As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiEnrollDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiExpDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMultiSelection2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMultiSelection3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMultiSelection1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ceBatchModiExpDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceBatchModiEnrollDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceBatchModiAccessRight3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceBatchModiTitle As DevExpress.XtraEditors.CheckEdit
End Class
