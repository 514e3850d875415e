' Stands in for DevExpress.XtraEditors.Controls.BorderStyles: how an editor's border is drawn.
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
End Namespace
