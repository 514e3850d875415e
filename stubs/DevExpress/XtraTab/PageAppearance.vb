' Stands in for DevExpress.XtraTab.PageAppearance: the appearances of a tab page's header, held only.
Namespace DevExpress.XtraTab
    Public Class PageAppearance
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HeaderActive As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HeaderHotTracked As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
