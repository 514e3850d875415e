' Stands in for DevExpress.XtraBars.BarStaticItem: the forms declare it and set nothing on it.
Namespace DevExpress.XtraBars
    Public Class BarStaticItem
        Inherits System.ComponentModel.Component
    End Class
End Namespace
