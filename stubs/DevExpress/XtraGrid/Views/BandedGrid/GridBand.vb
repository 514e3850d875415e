' Stands in for DevExpress.XtraGrid.Views.BandedGrid.GridBand: a captioned band over some columns of a banded view.
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class GridBand
        Inherits System.ComponentModel.Component

        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub

        Public Property Name As String
        Public Property Caption As String
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject
    End Class

    ' The columns under a band: each added one gets the band as its owner.
    Public Class GridBandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)

        Private ReadOnly band As GridBand

        Friend Sub New(ByVal band As GridBand)
            Me.band = band
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BandedGridColumn)
            item.OwnerBand = band
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace
