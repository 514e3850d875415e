' Stands in for DevExpress.Utils.AppearanceObject: holds the colours and font a control or item is given.
Namespace DevExpress.Utils
    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
End Namespace
