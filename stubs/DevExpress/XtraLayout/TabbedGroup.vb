' Stands in for DevExpress.XtraLayout.TabbedGroup, the base of a tabbed layout group: its selected page and its appearance.
Namespace DevExpress.XtraLayout
    Public MustInherit Class TabbedGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property AppearanceGroup As New DevExpress.Utils.AppearanceObject
        Public MustOverride Property SelectedTabPageIndex As Integer
    End Class
End Namespace
