' Stands in for DevExpress.XtraEditors.ImageLocation: where a button shows its image.
Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        TopCenter
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
    End Enum
End Namespace
