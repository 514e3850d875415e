' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemComboBox: the items and edit style of a combo box editor.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemTextEdit

        Friend Sub New(ByVal owner As ComboBox)
            MyBase.New(owner)
            Items = New DevExpress.XtraEditors.Controls.ComboBoxItemCollection(owner.Items)
            AddHandler owner.SelectedIndexChanged, Sub(sender As Object, e As EventArgs) RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

        Public Event SelectedIndexChanged As EventHandler

        ' As a grid column's editor: the items its cells offer, and the pick made in a cell.
        Friend ReadOnly Property ItemList As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property

        Friend Sub RaiseSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

        ' A grid column's editor: its items are held in a combo box of its own that is not shown.
        Public Sub New()
            Me.New(New ComboBox)
        End Sub

        Public ReadOnly Property Items As DevExpress.XtraEditors.Controls.ComboBoxItemCollection
        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public ReadOnly Property AppearanceDropDown As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceFocused As New DevExpress.Utils.AppearanceObject

        Public Property DropDownRows As Integer
            Get
                Return DirectCast(Owner, ComboBox).MaxDropDownItems
            End Get
            Set(ByVal value As Integer)
                DirectCast(Owner, ComboBox).MaxDropDownItems = value
            End Set
        End Property
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles

        Public Sub BeginUpdate()
            DirectCast(Owner, ComboBox).BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            DirectCast(Owner, ComboBox).EndUpdate()
        End Sub

        ' The designer gives the value before the items: once both are in, the value selects its item.
        Public Overrides Sub EndInit()
            Owner.Text = Owner.Text
        End Sub
    End Class
End Namespace
