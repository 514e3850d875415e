' Stands in for DevExpress.XtraEditors.ComboBoxEdit: a Windows Forms combo box filled through Properties.Items.
Namespace DevExpress.XtraEditors
    Public Class ComboBoxEdit
        Inherits System.Windows.Forms.ComboBox

        Public Shadows Event SelectedValueChanged As EventHandler
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemComboBox(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemComboBox
        Public Property StyleController As Object
        Public Property MenuManager As Object

        ' With EnterMoveNextControl, the Enter key moves the focus on to the next control.
        Public Property EnterMoveNextControl As Boolean

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        ' As the editor does, an index outside the list selects no item (the list control would throw).
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                MyBase.SelectedIndex = If(value < -1 OrElse value >= Items.Count, -1, value)
            End Set
        End Property

        ' As the editor does, the value selects the item it names, or no item.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim index As Integer = If(String.IsNullOrEmpty(value), -1, FindStringExact(value))
                If index <> SelectedIndex Then SelectedIndex = index
                If index < 0 Then MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ' The editor is a text editor too: read as one, it gives its text.
        Public Shared Widening Operator CType(ByVal edit As ComboBoxEdit) As TextEdit
            Return New TextEdit With {.Text = edit.Text}
        End Operator

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedValueChanged(Me, e)
        End Sub

        ' With the text editor disabled or the editor read-only, only the list changes the value.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Properties.ReadOnly OrElse Properties.TextEditStyle <> DevExpress.XtraEditors.Controls.TextEditStyles.Standard Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace
