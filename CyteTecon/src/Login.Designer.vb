<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Me.lbUserID = New System.Windows.Forms.Label()
        Me.teUserID = New System.Windows.Forms.TextBox()
        Me.lbPassword = New System.Windows.Forms.Label()
        Me.tePassword = New System.Windows.Forms.TextBox()
        Me.btOK = New System.Windows.Forms.Button()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbUserID
        '
        Me.lbUserID.Location = New System.Drawing.Point(20, 23)
        Me.lbUserID.Name = "lbUserID"
        Me.lbUserID.Size = New System.Drawing.Size(90, 20)
        Me.lbUserID.Text = "User ID"
        '
        'teUserID
        '
        Me.teUserID.Location = New System.Drawing.Point(115, 20)
        Me.teUserID.Name = "teUserID"
        Me.teUserID.Size = New System.Drawing.Size(180, 20)
        Me.teUserID.TabIndex = 0
        '
        'lbPassword
        '
        Me.lbPassword.Location = New System.Drawing.Point(20, 55)
        Me.lbPassword.Name = "lbPassword"
        Me.lbPassword.Size = New System.Drawing.Size(90, 20)
        Me.lbPassword.Text = "Password"
        '
        'tePassword
        '
        Me.tePassword.Location = New System.Drawing.Point(115, 52)
        Me.tePassword.Name = "tePassword"
        Me.tePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tePassword.Size = New System.Drawing.Size(180, 20)
        Me.tePassword.TabIndex = 1
        '
        'btOK
        '
        Me.btOK.Location = New System.Drawing.Point(115, 92)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(85, 26)
        Me.btOK.TabIndex = 2
        Me.btOK.Text = "OK"
        '
        'btCancel
        '
        Me.btCancel.Location = New System.Drawing.Point(210, 92)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(85, 26)
        Me.btCancel.TabIndex = 3
        Me.btCancel.Text = "Cancel"
        '
        'Login
        '
        Me.AcceptButton = Me.btOK
        Me.ClientSize = New System.Drawing.Size(320, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbUserID)
        Me.Controls.Add(Me.teUserID)
        Me.Controls.Add(Me.lbPassword)
        Me.Controls.Add(Me.tePassword)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Me.btCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Login"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbUserID As System.Windows.Forms.Label
    Friend WithEvents teUserID As System.Windows.Forms.TextBox
    Friend WithEvents lbPassword As System.Windows.Forms.Label
    Friend WithEvents tePassword As System.Windows.Forms.TextBox
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button
End Class
