<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CyteTecModuleFormBioMetrics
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CyteTecModuleFormBioMetrics))
        Me.Bar = New DevExpress.XtraBars.Bar()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbTitle = New DevExpress.XtraEditors.LabelControl()
        Me.EmptySpaceItem37 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem38 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem88 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem91 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tmrPacket = New System.Windows.Forms.Timer()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem91, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar
        '
        Me.Bar.BarName = "MainMenu"
        Me.Bar.DockCol = 0
        Me.Bar.DockRow = 0
        Me.Bar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar.OptionsBar.DrawDragBorder = False
        Me.Bar.OptionsBar.MultiLine = True
        Me.Bar.OptionsBar.UseWholeRow = True
        Me.Bar.Text = "MainMenu"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lbTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.SkinName = "Darkroom"
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(534, 50)
        Me.PanelControl1.TabIndex = 8
        '
        'lbTitle
        '
        Me.lbTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbTitle.Location = New System.Drawing.Point(12, 12)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(337, 25)
        Me.lbTitle.TabIndex = 161
        Me.lbTitle.Text = "Communication Module (BioMetrics)"
        '
        'EmptySpaceItem37
        '
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(1012, 10)
        Me.EmptySpaceItem37.Text = "EmptySpaceItem37"
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.CustomizationFormText = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(134, 24)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(632, 10)
        Me.EmptySpaceItem38.Text = "EmptySpaceItem38"
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem88
        '
        Me.EmptySpaceItem88.AllowHotTrack = False
        Me.EmptySpaceItem88.CustomizationFormText = "EmptySpaceItem88"
        Me.EmptySpaceItem88.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem88.Name = "EmptySpaceItem88"
        Me.EmptySpaceItem88.Size = New System.Drawing.Size(1056, 246)
        Me.EmptySpaceItem88.Text = "EmptySpaceItem88"
        Me.EmptySpaceItem88.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem91
        '
        Me.EmptySpaceItem91.AllowHotTrack = False
        Me.EmptySpaceItem91.CustomizationFormText = "EmptySpaceItem91"
        Me.EmptySpaceItem91.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem91.Name = "EmptySpaceItem91"
        Me.EmptySpaceItem91.Size = New System.Drawing.Size(1056, 23)
        Me.EmptySpaceItem91.Text = "EmptySpaceItem91"
        Me.EmptySpaceItem91.TextSize = New System.Drawing.Size(0, 0)
        '
        'tmrPacket
        '
        Me.tmrPacket.Interval = 1000
        '
        'CyteTecModuleFormBioMetrics
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 261)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CyteTecModuleFormBioMetrics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Communication Module (BioMetrics) : Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem91, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Bar As DevExpress.XtraBars.Bar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents EmptySpaceItem37 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem38 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lbTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem88 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem91 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tmrPacket As System.Windows.Forms.Timer

End Class
