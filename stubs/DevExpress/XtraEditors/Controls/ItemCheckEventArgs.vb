' Stands in for DevExpress.XtraEditors.Controls.ItemCheckEventArgs and ItemCheckEventHandler: the item of a checked list whose state has changed, and its new state.
Namespace DevExpress.XtraEditors.Controls
    Public Delegate Sub ItemCheckEventHandler(ByVal sender As Object, ByVal e As ItemCheckEventArgs)

    Public Class ItemCheckEventArgs
        Inherits EventArgs

        Public Sub New(ByVal index As Integer, ByVal state As CheckState)
            Me.Index = index
            Me.State = state
        End Sub

        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class
End Namespace
