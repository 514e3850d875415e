' Stands in for DevExpress.XtraBars.BarDockControl: the forms declare it and set nothing on it.
Namespace DevExpress.XtraBars
    Public Class BarDockControl
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
