Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup26 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFuOutputGroupName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem34 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem35 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem36 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpFuOutputGroupList As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem37 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem38 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdFuOutputSetUpOutputListOfOutputSetUpLocal As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuOutputSetUpOutputListOfOutputSetUpLocal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn99 As GridColumn
    Friend WithEvents GridColumn100 As GridColumn
    Friend WithEvents GridColumn101 As GridColumn
    Friend WithEvents GridColumn102 As GridColumn
    Friend WithEvents GridColumn103 As GridColumn
    Friend WithEvents GridColumn104 As GridColumn
    Friend WithEvents GridColumn105 As GridColumn
    Friend WithEvents riOSLOutputMode As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riOSLOutputONTime As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riOSLOutputOFFTime As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riOSLOutputOperationCount As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents grpFuLocalOutputSetUpOutputListOfOutputSetUp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbFuOutputSetUpController As ComboBoxEdit
    Friend WithEvents lblFuOutputSetUpMainController As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdFuOutputGroupOutputSetUpList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFuOutputGroupOutputSetUpList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn106 As GridColumn
    Friend WithEvents GridColumn108 As GridColumn
    Friend WithEvents LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem39 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn97 As GridColumn
    Friend WithEvents GridColumn107 As GridColumn
    Friend WithEvents GridColumn109 As GridColumn
    Friend WithEvents GridColumn110 As GridColumn
    Friend WithEvents GridColumn111 As GridColumn
    Friend WithEvents GridColumn112 As GridColumn
    Friend WithEvents GridColumn113 As GridColumn
    Friend WithEvents GridColumn114 As GridColumn
    Friend WithEvents GridColumn115 As GridColumn
    Friend WithEvents GridColumn83 As GridColumn
    Friend WithEvents GridColumn84 As GridColumn
    Friend WithEvents GridColumn96 As GridColumn
    Friend WithEvents GridColumn118 As GridColumn
    Friend WithEvents GridColumn119 As GridColumn
    Friend WithEvents GridColumn116 As GridColumn
    Friend WithEvents GridColumn117 As GridColumn
    Friend WithEvents SplitterItem11 As DevExpress.XtraLayout.SplitterItem
End Class
