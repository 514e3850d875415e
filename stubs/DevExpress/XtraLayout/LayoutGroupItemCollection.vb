' Stands in for DevExpress.XtraLayout.LayoutGroupItemCollection: the items of a layout group, each knowing its group.
Namespace DevExpress.XtraLayout
    Public Class LayoutGroupItemCollection
        Inherits System.Collections.Generic.List(Of BaseLayoutItem)

        Private ReadOnly owner As BaseLayoutItem

        Friend Sub New(ByVal owner As BaseLayoutItem)
            Me.owner = owner
        End Sub

        ' Items in no group (a layout control's hidden items).
        Friend Sub New()
        End Sub

        Public Shadows Sub Add(ByVal item As BaseLayoutItem)
            If owner IsNot Nothing Then item.Parent = owner
            MyBase.Add(item)
        End Sub

        Public Shadows Sub AddRange(ByVal items As IEnumerable(Of BaseLayoutItem))
            For Each item As BaseLayoutItem In items
                Add(item)
            Next
        End Sub
    End Class
End Namespace
