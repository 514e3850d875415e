' Stands in for DevExpress.XtraLayout.BaseLayoutItem: the place, size and caption the designer gives a layout item.
Namespace DevExpress.XtraLayout
    Public MustInherit Class BaseLayoutItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private _visibility As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        Public Property Name As String
        Public Property Text As String
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size

        Public Property Width As Integer
            Get
                Return Size.Width
            End Get
            Set(ByVal value As Integer)
                Size = New Size(value, Size.Height)
            End Set
        End Property
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextToControlDistance As Integer = 5
        Public Property TextLocation As DevExpress.Utils.Locations
        Public Property AllowHotTrack As Boolean
        Public ReadOnly Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject

        Public Property Visibility As DevExpress.XtraLayout.Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As DevExpress.XtraLayout.Utils.LayoutVisibility)
                _visibility = value
                OnVisibilityChanged()
            End Set
        End Property

        Protected Overridable Sub OnVisibilityChanged()
        End Sub

        ' The group that holds the item (Nothing for a root group).
        Friend Property Parent As BaseLayoutItem

        ' False when the item sits on a tab page that is not the one its tab group shows.
        Friend Function OnShownPage() As Boolean
            Dim child As BaseLayoutItem = Me
            Dim group As BaseLayoutItem = Parent
            While group IsNot Nothing
                If TypeOf group Is TabbedControlGroup AndAlso DirectCast(group, TabbedControlGroup).SelectedTabPage IsNot child Then Return False
                child = group
                group = group.Parent
            End While
            Return True
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ' A hidden item (a group the designer hid before giving it its items) hides its controls once they are all there.
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If _visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then OnVisibilityChanged()
        End Sub
    End Class
End Namespace
