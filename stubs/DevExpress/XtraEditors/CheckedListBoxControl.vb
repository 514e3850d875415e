' Stands in for DevExpress.XtraEditors.CheckedListBoxControl: a Windows Forms checked list box whose Items are CheckedListBoxItems.
Namespace DevExpress.XtraEditors
    Public Class CheckedListBoxControl
        Inherits System.Windows.Forms.CheckedListBox
        Implements System.ComponentModel.ISupportInitialize

        Private changing As Boolean

        ' Raised after an item's check state has changed (the Windows Forms list raises its own before).
        Public Shadows Event ItemCheck As Controls.ItemCheckEventHandler

        Public Sub New()
            Items = New Controls.CheckedListBoxItemCollection(Me)
        End Sub

        ' The new state is set first, then ItemCheck is raised; the list then keeps whatever state the handlers left.
        Protected Overrides Sub OnItemCheck(ByVal ice As System.Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If changing Then Return
            changing = True
            Try
                SetItemCheckState(ice.Index, ice.NewValue)
            Finally
                changing = False
            End Try
            RaiseEvent ItemCheck(Me, New Controls.ItemCheckEventArgs(ice.Index, ice.NewValue))
            ice.NewValue = GetItemCheckState(ice.Index)
        End Sub

        Public Shadows ReadOnly Property Items As Controls.CheckedListBoxItemCollection
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object

        ' Without selection a DevExpress list still checks on click; the Windows Forms list keeps its own selection for that.
        Public Shadows Property SelectionMode As SelectionMode

        Friend ReadOnly Property BaseItems As ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property

        Public ReadOnly Property CheckedItemsCount As Integer
            Get
                Return CheckedIndices.Count
            End Get
        End Property

        Public Sub CheckAll()
            For i As Integer = 0 To MyBase.Items.Count - 1
                SetItemCheckState(i, CheckState.Checked)
            Next
        End Sub

        Public Sub UnCheckAll()
            For i As Integer = 0 To MyBase.Items.Count - 1
                SetItemCheckState(i, CheckState.Unchecked)
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
