' Stands in for DevExpress.XtraEditors.ProgressBarControl: a Windows Forms progress bar whose Position is its value.
Namespace DevExpress.XtraEditors
    Public Class ProgressBarControl
        Inherits System.Windows.Forms.ProgressBar

        Public Sub New()
            Properties = New Repository.RepositoryItemProgressBar(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemProgressBar
        Public Property StyleController As Object

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(ByVal v As Integer)
                Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property
    End Class
End Namespace
