' Stands in for DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup: the items and columns of a radio group.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private _columns As Integer

        Friend Sub New(ByVal owner As RadioGroup)
            MyBase.New(owner)
            Items = New DevExpress.XtraEditors.Controls.RadioGroupItemCollection(owner)
        End Sub

        Public ReadOnly Property Items As DevExpress.XtraEditors.Controls.RadioGroupItemCollection
        Public ReadOnly Property AppearanceFocused As New DevExpress.Utils.AppearanceObject

        Public Property Columns As Integer
            Get
                Return _columns
            End Get
            Set(ByVal value As Integer)
                _columns = value
                DirectCast(Owner, RadioGroup).ShowItems()
            End Set
        End Property
    End Class
End Namespace
