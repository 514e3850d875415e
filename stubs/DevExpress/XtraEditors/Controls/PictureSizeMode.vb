' Stands in for DevExpress.XtraEditors.Controls.PictureSizeMode: clip, stretch or zoom the picture.
Namespace DevExpress.XtraEditors.Controls
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
        StretchHorizontal
        StretchVertical
    End Enum
End Namespace
