' Stands in for DevExpress.XtraBars.PopupMenu: a context menu of a bar manager, held only (nothing shows it).
Namespace DevExpress.XtraBars
    Public Class PopupMenu
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Name As String

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
