' Stands in for DevExpress.XtraBars.BarToolbarsListItem: the forms declare it and set nothing on it.
Namespace DevExpress.XtraBars
    Public Class BarToolbarsListItem
        Inherits System.ComponentModel.Component
    End Class
End Namespace
