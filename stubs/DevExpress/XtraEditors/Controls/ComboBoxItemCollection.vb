' Stands in for DevExpress.XtraEditors.Controls.ComboBoxItemCollection: the list of a combo box editor.
Namespace DevExpress.XtraEditors.Controls
    ''' <summary>
    ''' Each call passes straight to the combo box's list.
    ''' </summary>
    Public Class ComboBoxItemCollection
        Private ReadOnly list As ComboBox.ObjectCollection

        Friend Sub New(ByVal list As ComboBox.ObjectCollection)
            Me.list = list
        End Sub

        Public Function Add(ByVal item As Object) As Integer
            Return list.Add(item)
        End Function

        Public Sub Clear()
            list.Clear()
        End Sub

        Public Sub AddRange(ByVal items As Object())
            list.AddRange(items)
        End Sub
    End Class
End Namespace
