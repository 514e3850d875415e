' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemTextEdit: read-only flag, length and mask of a text editor.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        ' A grid column's editor: a text box of its own that is not shown.
        Public Sub New()
            Me.New(New TextBox)
        End Sub

        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        ''' <summary>
        ''' MaxLength is only held here and is not passed to the text box, so typed text has no
        ''' length limit, unlike DevExpress, where it limits the characters typed.
        ''' </summary>
        Public Property MaxLength As Integer
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>
        ''' ValidateOnEnterKey, DisplayFormat and EditFormat are only held here: Enter validates
        ''' nothing and neither format changes how a value is shown or edited, unlike DevExpress.
        ''' </summary>
        Public Property ValidateOnEnterKey As Boolean
        Public ReadOnly Property DisplayFormat As New DevExpress.Utils.FormatInfo
        Public ReadOnly Property EditFormat As New DevExpress.Utils.FormatInfo
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Property CharacterCasing As CharacterCasing
            Get
                Return If(TypeOf Owner Is TextBox, DirectCast(Owner, TextBox).CharacterCasing, CharacterCasing.Normal)
            End Get
            Set(ByVal value As CharacterCasing)
                If TypeOf Owner Is TextBox Then DirectCast(Owner, TextBox).CharacterCasing = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return DirectCast(Owner, TextBox).PasswordChar
            End Get
            Set(ByVal value As Char)
                DirectCast(Owner, TextBox).PasswordChar = value
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return DirectCast(Owner, TextBox).UseSystemPasswordChar
            End Get
            Set(ByVal value As Boolean)
                DirectCast(Owner, TextBox).UseSystemPasswordChar = value
            End Set
        End Property

        Public Overrides Property [ReadOnly] As Boolean
            Get
                Return MyBase.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                MyBase.ReadOnly = value
                If TypeOf Owner Is TextBoxBase Then DirectCast(Owner, TextBoxBase).ReadOnly = value
            End Set
        End Property
    End Class
End Namespace
