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

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
