' Stands in for DevExpress.XtraBars.Bar, BarDockStyle and BarOptions: a bar of a bar manager, its name, place and options (held only; no bar is drawn).
Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Class BarOptions
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class
End Namespace
