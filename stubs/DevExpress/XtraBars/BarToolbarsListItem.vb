' Stands in for DevExpress.XtraBars.BarToolbarsListItem: a bar item (see BarItem).
Namespace DevExpress.XtraBars
    Public Class BarToolbarsListItem
        Inherits BarItem
    End Class
End Namespace
