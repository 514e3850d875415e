' Stands in for DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider: holds the validation rule set for each editor.
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class DXValidationProvider
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly rules As New Dictionary(Of Control, ConditionValidationRule)

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub New()
        End Sub

        Public Sub SetValidationRule(ByVal control As Control, ByVal rule As ConditionValidationRule)
            ' Only stores the rule; nothing here checks it or shows an error, unlike DevExpress's
            ' provider.
            rules(control) = rule
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
