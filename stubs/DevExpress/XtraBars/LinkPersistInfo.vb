' Stands in for DevExpress.XtraBars.LinkPersistInfo: one item of a menu, with a separator before it or not.
Namespace DevExpress.XtraBars
    Public Class LinkPersistInfo
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal caption As String, ByVal beginGroup As Boolean, ByVal visible As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal width As Integer)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class
End Namespace
