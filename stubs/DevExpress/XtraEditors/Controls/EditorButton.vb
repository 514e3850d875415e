' Stands in for DevExpress.XtraEditors.Controls.EditorButton and ButtonPredefines: the drop-down button of an editor (the combo box draws its own).
Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
        Ellipsis
        Glyph
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Combo)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class
End Namespace
