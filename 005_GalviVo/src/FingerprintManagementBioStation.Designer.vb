<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FingerprintManagementBioStation
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FingerprintManagementBioStation))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tbEnrollPassword = New DevExpress.XtraEditors.TextEdit()
        Me.tbEnrollNumber = New DevExpress.XtraEditors.TextEdit()
        Me.ceEnrFingerprint2 = New DevExpress.XtraEditors.CheckEdit()
        Me.teFingerprint2 = New DevExpress.XtraEditors.TextEdit()
        Me.ceEnrFingerprint1 = New DevExpress.XtraEditors.CheckEdit()
        Me.teFingerprint1 = New DevExpress.XtraEditors.TextEdit()
        Me.tbCardNo = New DevExpress.XtraEditors.TextEdit()
        Me.tbName = New DevExpress.XtraEditors.TextEdit()
        Me.tbEmployeeID = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpPersonInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lbEnrEmployeeID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrNumber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEnrCardNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrFingerprint1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lbEnrFingerprint2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.tbEnrollPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEnrollNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrFingerprint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFingerprint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceEnrFingerprint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFingerprint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbEmployeeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrEmployeeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrCardNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrFingerprint1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbEnrFingerprint2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tbEnrollPassword)
        Me.LayoutControl1.Controls.Add(Me.tbEnrollNumber)
        Me.LayoutControl1.Controls.Add(Me.ceEnrFingerprint2)
        Me.LayoutControl1.Controls.Add(Me.teFingerprint2)
        Me.LayoutControl1.Controls.Add(Me.ceEnrFingerprint1)
        Me.LayoutControl1.Controls.Add(Me.teFingerprint1)
        Me.LayoutControl1.Controls.Add(Me.tbCardNo)
        Me.LayoutControl1.Controls.Add(Me.tbName)
        Me.LayoutControl1.Controls.Add(Me.tbEmployeeID)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(546, 231)
        Me.LayoutControl1.TabIndex = 12
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tbEnrollPassword
        '
        Me.tbEnrollPassword.Location = New System.Drawing.Point(344, 91)
        Me.tbEnrollPassword.Name = "tbEnrollPassword"
        Me.tbEnrollPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEnrollPassword.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEnrollPassword.Properties.Appearance.Options.UseFont = True
        Me.tbEnrollPassword.Properties.Appearance.Options.UseForeColor = True
        Me.tbEnrollPassword.Size = New System.Drawing.Size(178, 20)
        Me.tbEnrollPassword.StyleController = Me.LayoutControl1
        Me.tbEnrollPassword.TabIndex = 14
        Me.tbEnrollPassword.TabStop = False
        '
        'tbEnrollNumber
        '
        Me.tbEnrollNumber.Location = New System.Drawing.Point(93, 115)
        Me.tbEnrollNumber.Name = "tbEnrollNumber"
        Me.tbEnrollNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEnrollNumber.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEnrollNumber.Properties.Appearance.Options.UseFont = True
        Me.tbEnrollNumber.Properties.Appearance.Options.UseForeColor = True
        Me.tbEnrollNumber.Size = New System.Drawing.Size(429, 20)
        Me.tbEnrollNumber.StyleController = Me.LayoutControl1
        Me.tbEnrollNumber.TabIndex = 13
        Me.tbEnrollNumber.TabStop = False
        '
        'ceEnrFingerprint2
        '
        Me.ceEnrFingerprint2.Location = New System.Drawing.Point(502, 187)
        Me.ceEnrFingerprint2.Name = "ceEnrFingerprint2"
        Me.ceEnrFingerprint2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceEnrFingerprint2.Properties.Appearance.Options.UseFont = True
        Me.ceEnrFingerprint2.Properties.Caption = ""
        Me.ceEnrFingerprint2.Size = New System.Drawing.Size(20, 19)
        Me.ceEnrFingerprint2.StyleController = Me.LayoutControl1
        Me.ceEnrFingerprint2.TabIndex = 13
        Me.ceEnrFingerprint2.TabStop = False
        '
        'teFingerprint2
        '
        Me.teFingerprint2.Location = New System.Drawing.Point(93, 187)
        Me.teFingerprint2.Name = "teFingerprint2"
        Me.teFingerprint2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teFingerprint2.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.teFingerprint2.Properties.Appearance.Options.UseFont = True
        Me.teFingerprint2.Properties.Appearance.Options.UseForeColor = True
        Me.teFingerprint2.Properties.ReadOnly = True
        Me.teFingerprint2.Size = New System.Drawing.Size(405, 20)
        Me.teFingerprint2.StyleController = Me.LayoutControl1
        Me.teFingerprint2.TabIndex = 21
        Me.teFingerprint2.TabStop = False
        '
        'ceEnrFingerprint1
        '
        Me.ceEnrFingerprint1.Location = New System.Drawing.Point(502, 163)
        Me.ceEnrFingerprint1.Name = "ceEnrFingerprint1"
        Me.ceEnrFingerprint1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ceEnrFingerprint1.Properties.Appearance.Options.UseFont = True
        Me.ceEnrFingerprint1.Properties.Caption = ""
        Me.ceEnrFingerprint1.Size = New System.Drawing.Size(20, 19)
        Me.ceEnrFingerprint1.StyleController = Me.LayoutControl1
        Me.ceEnrFingerprint1.TabIndex = 13
        Me.ceEnrFingerprint1.TabStop = False
        '
        'teFingerprint1
        '
        Me.teFingerprint1.Location = New System.Drawing.Point(93, 163)
        Me.teFingerprint1.Name = "teFingerprint1"
        Me.teFingerprint1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teFingerprint1.Properties.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.teFingerprint1.Properties.Appearance.Options.UseFont = True
        Me.teFingerprint1.Properties.Appearance.Options.UseForeColor = True
        Me.teFingerprint1.Properties.ReadOnly = True
        Me.teFingerprint1.Size = New System.Drawing.Size(405, 20)
        Me.teFingerprint1.StyleController = Me.LayoutControl1
        Me.teFingerprint1.TabIndex = 20
        Me.teFingerprint1.TabStop = False
        '
        'tbCardNo
        '
        Me.tbCardNo.Location = New System.Drawing.Point(93, 91)
        Me.tbCardNo.Name = "tbCardNo"
        Me.tbCardNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCardNo.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbCardNo.Properties.Appearance.Options.UseFont = True
        Me.tbCardNo.Properties.Appearance.Options.UseForeColor = True
        Me.tbCardNo.Properties.ReadOnly = True
        Me.tbCardNo.Size = New System.Drawing.Size(178, 20)
        Me.tbCardNo.StyleController = Me.LayoutControl1
        Me.tbCardNo.TabIndex = 16
        Me.tbCardNo.TabStop = False
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(93, 43)
        Me.tbName.Name = "tbName"
        Me.tbName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbName.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbName.Properties.Appearance.Options.UseFont = True
        Me.tbName.Properties.Appearance.Options.UseForeColor = True
        Me.tbName.Properties.ReadOnly = True
        Me.tbName.Size = New System.Drawing.Size(429, 20)
        Me.tbName.StyleController = Me.LayoutControl1
        Me.tbName.TabIndex = 25
        Me.tbName.TabStop = False
        '
        'tbEmployeeID
        '
        Me.tbEmployeeID.Location = New System.Drawing.Point(93, 67)
        Me.tbEmployeeID.Name = "tbEmployeeID"
        Me.tbEmployeeID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEmployeeID.Properties.Appearance.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.tbEmployeeID.Properties.Appearance.Options.UseFont = True
        Me.tbEmployeeID.Properties.Appearance.Options.UseForeColor = True
        Me.tbEmployeeID.Properties.ReadOnly = True
        Me.tbEmployeeID.Size = New System.Drawing.Size(429, 20)
        Me.tbEmployeeID.StyleController = Me.LayoutControl1
        Me.tbEmployeeID.TabIndex = 15
        Me.tbEmployeeID.TabStop = False
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpPersonInfo, Me.LayoutControlGroup1})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(546, 231)
        Me.LayoutControlGroup.Text = "LayoutControlGroup"
        Me.LayoutControlGroup.TextVisible = False
        '
        'grpPersonInfo
        '
        Me.grpPersonInfo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPersonInfo.AppearanceGroup.Options.UseFont = True
        Me.grpPersonInfo.CustomizationFormText = "LayoutControlGroup3"
        Me.grpPersonInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEnrEmployeeID, Me.lblEnrPassword, Me.lbEnrName, Me.lblEnrNumber, Me.lblEnrCardNo})
        Me.grpPersonInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpPersonInfo.Name = "grpPersonInfo"
        Me.grpPersonInfo.Size = New System.Drawing.Size(526, 139)
        Me.grpPersonInfo.Text = "Person Info"
        '
        'lbEnrEmployeeID
        '
        Me.lbEnrEmployeeID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrEmployeeID.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrEmployeeID.Control = Me.tbEmployeeID
        Me.lbEnrEmployeeID.CustomizationFormText = "LayoutControlItem1"
        Me.lbEnrEmployeeID.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrEmployeeID.Name = "lbEnrEmployeeID"
        Me.lbEnrEmployeeID.Size = New System.Drawing.Size(502, 24)
        Me.lbEnrEmployeeID.Text = "Employee ID"
        Me.lbEnrEmployeeID.TextSize = New System.Drawing.Size(66, 13)
        '
        'lblEnrPassword
        '
        Me.lblEnrPassword.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrPassword.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrPassword.Control = Me.tbEnrollPassword
        Me.lblEnrPassword.CustomizationFormText = "Password"
        Me.lblEnrPassword.Location = New System.Drawing.Point(251, 48)
        Me.lblEnrPassword.Name = "lblEnrPassword"
        Me.lblEnrPassword.Size = New System.Drawing.Size(251, 24)
        Me.lblEnrPassword.Text = "Password"
        Me.lblEnrPassword.TextSize = New System.Drawing.Size(66, 13)
        Me.lblEnrPassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbEnrName
        '
        Me.lbEnrName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrName.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrName.Control = Me.tbName
        Me.lbEnrName.CustomizationFormText = "LayoutControlItem2"
        Me.lbEnrName.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrName.Name = "lbEnrName"
        Me.lbEnrName.Size = New System.Drawing.Size(502, 24)
        Me.lbEnrName.Text = "Name"
        Me.lbEnrName.TextSize = New System.Drawing.Size(66, 13)
        '
        'lblEnrNumber
        '
        Me.lblEnrNumber.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrNumber.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrNumber.Control = Me.tbEnrollNumber
        Me.lblEnrNumber.CustomizationFormText = "Enroll Number"
        Me.lblEnrNumber.Location = New System.Drawing.Point(0, 72)
        Me.lblEnrNumber.Name = "lblEnrNumber"
        Me.lblEnrNumber.Size = New System.Drawing.Size(502, 24)
        Me.lblEnrNumber.Text = "Enroll Number"
        Me.lblEnrNumber.TextSize = New System.Drawing.Size(66, 13)
        '
        'lblEnrCardNo
        '
        Me.lblEnrCardNo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrCardNo.AppearanceItemCaption.Options.UseFont = True
        Me.lblEnrCardNo.Control = Me.tbCardNo
        Me.lblEnrCardNo.CustomizationFormText = "LayoutControlItem3"
        Me.lblEnrCardNo.Location = New System.Drawing.Point(0, 48)
        Me.lblEnrCardNo.Name = "lblEnrCardNo"
        Me.lblEnrCardNo.Size = New System.Drawing.Size(251, 24)
        Me.lblEnrCardNo.Text = "Card No."
        Me.lblEnrCardNo.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = " "
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem8, Me.lbEnrFingerprint1, Me.lbEnrFingerprint2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(526, 72)
        Me.LayoutControlGroup1.Text = " "
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ceEnrFingerprint1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(478, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(24, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ceEnrFingerprint2
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(478, 24)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(24, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'lbEnrFingerprint1
        '
        Me.lbEnrFingerprint1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrFingerprint1.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrFingerprint1.Control = Me.teFingerprint1
        Me.lbEnrFingerprint1.CustomizationFormText = "LayoutControlItem5"
        Me.lbEnrFingerprint1.Location = New System.Drawing.Point(0, 0)
        Me.lbEnrFingerprint1.Name = "lbEnrFingerprint1"
        Me.lbEnrFingerprint1.Size = New System.Drawing.Size(478, 24)
        Me.lbEnrFingerprint1.Text = "Finger #1"
        Me.lbEnrFingerprint1.TextSize = New System.Drawing.Size(66, 13)
        '
        'lbEnrFingerprint2
        '
        Me.lbEnrFingerprint2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnrFingerprint2.AppearanceItemCaption.Options.UseFont = True
        Me.lbEnrFingerprint2.Control = Me.teFingerprint2
        Me.lbEnrFingerprint2.CustomizationFormText = "LayoutControlItem7"
        Me.lbEnrFingerprint2.Location = New System.Drawing.Point(0, 24)
        Me.lbEnrFingerprint2.Name = "lbEnrFingerprint2"
        Me.lbEnrFingerprint2.Size = New System.Drawing.Size(478, 24)
        Me.lbEnrFingerprint2.Text = "Finger #2"
        Me.lbEnrFingerprint2.TextSize = New System.Drawing.Size(66, 13)
        '
        'FingerprintManagementBioStation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 231)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FingerprintManagementBioStation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fingerprint Management (BioStation)"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.tbEnrollPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEnrollNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEnrFingerprint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFingerprint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceEnrFingerprint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFingerprint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbCardNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbEmployeeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrEmployeeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrCardNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrFingerprint1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbEnrFingerprint2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tbEmployeeID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbCardNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teFingerprint1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ceEnrFingerprint1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teFingerprint2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ceEnrFingerprint2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbEnrollNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbEnrollPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpPersonInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbEnrEmployeeID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEnrPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEnrName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEnrNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEnrCardNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEnrFingerprint1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbEnrFingerprint2 As DevExpress.XtraLayout.LayoutControlItem
End Class
