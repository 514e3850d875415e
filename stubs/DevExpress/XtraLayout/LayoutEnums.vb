' Stands in for DevExpress.XtraLayout.SizeConstraintsType and DevExpress.XtraLayout.Utils.LayoutVisibility.
Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum
End Namespace

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum
End Namespace
