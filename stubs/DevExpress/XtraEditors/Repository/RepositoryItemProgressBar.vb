' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemProgressBar: the range of a progress bar.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Friend Sub New(ByVal owner As ProgressBar)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' Held only; no title is drawn here, unlike DevExpress, which then shows the progress as
        ''' text.
        ''' </summary>
        Public Property ShowTitle As Boolean

        Public Property Minimum As Integer
            Get
                Return DirectCast(Owner, ProgressBar).Minimum
            End Get
            Set(ByVal value As Integer)
                DirectCast(Owner, ProgressBar).Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return DirectCast(Owner, ProgressBar).Maximum
            End Get
            Set(ByVal value As Integer)
                DirectCast(Owner, ProgressBar).Maximum = value
            End Set
        End Property
    End Class
End Namespace
