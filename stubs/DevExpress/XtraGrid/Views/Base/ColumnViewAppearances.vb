' Stands in for DevExpress.XtraGrid.Views.Base.ColumnViewAppearances: the appearances every column view has (the grid view's add more).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnViewAppearances
        Public ReadOnly Property FilterCloseButton As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ViewCaption As New DevExpress.Utils.AppearanceObject
    End Class

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum
End Namespace
