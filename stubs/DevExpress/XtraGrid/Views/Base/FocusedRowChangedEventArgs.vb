' Stands in for DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs and its handler: the row handles focused before and after a move.
Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
End Namespace
