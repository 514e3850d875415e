' Stands in for DevExpress.XtraBars.BarItemPaintStyle: caption, glyph or both.
Namespace DevExpress.XtraBars
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum
End Namespace
