' Stands in for DevExpress.Utils.AppearanceOptions: which appearance settings are in use.
Namespace DevExpress.Utils
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class
End Namespace
