' Stands in for DevExpress.XtraEditors.ListBoxControl: a Windows Forms list box showing its Appearance's font, sorted through SortOrder.
Namespace DevExpress.XtraEditors
    Public Enum HotTrackSelectMode
        SelectItemOnHotTrack
        SelectItemOnHotTrackEx
        SelectItemOnClick
    End Enum

    Public Class ListBoxControl
        Inherits System.Windows.Forms.ListBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object
        Public Property HighlightedItemStyle As HighlightStyle
        Public Property HotTrackSelectMode As HotTrackSelectMode

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Property SortOrder As SortOrder
            Get
                Return If(Sorted, SortOrder.Ascending, SortOrder.None)
            End Get
            Set(ByVal value As SortOrder)
                ' Descending also sorts ascending here, since a Windows Forms list box sorts one
                ' way only; DevExpress sorts it descending.
                Sorted = (value <> SortOrder.None)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
