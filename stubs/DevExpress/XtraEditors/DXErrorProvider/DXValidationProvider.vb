' Stands in for DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider: holds no validation rules (none are set).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class DXValidationProvider
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub New()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
