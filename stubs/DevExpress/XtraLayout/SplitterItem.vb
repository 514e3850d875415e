' Stands in for DevExpress.XtraLayout.SplitterItem: a splitter cell of the layout (drawn as blank space).
Namespace DevExpress.XtraLayout
    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class
End Namespace
