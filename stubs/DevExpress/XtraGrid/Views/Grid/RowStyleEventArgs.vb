' Stands in for DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs and RowStyleEventHandler: the appearance a handler gives one row.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Delegate Sub RowStyleEventHandler(ByVal sender As Object, ByVal e As RowStyleEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
