' Stands in for DevExpress.XtraBars.BarButtonStyle: plain, check or drop-down button.
Namespace DevExpress.XtraBars
    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum
End Namespace
