' Stands in for DevExpress.XtraEditors.Controls.CheckedListBoxItem: a value shown in a CheckedListBoxControl, with its check state.
Namespace DevExpress.XtraEditors.Controls
    ''' <summary>
    ''' An item keeps its own check state until an owner list holds it, then reads and writes that
    ''' list's state at its index.
    ''' </summary>
    Public Class CheckedListBoxItem
        Friend Owner As CheckedListBoxControl
        Private _checkState As CheckState

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object

        Public Property CheckState As CheckState
            Get
                Dim index As Integer = If(Owner Is Nothing, -1, Owner.BaseItems.IndexOf(Me))
                Return If(index < 0, _checkState, Owner.GetItemCheckState(index))
            End Get
            Set(ByVal value As CheckState)
                _checkState = value
                Dim index As Integer = If(Owner Is Nothing, -1, Owner.BaseItems.IndexOf(Me))
                If index >= 0 Then Owner.SetItemCheckState(index, value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class
End Namespace
