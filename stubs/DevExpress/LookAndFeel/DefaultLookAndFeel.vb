' Stands in for DevExpress.LookAndFeel.DefaultLookAndFeel: a component that hands out the default look and feel.
Namespace DevExpress.LookAndFeel
    Public Class DefaultLookAndFeel
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class
End Namespace
