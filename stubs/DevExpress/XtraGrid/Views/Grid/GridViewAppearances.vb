' Stands in for DevExpress.XtraGrid.Views.Grid.GridViewAppearances: the appearances of a grid view's parts, held only.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridViewAppearances
        Inherits DevExpress.XtraGrid.Views.Base.ColumnViewAppearances

        Public ReadOnly Property BandPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property BandPanelBackground As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ColumnFilterButton As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property CustomizationFormHint As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property DetailTip As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Empty As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property EvenRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FixedLine As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FocusedCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FocusedRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupButton As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HideSelectionRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HorzLine As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OddRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Preview As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Row As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property RowSeparator As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property SelectedRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property TopNewRow As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property VertLine As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
