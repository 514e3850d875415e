' Stands in for DevExpress.XtraLayout.LayoutControlItem: ties a control to its caption; hiding the item hides the control.
Namespace DevExpress.XtraLayout
    ''' <summary>
    ''' Unlike DevExpress, this item never moves or resizes its control.
    ''' </summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private _control As Control

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(ByVal value As Control)
                _control = value
                If Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then OnVisibilityChanged()
            End Set
        End Property

        Protected Overrides Sub OnVisibilityChanged()
            If _control IsNot Nothing Then _control.Visible = (Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always OrElse Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInRuntime) AndAlso OnShownPage()
        End Sub
    End Class
End Namespace
