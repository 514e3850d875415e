' Stands in for DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection: adding a sort info sorts its column.
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.Generic.List(Of GridColumnSortInfo)

        Public Shadows Sub AddRange(ByVal infos As GridColumnSortInfo())
            MyBase.AddRange(infos)
            For Each info As GridColumnSortInfo In infos
                info.Column.SortOrder = info.SortOrder
            Next
        End Sub
    End Class
End Namespace
