<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BasicInformation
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
        Me.lbSetupTitle = New System.Windows.Forms.Label()
        Me.cbInfo = New System.Windows.Forms.ComboBox()
        Me.lblInfoName = New System.Windows.Forms.Label()
        Me.teInfoName = New System.Windows.Forms.TextBox()
        Me.btInfoNew = New System.Windows.Forms.Button()
        Me.btInfoSave = New System.Windows.Forms.Button()
        Me.btInfoDelete = New System.Windows.Forms.Button()
        Me.lkExit = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lbSetupTitle
        '
        Me.lbSetupTitle.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbSetupTitle.Location = New System.Drawing.Point(12, 9)
        Me.lbSetupTitle.Name = "lbSetupTitle"
        Me.lbSetupTitle.Size = New System.Drawing.Size(260, 24)
        '
        'lkExit
        '
        Me.lkExit.Location = New System.Drawing.Point(300, 12)
        Me.lkExit.Name = "lkExit"
        Me.lkExit.Size = New System.Drawing.Size(60, 20)
        Me.lkExit.Text = "Exit"
        Me.lkExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbInfo
        '
        Me.cbInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbInfo.Location = New System.Drawing.Point(12, 44)
        Me.cbInfo.Name = "cbInfo"
        Me.cbInfo.Size = New System.Drawing.Size(348, 21)
        Me.cbInfo.TabIndex = 0
        '
        'lblInfoName
        '
        Me.lblInfoName.Location = New System.Drawing.Point(12, 80)
        Me.lblInfoName.Name = "lblInfoName"
        Me.lblInfoName.Size = New System.Drawing.Size(90, 20)
        Me.lblInfoName.Text = "Name"
        '
        'teInfoName
        '
        Me.teInfoName.Location = New System.Drawing.Point(108, 77)
        Me.teInfoName.Name = "teInfoName"
        Me.teInfoName.Size = New System.Drawing.Size(252, 20)
        Me.teInfoName.TabIndex = 1
        '
        'btInfoNew
        '
        Me.btInfoNew.Location = New System.Drawing.Point(108, 112)
        Me.btInfoNew.Name = "btInfoNew"
        Me.btInfoNew.Size = New System.Drawing.Size(80, 26)
        Me.btInfoNew.TabIndex = 2
        Me.btInfoNew.Text = "New"
        '
        'btInfoSave
        '
        Me.btInfoSave.Location = New System.Drawing.Point(194, 112)
        Me.btInfoSave.Name = "btInfoSave"
        Me.btInfoSave.Size = New System.Drawing.Size(80, 26)
        Me.btInfoSave.TabIndex = 3
        Me.btInfoSave.Text = "Save"
        '
        'btInfoDelete
        '
        Me.btInfoDelete.Location = New System.Drawing.Point(280, 112)
        Me.btInfoDelete.Name = "btInfoDelete"
        Me.btInfoDelete.Size = New System.Drawing.Size(80, 26)
        Me.btInfoDelete.TabIndex = 4
        Me.btInfoDelete.Text = "Delete"
        '
        'BasicInformation
        '
        Me.ClientSize = New System.Drawing.Size(374, 152)
        Me.Controls.Add(Me.lbSetupTitle)
        Me.Controls.Add(Me.lkExit)
        Me.Controls.Add(Me.cbInfo)
        Me.Controls.Add(Me.lblInfoName)
        Me.Controls.Add(Me.teInfoName)
        Me.Controls.Add(Me.btInfoNew)
        Me.Controls.Add(Me.btInfoSave)
        Me.Controls.Add(Me.btInfoDelete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BasicInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbSetupTitle As System.Windows.Forms.Label
    Friend WithEvents cbInfo As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfoName As System.Windows.Forms.Label
    Friend WithEvents teInfoName As System.Windows.Forms.TextBox
    Friend WithEvents btInfoNew As System.Windows.Forms.Button
    Friend WithEvents btInfoSave As System.Windows.Forms.Button
    Friend WithEvents btInfoDelete As System.Windows.Forms.Button
    Friend WithEvents lkExit As System.Windows.Forms.LinkLabel
End Class
