' Stands in for DevExpress.XtraLayout.EmptySpaceItem: a blank cell of the layout.
Namespace DevExpress.XtraLayout
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class
End Namespace
