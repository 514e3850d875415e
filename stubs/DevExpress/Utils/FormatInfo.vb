' Stands in for DevExpress.Utils.FormatInfo and FormatType: how an editor formats its value, held only.
Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class
End Namespace
