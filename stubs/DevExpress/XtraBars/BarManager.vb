' Stands in for DevExpress.XtraBars.BarManager: holds a form's bar items, their categories and dock controls (no bars are drawn).
Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Categories As New List(Of BarManagerCategory)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        ''' <summary>
        ''' Only stored in this stub; DevExpress places the manager's bars on this form.
        ''' </summary>
        Public Property Form As Control
        Public Property MaxItemId As Integer

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
