' Stands in for DevExpress.Utils.TextOptions: text alignment of an appearance.
Namespace DevExpress.Utils
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class
End Namespace
