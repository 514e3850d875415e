' Stands in for DevExpress.XtraGrid.Views.Base.ScrollVisibility: when a view shows its scroll bar (held only).
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Auto
        Never
    End Enum
End Namespace
