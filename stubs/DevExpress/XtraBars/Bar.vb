' Stands in for DevExpress.XtraBars.Bar: a toolbar or menu bar's settings as the designer sets them (no bar is drawn).
Namespace DevExpress.XtraBars
    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public ReadOnly Property OptionsBar As New OptionsBar
    End Class

    ' Stands in for DevExpress.XtraBars.OptionsBar: a bar's options.
    Public Class OptionsBar
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class
End Namespace
