' Stands in for DevExpress.XtraLayout.HiddenItemCollection: the layout items kept out of the layout; their controls are not shown.
Namespace DevExpress.XtraLayout
    Public Class HiddenItemCollection
        Inherits LayoutGroupItemCollection

        Public Shadows Sub AddRange(ByVal items As IEnumerable(Of BaseLayoutItem))
            MyBase.AddRange(items)
            For Each item As BaseLayoutItem In items
                item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Next
        End Sub
    End Class
End Namespace
