' Stands in for DevExpress.XtraPrinting.PageHeaderFooter, PageArea and BrickAlignment: the texts (left, centre, right) printed above and below each page's rows.
Namespace DevExpress.XtraPrinting
    Public Enum BrickAlignment
        None
        Near
        Center
        Far
    End Enum

    Public Class PageArea
        Public ReadOnly Property Content As New System.Collections.Specialized.StringCollection
        Public Property Font As Font = New Font("Tahoma", 8.25!)
        Public Property LineAlignment As BrickAlignment = BrickAlignment.Near
    End Class

    Public Class PageHeaderFooter
        Public ReadOnly Property Header As New PageArea
        Public ReadOnly Property Footer As New PageArea
    End Class
End Namespace
