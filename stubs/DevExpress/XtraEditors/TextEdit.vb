' Stands in for DevExpress.XtraEditors.TextEdit: a Windows Forms text box whose EditValue is its text.
Namespace DevExpress.XtraEditors
    Public Class TextEdit
        Inherits System.Windows.Forms.TextBox

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemTextEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemTextEdit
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

        ''' <summary>
        ''' Here EditValue is always the text as a string, with Nothing giving an empty string,
        ''' unlike DevExpress's TextEdit, which keeps the object that was assigned.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not Properties.IsLoading Then RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class
End Namespace
