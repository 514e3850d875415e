' Stands in for DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection: the items of a CheckedListBoxControl.
Namespace DevExpress.XtraEditors.Controls
    ''' <summary>
    ''' Items live in the owner's Windows Forms list; Add takes an item's earlier check state and
    ''' applies it at the new index.
    ''' </summary>
    Public Class CheckedListBoxItemCollection
        Private ReadOnly _owner As CheckedListBoxControl

        Friend Sub New(ByVal owner As CheckedListBoxControl)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As CheckedListBoxItem
            Get
                Return DirectCast(_owner.BaseItems(index), CheckedListBoxItem)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _owner.BaseItems.Count
            End Get
        End Property

        ' A plain value becomes a CheckedListBoxItem.
        Public Function Add(ByVal value As Object) As Integer
            Dim item As CheckedListBoxItem = TryCast(value, CheckedListBoxItem)
            If item Is Nothing Then item = New CheckedListBoxItem(value)
            Dim state As CheckState = item.CheckState
            item.Owner = _owner
            Dim index As Integer = _owner.BaseItems.Add(item)
            _owner.SetItemCheckState(index, state)
            Return index
        End Function

        Public Sub AddRange(ByVal items() As CheckedListBoxItem)
            For Each item As CheckedListBoxItem In items
                Add(item)
            Next
        End Sub

        Public Sub Clear()
            _owner.BaseItems.Clear()
        End Sub
    End Class
End Namespace
