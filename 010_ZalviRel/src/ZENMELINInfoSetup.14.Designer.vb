Partial Class ZENMELINInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cbeEpController As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbEpController As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpBoardType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpBoardAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabEpLocation As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbEpArea As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEpFloor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabEpRemark As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbEpRemark As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDeviceList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeEpBoardBaudRate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbEpBoardBaudRate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabEpNetwork As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents clbCoExpBoard As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents tabCoExpBoard As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbCoExpBoard As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem44 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem33 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tmrShowDeviceList As System.Windows.Forms.Timer
End Class
