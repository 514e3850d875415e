' Stands in for DevExpress.XtraBars.BarButtonItem: a bar item (see BarItem).
Namespace DevExpress.XtraBars
    Public Class BarButtonItem
        Inherits BarItem

        Public Property ButtonStyle As BarButtonStyle
        Public Property GroupIndex As Integer
    End Class
End Namespace
