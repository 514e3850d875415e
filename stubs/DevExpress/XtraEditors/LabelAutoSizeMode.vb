' Stands in for DevExpress.XtraEditors.LabelAutoSizeMode: whether a label takes the size of its text.
Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
End Namespace
