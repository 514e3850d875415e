' Stands in for DevExpress.XtraEditors.HighlightStyle: how a list draws the item under the mouse (the stand-in's lists draw it as Windows Forms does).
Namespace DevExpress.XtraEditors
    Public Enum HighlightStyle
        [Default]
        Standard
        Skinned
    End Enum
End Namespace
