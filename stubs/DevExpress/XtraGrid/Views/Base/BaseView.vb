' Stands in for DevExpress.XtraGrid.Views.Base.BaseView: a view of a grid control's data.
Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private updating As Integer

        Public Property Name As String
        Public Property GridControl As DevExpress.XtraGrid.GridControl

        Public Sub BeginUpdate()
            updating += 1
        End Sub

        Public Sub EndUpdate()
            updating = Math.Max(updating - 1, 0)
            LayoutChanged()
        End Sub

        Public Overridable Sub RefreshData()
            If GridControl IsNot Nothing Then GridControl.RefreshView(Me)
        End Sub

        ' The rows of one master row that a detail view (GetDetailView) holds.
        Friend Property DetailRows As BindingSource

        ' The rows this view shows, or Nothing while it shows none.
        Protected ReadOnly Property Source As BindingSource
            Get
                If DetailRows IsNot Nothing Then Return DetailRows
                Return If(GridControl Is Nothing, Nothing, GridControl.SourceOf(Me))
            End Get
        End Property

        Friend Sub LayoutChanged()
            If updating = 0 AndAlso GridControl IsNot Nothing Then GridControl.SyncColumns(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class
End Namespace
