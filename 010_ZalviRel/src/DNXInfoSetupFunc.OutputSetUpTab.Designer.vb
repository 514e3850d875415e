Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentOutputSetUpTab()
        '
        'EmptySpaceItem44
        '
        Me.EmptySpaceItem44.Location = New System.Drawing.Point(706, 189)
        Me.EmptySpaceItem44.MaxSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem44.MinSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem44.Name = "EmptySpaceItem44"
        Me.EmptySpaceItem44.Size = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem44.Text = "EmptySpaceItem44"
        Me.EmptySpaceItem44.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(706, 243)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(34, 97)
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CustomizationFormText = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblGlobalAPBReader})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(307, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(433, 48)
        Me.LayoutControlGroup15.Text = "LayoutControlGroup15"
        Me.LayoutControlGroup15.TextVisible = False
        '
        'lblGlobalAPBReader
        '
        Me.lblGlobalAPBReader.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlobalAPBReader.AppearanceItemCaption.Options.UseFont = True
        Me.lblGlobalAPBReader.Control = Me.cbeFuGAPBReader
        Me.lblGlobalAPBReader.CustomizationFormText = "LayoutControlItem26"
        Me.lblGlobalAPBReader.Location = New System.Drawing.Point(0, 0)
        Me.lblGlobalAPBReader.Name = "lblGlobalAPBReader"
        Me.lblGlobalAPBReader.Size = New System.Drawing.Size(409, 24)
        Me.lblGlobalAPBReader.Text = "Reader"
        Me.lblGlobalAPBReader.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblGlobalAPBReaderList})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(300, 646)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup7"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'lblGlobalAPBReaderList
        '
        Me.lblGlobalAPBReaderList.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlobalAPBReaderList.AppearanceItemCaption.Options.UseFont = True
        Me.lblGlobalAPBReaderList.Control = Me.tvwFuGAPBReaderList
        Me.lblGlobalAPBReaderList.CustomizationFormText = "LayoutControlItem34"
        Me.lblGlobalAPBReaderList.Location = New System.Drawing.Point(0, 0)
        Me.lblGlobalAPBReaderList.Name = "lblGlobalAPBReaderList"
        Me.lblGlobalAPBReaderList.Size = New System.Drawing.Size(276, 622)
        Me.lblGlobalAPBReaderList.Text = "Global Anti-Passback Reader List"
        Me.lblGlobalAPBReaderList.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblGlobalAPBReaderList.TextSize = New System.Drawing.Size(156, 13)
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(706, 471)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.Text = "EmptySpaceItem23"
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpGlobalAPBPermitReaders
        '
        Me.grpGlobalAPBPermitReaders.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGlobalAPBPermitReaders.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpGlobalAPBPermitReaders.AppearanceGroup.Options.UseFont = True
        Me.grpGlobalAPBPermitReaders.AppearanceGroup.Options.UseForeColor = True
        Me.grpGlobalAPBPermitReaders.CustomizationFormText = "Permit Readers"
        Me.grpGlobalAPBPermitReaders.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
        Me.grpGlobalAPBPermitReaders.Location = New System.Drawing.Point(740, 58)
        Me.grpGlobalAPBPermitReaders.Name = "grpGlobalAPBPermitReaders"
        Me.grpGlobalAPBPermitReaders.Size = New System.Drawing.Size(400, 282)
        Me.grpGlobalAPBPermitReaders.Text = "Permit Readers"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.grdFuGAPBPermitReaders
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(376, 239)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btFuGAPBDenyReaderAdd
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(706, 441)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(27, 30)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem32"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextToControlDistance = 0
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(706, 525)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(34, 121)
        Me.EmptySpaceItem24.Text = "EmptySpaceItem24"
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.btFuGAPBDenyReaderRemove
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(706, 495)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(27, 30)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(706, 340)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(34, 101)
        Me.EmptySpaceItem25.Text = "EmptySpaceItem25"
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabOutputGroup
        '
        Me.tabOutputGroup.CustomizationFormText = "Output Group"
        Me.tabOutputGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.tabOutputGroup.Location = New System.Drawing.Point(0, 0)
        Me.tabOutputGroup.Name = "tabOutputGroup"
        Me.tabOutputGroup.Size = New System.Drawing.Size(1140, 646)
        Me.tabOutputGroup.Text = "Output Group"
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.TabbedControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup2.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup2.CustomizationFormText = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.tabFuOutputSetUp
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1140, 646)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabFuOutputSetUp, Me.tabFuOutputGroup})
        Me.TabbedControlGroup2.Text = "TabbedControlGroup2"
        '
        'tabFuOutputSetUp
        '
        Me.tabFuOutputSetUp.CustomizationFormText = "Output Set Up"
        Me.tabFuOutputSetUp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup18, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.EmptySpaceItem29, Me.SplitterItem9, Me.EmptySpaceItem31, Me.grpFuOutputSetUpOutputList, Me.EmptySpaceItem28, Me.LayoutControlItem55, Me.EmptySpaceItem32, Me.LayoutControlItem56, Me.EmptySpaceItem33, Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp, Me.LayoutControlGroup19, Me.LayoutControlGroup20, Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp})
        Me.tabFuOutputSetUp.Location = New System.Drawing.Point(0, 0)
        Me.tabFuOutputSetUp.Name = "tabFuOutputSetUp"
        Me.tabFuOutputSetUp.Size = New System.Drawing.Size(1116, 600)
        Me.tabFuOutputSetUp.Text = "Output Set Up"
        '
        'LayoutControlGroup18
        '
        Me.LayoutControlGroup18.CustomizationFormText = "LayoutControlGroup18"
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem, Me.LayoutControlItem46})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(277, 600)
        Me.LayoutControlGroup18.Text = "LayoutControlGroup18"
        Me.LayoutControlGroup18.TextVisible = False
        '
        'LayoutControlItem
        '
        Me.LayoutControlItem.Control = Me.tvwFuOutputSetUpList
        Me.LayoutControlItem.CustomizationFormText = "Output Group List"
        Me.LayoutControlItem.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem.Name = "LayoutControlItem"
        Me.LayoutControlItem.Size = New System.Drawing.Size(253, 559)
        Me.LayoutControlItem.Text = "Output Group List"
        Me.LayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem.TextToControlDistance = 0
        Me.LayoutControlItem.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.lblFuOutputSetUpList
        Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(89, 17)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(253, 17)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.Text = "LayoutControlItem46"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextToControlDistance = 0
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.btnFuOutputSetUpSave
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(717, 0)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(200, 48)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.btnFuOutputSetUpDelete
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(917, 0)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(52, 26)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(199, 48)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(284, 48)
        Me.EmptySpaceItem29.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(832, 10)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem29.Text = "EmptySpaceItem29"
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem9
        '
        Me.SplitterItem9.AllowHotTrack = True
        Me.SplitterItem9.CustomizationFormText = "SplitterItem9"
        Me.SplitterItem9.Location = New System.Drawing.Point(277, 0)
        Me.SplitterItem9.Name = "SplitterItem9"
        Me.SplitterItem9.Size = New System.Drawing.Size(7, 600)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.CustomizationFormText = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(284, 106)
        Me.EmptySpaceItem31.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem31.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(832, 10)
        Me.EmptySpaceItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem31.Text = "EmptySpaceItem31"
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpFuOutputSetUpOutputList
        '
        Me.grpFuOutputSetUpOutputList.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuOutputSetUpOutputList.AppearanceGroup.Options.UseFont = True
        Me.grpFuOutputSetUpOutputList.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuOutputSetUpOutputList.AppearanceItemCaption.Options.UseFont = True
        Me.grpFuOutputSetUpOutputList.CustomizationFormText = "Output List"
        Me.grpFuOutputSetUpOutputList.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem57})
        Me.grpFuOutputSetUpOutputList.Location = New System.Drawing.Point(284, 116)
        Me.grpFuOutputSetUpOutputList.Name = "grpFuOutputSetUpOutputList"
        Me.grpFuOutputSetUpOutputList.Size = New System.Drawing.Size(399, 484)
        Me.grpFuOutputSetUpOutputList.Text = "Output List"
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.grdFuOutputSetUpOutputList
        Me.LayoutControlItem57.CustomizationFormText = "LayoutControlItem57"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(375, 441)
        Me.LayoutControlItem57.Text = "LayoutControlItem57"
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextToControlDistance = 0
        Me.LayoutControlItem57.TextVisible = False
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(683, 116)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(34, 319)
        Me.EmptySpaceItem28.Text = "EmptySpaceItem28"
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.btFuOutputSetUpOutputAdd
        Me.LayoutControlItem55.CustomizationFormText = "LayoutControlItem55"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(683, 435)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem55.Text = "LayoutControlItem55"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextToControlDistance = 0
        Me.LayoutControlItem55.TextVisible = False
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.AllowHotTrack = False
        Me.EmptySpaceItem32.CustomizationFormText = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(683, 465)
        Me.EmptySpaceItem32.MaxSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem32.MinSize = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(34, 24)
        Me.EmptySpaceItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem32.Text = "EmptySpaceItem32"
        Me.EmptySpaceItem32.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.btFuOutputSetUpOutputRemove
        Me.LayoutControlItem56.CustomizationFormText = "LayoutControlItem56"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(683, 489)
        Me.LayoutControlItem56.MaxSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem56.MinSize = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(34, 30)
        Me.LayoutControlItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem56.Text = "LayoutControlItem56"
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem56.TextToControlDistance = 0
        Me.LayoutControlItem56.TextVisible = False
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.CustomizationFormText = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(683, 519)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(34, 81)
        Me.EmptySpaceItem33.Text = "EmptySpaceItem33"
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpFuGlobalOutputSetUpOutputListOfOutputSetUp
        '
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.ForeColor = System.Drawing.Color.DodgerBlue
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.Options.UseFont = True
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.Options.UseForeColor = True
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.AppearanceItemCaption.Options.UseFont = True
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.CustomizationFormText = "Output List of Output Group"
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35})
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.Location = New System.Drawing.Point(717, 363)
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.Name = "grpFuGlobalOutputSetUpOutputListOfOutputSetUp"
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.Size = New System.Drawing.Size(399, 237)
        Me.grpFuGlobalOutputSetUpOutputListOfOutputSetUp.Text = "Output List Of Output Set Up (Global)"
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(375, 194)
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlGroup19
        '
        Me.LayoutControlGroup19.CustomizationFormText = "LayoutControlGroup19"
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuOutputSetUpMainController})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(433, 48)
        Me.LayoutControlGroup19.Text = "LayoutControlGroup19"
        Me.LayoutControlGroup19.TextVisible = False
        '
        'lblFuOutputSetUpMainController
        '
        Me.lblFuOutputSetUpMainController.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuOutputSetUpMainController.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuOutputSetUpMainController.Control = Me.cmbFuOutputSetUpController
        Me.lblFuOutputSetUpMainController.CustomizationFormText = "Main Controller"
        Me.lblFuOutputSetUpMainController.Location = New System.Drawing.Point(0, 0)
        Me.lblFuOutputSetUpMainController.Name = "lblFuOutputSetUpMainController"
        Me.lblFuOutputSetUpMainController.Size = New System.Drawing.Size(409, 24)
        Me.lblFuOutputSetUpMainController.Text = "Main Controller"
        Me.lblFuOutputSetUpMainController.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlGroup20
        '
        Me.LayoutControlGroup20.CustomizationFormText = "LayoutControlGroup20"
        Me.LayoutControlGroup20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblFuOutputSetUpCode, Me.lblFuOutputSetUpName, Me.EmptySpaceItem39})
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(284, 58)
        Me.LayoutControlGroup20.Name = "LayoutControlGroup20"
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(832, 48)
        Me.LayoutControlGroup20.Text = "LayoutControlGroup20"
        Me.LayoutControlGroup20.TextVisible = False
        '
        'lblFuOutputSetUpCode
        '
        Me.lblFuOutputSetUpCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuOutputSetUpCode.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuOutputSetUpCode.Control = Me.cmbFuOutputSetUpCode
        Me.lblFuOutputSetUpCode.CustomizationFormText = "Group Code"
        Me.lblFuOutputSetUpCode.Location = New System.Drawing.Point(0, 0)
        Me.lblFuOutputSetUpCode.Name = "lblFuOutputSetUpCode"
        Me.lblFuOutputSetUpCode.Size = New System.Drawing.Size(409, 24)
        Me.lblFuOutputSetUpCode.Text = "Group Set Up Code"
        Me.lblFuOutputSetUpCode.TextSize = New System.Drawing.Size(156, 13)
        '
        'lblFuOutputSetUpName
        '
        Me.lblFuOutputSetUpName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuOutputSetUpName.AppearanceItemCaption.Options.UseFont = True
        Me.lblFuOutputSetUpName.Control = Me.txtFuOutputSetUpName
        Me.lblFuOutputSetUpName.CustomizationFormText = "Output Group Name"
        Me.lblFuOutputSetUpName.Location = New System.Drawing.Point(421, 0)
        Me.lblFuOutputSetUpName.Name = "lblFuOutputSetUpName"
        Me.lblFuOutputSetUpName.Size = New System.Drawing.Size(387, 24)
        Me.lblFuOutputSetUpName.Text = "Output Set Up Name"
        Me.lblFuOutputSetUpName.TextSize = New System.Drawing.Size(156, 13)
        '
        'EmptySpaceItem39
        '
        Me.EmptySpaceItem39.AllowHotTrack = False
        Me.EmptySpaceItem39.CustomizationFormText = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Location = New System.Drawing.Point(409, 0)
        Me.EmptySpaceItem39.MaxSize = New System.Drawing.Size(12, 24)
        Me.EmptySpaceItem39.MinSize = New System.Drawing.Size(12, 24)
        Me.EmptySpaceItem39.Name = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Size = New System.Drawing.Size(12, 24)
        Me.EmptySpaceItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem39.Text = "EmptySpaceItem39"
        Me.EmptySpaceItem39.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpFuLocalOutputSetUpOutputListOfOutputSetUp
        '
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.Options.UseFont = True
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.AppearanceGroup.Options.UseForeColor = True
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.CustomizationFormText = "Output List Of Output Set Up (Local)"
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem58})
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.Location = New System.Drawing.Point(717, 116)
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.Name = "grpFuLocalOutputSetUpOutputListOfOutputSetUp"
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.Size = New System.Drawing.Size(399, 247)
        Me.grpFuLocalOutputSetUpOutputListOfOutputSetUp.Text = "Output List Of Output Set Up (Local)"
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal
        Me.LayoutControlItem58.CustomizationFormText = "LayoutControlItem58"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(375, 204)
        Me.LayoutControlItem58.Text = "LayoutControlItem58"
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextToControlDistance = 0
        Me.LayoutControlItem58.TextVisible = False
        '
        'tabFuOutputGroup
        '
        Me.tabFuOutputGroup.CustomizationFormText = "Output Group"
        Me.tabFuOutputGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup23, Me.grpFuOutputSetUpList, Me.LayoutControlGroup25, Me.SplitterItem10, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.LayoutControlGroup26, Me.EmptySpaceItem34, Me.EmptySpaceItem35, Me.EmptySpaceItem36, Me.grpFuOutputGroupList, Me.LayoutControlItem63, Me.EmptySpaceItem37, Me.LayoutControlItem64, Me.EmptySpaceItem38})
        Me.tabFuOutputGroup.Location = New System.Drawing.Point(0, 0)
        Me.tabFuOutputGroup.Name = "tabFuOutputGroup"
        Me.tabFuOutputGroup.Size = New System.Drawing.Size(1116, 600)
        Me.tabFuOutputGroup.Text = "Output Group"
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.CustomizationFormText = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
    End Sub

End Class
