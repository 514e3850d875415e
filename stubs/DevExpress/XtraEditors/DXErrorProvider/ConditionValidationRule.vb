' Stands in for DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule (with ConditionOperator and ErrorType):
' a rule a validation provider holds for an editor (the value's condition and the text shown when it fails).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ConditionOperator
        None
        Equals
        NotEquals
        IsBlank
        IsNotBlank
    End Enum

    Public Enum ErrorType
        [Default]
        Information
        Warning
        Critical
    End Enum

    Public Class ConditionValidationRule
        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property ErrorText As String = ""
        Public Property ErrorType As ErrorType
    End Class
End Namespace
