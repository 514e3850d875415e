' Fire warning window: the monitors (019, 016) show it when a controller reports a fire event.
Public Class FireWarning
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The label fills the window, so its red background colours the whole client area and the text
    ''' stays centred at any size.
    ''' </summary>
    Private lbFireWarning As Label

    Public Sub New()
        lbFireWarning = New Label
        lbFireWarning.Dock = DockStyle.Fill
        lbFireWarning.TextAlign = ContentAlignment.MiddleCenter
        lbFireWarning.Font = New Font("Tahoma", 28.0!, FontStyle.Bold)
        lbFireWarning.ForeColor = Color.White
        lbFireWarning.BackColor = Color.Red
        lbFireWarning.Text = "FIRE ALARM"
        Me.Controls.Add(lbFireWarning)
        Me.ClientSize = New Size(420, 160)
        Me.StartPosition = FormStartPosition.CenterScreen
        ' TopMost keeps the warning above other windows until it is closed.
        Me.TopMost = True
        Me.Text = "Fire Warning"
    End Sub

End Class
