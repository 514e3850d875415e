' Stands in for DevExpress.XtraLayout.LayoutGroupItemCollection: the items of a layout group.
Namespace DevExpress.XtraLayout
    Public Class LayoutGroupItemCollection
        Inherits System.Collections.Generic.List(Of BaseLayoutItem)
    End Class
End Namespace
