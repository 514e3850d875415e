' Stands in for DevExpress.XtraBars.BarShortcut: the key of a bar item.
Namespace DevExpress.XtraBars
    Public Class BarShortcut
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys
    End Class
End Namespace
