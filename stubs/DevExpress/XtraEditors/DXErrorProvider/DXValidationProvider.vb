' Stands in for DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider: holds no validation rules (none are set).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class DXValidationProvider
        Inherits System.ComponentModel.Component

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub New()
        End Sub
    End Class
End Namespace
