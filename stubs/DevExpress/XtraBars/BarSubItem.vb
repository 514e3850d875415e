' Stands in for DevExpress.XtraBars.BarSubItem: a bar item (see BarItem).
Namespace DevExpress.XtraBars
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Property MenuBarWidth As Integer
        Public Property PaintStyle As BarItemPaintStyle
    End Class
End Namespace
