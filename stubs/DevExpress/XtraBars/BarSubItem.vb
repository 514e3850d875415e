' Stands in for DevExpress.XtraBars.BarSubItem: the forms declare it and set nothing on it.
Namespace DevExpress.XtraBars
    Public Class BarSubItem
        Inherits System.ComponentModel.Component
    End Class
End Namespace
