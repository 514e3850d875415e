' Stands in for DevExpress.XtraEditors.PanelControl: a Windows Forms panel (its appearance and skin are held, not drawn).
Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        ' With a second back colour the panel is filled with a gradient from left to right.
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If Appearance.BackColor2.IsEmpty OrElse ClientSize.Width = 0 OrElse ClientSize.Height = 0 Then
                MyBase.OnPaintBackground(e)
                Return
            End If
            Using brush As New System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, BackColor, Appearance.BackColor2, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
