' Stands in for DevExpress.XtraBars.BarManager: the forms declare it and set nothing on it.
Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits System.ComponentModel.Component
    End Class
End Namespace
