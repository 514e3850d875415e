<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommunicationStatus
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.lbProgress = New System.Windows.Forms.Label()
        Me.grdStatus = New System.Windows.Forms.DataGridView()
        Me.btClose = New System.Windows.Forms.Button()
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        CType(Me.grdStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lbTitle.Location = New System.Drawing.Point(12, 9)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(480, 24)
        Me.lbTitle.Text = "Communication Status"
        '
        'lbProgress
        '
        Me.lbProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbProgress.Location = New System.Drawing.Point(500, 9)
        Me.lbProgress.Name = "lbProgress"
        Me.lbProgress.Size = New System.Drawing.Size(112, 24)
        Me.lbProgress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdStatus
        '
        Me.grdStatus.AllowUserToAddRows = False
        Me.grdStatus.AllowUserToDeleteRows = False
        Me.grdStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdStatus.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdStatus.Location = New System.Drawing.Point(12, 40)
        Me.grdStatus.Name = "grdStatus"
        Me.grdStatus.ReadOnly = True
        Me.grdStatus.Size = New System.Drawing.Size(600, 260)
        '
        'btClose
        '
        Me.btClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btClose.Location = New System.Drawing.Point(522, 310)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(90, 26)
        Me.btClose.Text = "Close"
        '
        'tmrStatus
        '
        Me.tmrStatus.Interval = 1000
        '
        'CommunicationStatus
        '
        Me.ClientSize = New System.Drawing.Size(624, 346)
        Me.Controls.Add(Me.lbTitle)
        Me.Controls.Add(Me.lbProgress)
        Me.Controls.Add(Me.grdStatus)
        Me.Controls.Add(Me.btClose)
        Me.Name = "CommunicationStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Communication Status"
        CType(Me.grdStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents lbProgress As System.Windows.Forms.Label
    Friend WithEvents grdStatus As System.Windows.Forms.DataGridView
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents tmrStatus As System.Windows.Forms.Timer

End Class
