' Stands in for DevExpress.XtraEditors.Repository.RepositoryItem: the settings behind an editor's Properties.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Implements System.ComponentModel.ISupportInitialize

        Protected ReadOnly Owner As Control

        Protected Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property Name As String
        Public Property AutoHeight As Boolean = True

        Public Overridable Property [ReadOnly] As Boolean

        Private loading As Integer

        ' Between the designer's BeginInit and EndInit the editor raises no change events, as DevExpress's do not.
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return loading > 0
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            loading += 1
        End Sub

        Public Overridable Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            loading = Math.Max(loading - 1, 0)
        End Sub
    End Class
End Namespace
