' Stands in for DevExpress.XtraBars.BarLinkUserDefines: which link options the designer set.
Namespace DevExpress.XtraBars
    Public Enum BarLinkUserDefines
        None = 0
    End Enum
End Namespace
