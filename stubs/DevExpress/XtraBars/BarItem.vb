' Stands in for DevExpress.XtraBars.BarItem: a command of a bar manager, with its caption and ItemClick.
Namespace DevExpress.XtraBars
    Public Class BarItem
        Inherits System.ComponentModel.Component

        Public Event ItemClick As EventHandler

        Public Property Name As String
        Public Property Caption As String
        Public Property Id As Integer
        Public Property CategoryGuid As Guid
        Public Property Description As String
        Public Property Hint As String
        Public Property ImageIndex As Integer = -1
        Public Property ItemShortcut As BarShortcut

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
