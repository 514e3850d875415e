' Stands in for DevExpress.XtraBars.BarButtonItem: the forms declare it and set nothing on it.
Namespace DevExpress.XtraBars
    Public Class BarButtonItem
        Inherits System.ComponentModel.Component
    End Class
End Namespace
