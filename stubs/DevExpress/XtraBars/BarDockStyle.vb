' Stands in for DevExpress.XtraBars.BarDockStyle: where a bar is docked.
Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum
End Namespace
