' Stands in for DevExpress.XtraEditors.CheckEdit: a Windows Forms check box captioned through Properties.Caption.
Namespace DevExpress.XtraEditors
    Public Class CheckEdit
        Inherits System.Windows.Forms.CheckBox

        Public Sub New()
            Properties = New Repository.RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemCheckEdit
        Public Property StyleController As Object
        Public Property MenuManager As Object
        ' The check box keeps the size the designer gave it.
        Public Property AutoSizeInLayoutControl As Boolean

        ' Between the designer's BeginInit and EndInit no change is raised, as DevExpress's editors raise none.
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Not Properties.IsLoading Then MyBase.OnCheckedChanged(e)
        End Sub

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property

        ' With EnterMoveNextControl, the Enter key moves the focus on to the next control.
        Public Property EnterMoveNextControl As Boolean

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class
End Namespace
