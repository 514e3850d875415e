' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit: caption, auto width and check-box side of a check editor.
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

        ' Far puts the check box after the caption.
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment
            Get
                Return If(DirectCast(Owner, CheckBox).CheckAlign = ContentAlignment.MiddleRight, DevExpress.Utils.HorzAlignment.Far, DevExpress.Utils.HorzAlignment.Near)
            End Get
            Set(ByVal value As DevExpress.Utils.HorzAlignment)
                DirectCast(Owner, CheckBox).CheckAlign = If(value = DevExpress.Utils.HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
            End Set
        End Property
    End Class
End Namespace
