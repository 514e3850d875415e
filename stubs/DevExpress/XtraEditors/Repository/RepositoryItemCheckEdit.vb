' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit: caption and auto width of a check editor.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Friend Sub New(ByVal owner As CheckBox)
            MyBase.New(owner)
        End Sub

        ' A grid column's editor: a check box of its own that is not shown.
        Public Sub New()
            Me.New(New CheckBox)
        End Sub

        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property

        Public Property AutoWidth As Boolean
            Get
                Return Owner.AutoSize
            End Get
            Set(ByVal value As Boolean)
                Owner.AutoSize = value
            End Set
        End Property
    End Class
End Namespace
