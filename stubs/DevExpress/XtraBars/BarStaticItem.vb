' Stands in for DevExpress.XtraBars.BarStaticItem: a bar item (see BarItem).
Namespace DevExpress.XtraBars
    Public Class BarStaticItem
        Inherits BarItem

        Public Property AutoSize As BarStaticItemSize
        Public Property TextAlignment As StringAlignment
        Public Property RightIndent As Integer
        Public Property Width As Integer
    End Class
End Namespace
