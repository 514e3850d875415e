' Stands in for DevExpress.Xpo.XPDataView: a data view component the quick setup form declares and never fills.
Namespace DevExpress.Xpo
    Public Class XPDataView
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
