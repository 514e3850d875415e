<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CyteTecModuleForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbTitle = New DevExpress.XtraEditors.LabelControl()
        Me.tmrPacket = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(510, 25)
        Me.lbTitle.TabIndex = 161
        Me.lbTitle.Text = "Communication Module"
        '
        'tmrPacket
        '
        Me.tmrPacket.Interval = 1000
        '
        'CyteTecModuleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 61)
        Me.Controls.Add(Me.lbTitle)
        Me.Name = "CyteTecModuleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Communication Module"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrPacket As System.Windows.Forms.Timer

End Class
