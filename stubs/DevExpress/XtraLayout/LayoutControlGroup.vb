' Stands in for DevExpress.XtraLayout.LayoutControlGroup: a captioned group of layout items.
Namespace DevExpress.XtraLayout
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        ' Raised when the group is clicked: a tab page when its tab is clicked.
        Public Event Click As EventHandler

        Friend Sub RaiseClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Sub New()
            Items = New LayoutGroupItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As LayoutGroupItemCollection
        Public Property GroupBordersVisible As Boolean = True
        Public Property ExpandButtonVisible As Boolean
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property AppearanceGroup As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceTabPage As New DevExpress.XtraTab.PageAppearance
        Public ReadOnly Property OptionsItemText As New OptionsItemText

        Private _enabled As Boolean = True
        Private wasShown As Boolean

        ' Raised the first time the group is shown (a tab page when it is first on screen).
        Public Event Shown As EventHandler

        Friend Sub OnShown()
            If wasShown Then Return
            wasShown = True
            RaiseEvent Shown(Me, EventArgs.Empty)
        End Sub

        ' Disabling a group disables the controls of its items.
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                EnableItems(Items, value)
            End Set
        End Property

        Private Shared Sub EnableItems(ByVal items As IEnumerable(Of BaseLayoutItem), ByVal value As Boolean)
            For Each item As BaseLayoutItem In items
                If TypeOf item Is LayoutControlItem AndAlso DirectCast(item, LayoutControlItem).Control IsNot Nothing Then
                    DirectCast(item, LayoutControlItem).Control.Enabled = value
                ElseIf TypeOf item Is LayoutControlGroup Then
                    EnableItems(DirectCast(item, LayoutControlGroup).Items, value)
                ElseIf TypeOf item Is TabbedControlGroup Then
                    EnableItems(DirectCast(item, TabbedControlGroup).TabPages, value)
                End If
            Next
        End Sub

        ' Hiding a group hides the controls of its items; showing it shows them when its tab page is the one shown.
        Protected Overrides Sub OnVisibilityChanged()
            ShowItems(Items, Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never AndAlso OnShownPage())
        End Sub

        Private Shared Sub ShowItems(ByVal items As IEnumerable(Of BaseLayoutItem), ByVal visible As Boolean)
            For Each item As BaseLayoutItem In items
                Dim shown As Boolean = visible AndAlso item.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                If TypeOf item Is LayoutControlItem AndAlso DirectCast(item, LayoutControlItem).Control IsNot Nothing Then
                    DirectCast(item, LayoutControlItem).Control.Visible = shown
                ElseIf TypeOf item Is LayoutControlGroup Then
                    ShowItems(DirectCast(item, LayoutControlGroup).Items, shown)
                ElseIf TypeOf item Is TabbedControlGroup Then
                    DirectCast(item, TabbedControlGroup).SetShown(shown)
                End If
            Next
        End Sub

        ' The controls keep the places the designer gave them, so there is no layout to hold back.
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub
    End Class
End Namespace
