' Stands in for DevExpress.XtraEditors.Controls.RadioGroupItem and RadioGroupItemCollection: the value and caption of one choice of a radio group.
Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItem
        Friend Owner As RadioGroup
        Private _description As String

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            _description = description
        End Sub

        Public Property Value As Object

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = value
                If Owner IsNot Nothing Then Owner.ShowItems()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Removing or replacing an item calls no ShowItems in this stub, unlike DevExpress, whose
    ''' radio group updates on any change to its items.
    ''' </summary>
    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)

        Private ReadOnly _owner As RadioGroup

        Friend Sub New(ByVal owner As RadioGroup)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal items() As RadioGroupItem)
            For Each item As RadioGroupItem In items
                MyBase.InsertItem(Count, item)
                item.Owner = _owner
            Next
            _owner.ShowItems()
        End Sub

        Public Function IndexOfValue(ByVal value As Object) As Integer
            For i As Integer = 0 To Count - 1
                If Object.Equals(Item(i).Value, value) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.ShowItems()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.ShowItems()
        End Sub
    End Class
End Namespace
