' Stands in for DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider: a Windows Forms error provider (SetError, ClearErrors).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class DXErrorProvider
        Inherits System.Windows.Forms.ErrorProvider

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Sub New()
        End Sub

        Public Sub ClearErrors()
            Clear()
        End Sub
    End Class
End Namespace
