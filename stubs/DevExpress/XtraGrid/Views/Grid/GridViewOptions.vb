' Stands in for the option classes of DevExpress.XtraGrid.Views.Grid.GridView (behaviour, detail, find, print, selection, view, layout), held only.
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Plain properties: a change raises no notification here, unlike DevExpress option classes,
    ''' which tell their view so it can redraw or re-lay out.
    ''' </summary>
    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DevExpress.Utils.DefaultBoolean
        Public Property AllowDeleteRows As DevExpress.Utils.DefaultBoolean
        Public Property Editable As Boolean = True
        Public Property KeepFocusedRowOnUpdate As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsDetail
        Public Property SmartDetailExpand As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
    End Class

    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property ExpandAllDetails As Boolean
        Public Property PrintDetails As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        ' More than one row may be selected (GridView.SelectRow, SelectAll; Ctrl and Shift clicks).
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
    End Class

    Public Class GridOptionsView
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowGroupedColumns As Boolean
    End Class

    Public Class GridOptionsLayout
        Public Property StoreAllOptions As Boolean
    End Class
End Namespace
