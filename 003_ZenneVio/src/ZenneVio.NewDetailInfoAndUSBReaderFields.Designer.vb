Partial Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents tabDetailInfoNew As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbPersonTel1New As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbPersonTel2New As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbPersonAddressNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem41 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbPersonEmailNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbPersonTel3New As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbPersonPlateNoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbSocialNoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem43 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbRegistrationDateNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbETCNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem44 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbPersonMemoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem34 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem59 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem60 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem61 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeBatchModiAccessRight5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeBatchModiAccessRight4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ceBatchModiAccessRight5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceBatchModiAccessRight4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem99 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiAccessRight4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBatchModiAccessRight5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btReadCardByUSBUCNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcReadCardByUSBUCNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btReadCardByUSBUC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcReadCardByUSBUC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTImportColExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
