' Stands in for DevExpress.LookAndFeel.UserLookAndFeel: the skin name is held, nothing is repainted.
Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseWindowsXPTheme As Boolean
    End Class
End Namespace
