' Stands in for DevExpress.XtraLayout.LayoutControlGroup: a captioned group of layout items.
Namespace DevExpress.XtraLayout
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New LayoutGroupItemCollection
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property AppearanceGroup As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
