' Stands in for DevExpress.XtraGrid.Views.Grid.GridOptionsCustomization: what the user may change in a grid view (held only).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowGroup As Boolean = True
    End Class
End Namespace
