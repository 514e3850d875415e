' Stands in for DevExpress.XtraBars.BarStaticItemSize: how a static item is sized.
Namespace DevExpress.XtraBars
    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum
End Namespace
