' Stands in for DevExpress.XtraBars.BarManagerCategory: a named group of bar items.
Namespace DevExpress.XtraBars
    Public Class BarManagerCategory
        Public Sub New(ByVal name As String, ByVal guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Guid As Guid
    End Class
End Namespace
