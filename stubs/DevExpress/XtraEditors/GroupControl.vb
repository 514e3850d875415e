' Stands in for DevExpress.XtraEditors.GroupControl: a panel with a frame and its caption (Text) at the top, in AppearanceCaption's font and colour.
Namespace DevExpress.XtraEditors
    Public Class GroupControl
        Inherits PanelControl

        ''' <summary>
        ''' The caption height is fixed here; DevExpress sizes the caption from its font and skin.
        ''' </summary>
        Private Const CaptionHeight As Integer = 20

        Public Sub New()
            Padding = New Padding(2, CaptionHeight, 2, 2)
            ResizeRedraw = True
            AddHandler AppearanceCaption.Changed, Sub() Invalidate()
        End Sub

        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim captionColor As Color = If(AppearanceCaption.ForeColor.IsEmpty, ForeColor, AppearanceCaption.ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.Font, Font), New Rectangle(4, 0, Width - 8, CaptionHeight), captionColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class
End Namespace
