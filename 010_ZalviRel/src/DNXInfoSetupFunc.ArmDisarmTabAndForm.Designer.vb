Partial Class DNXInfoSetupFunc
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentArmDisarmTabAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DNXInfoSetupFunc))
        LayoutControlItem5.TextVisible = False
        grpFuGADARelatedInputs.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpFuGADARelatedInputs.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        grpFuGADARelatedInputs.AppearanceGroup.Options.UseFont = True
        grpFuGADARelatedInputs.AppearanceGroup.Options.UseForeColor = True
        grpFuGADARelatedInputs.CustomizationFormText = "Input Operating Mode in Arm/Disarm"
        grpFuGADARelatedInputs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        grpFuGADARelatedInputs.Location = New System.Drawing.Point(0, 203)
        grpFuGADARelatedInputs.Name = "grpFuGADARelatedInputs"
        grpFuGADARelatedInputs.Size = New System.Drawing.Size(803, 270)
        grpFuGADARelatedInputs.Text = "Input Operating Mode in Arm/Disarm"
        LayoutControlItem7.Control = Me.grdFuGADARelatedInputs
        LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New System.Drawing.Size(779, 227)
        LayoutControlItem7.Text = "LayoutControlItem7"
        LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem7.TextToControlDistance = 0
        LayoutControlItem7.TextVisible = False
        LayoutControlItem8.Control = Me.btFuGADAInputAdd
        LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        LayoutControlItem8.Location = New System.Drawing.Point(245, 177)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New System.Drawing.Size(48, 26)
        LayoutControlItem8.Text = "LayoutControlItem8"
        LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem8.TextToControlDistance = 0
        LayoutControlItem8.TextVisible = False
        LayoutControlItem9.Control = Me.btFuGADAInputRemove
        LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        LayoutControlItem9.Location = New System.Drawing.Point(313, 177)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New System.Drawing.Size(50, 26)
        LayoutControlItem9.Text = "LayoutControlItem9"
        LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem9.TextToControlDistance = 0
        LayoutControlItem9.TextVisible = False
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        EmptySpaceItem3.Location = New System.Drawing.Point(363, 177)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New System.Drawing.Size(440, 26)
        EmptySpaceItem3.Text = "EmptySpaceItem3"
        EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem4.AllowHotTrack = False
        EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        EmptySpaceItem4.Location = New System.Drawing.Point(293, 177)
        EmptySpaceItem4.MaxSize = New System.Drawing.Size(20, 0)
        EmptySpaceItem4.MinSize = New System.Drawing.Size(20, 10)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New System.Drawing.Size(20, 26)
        EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem4.Text = "EmptySpaceItem4"
        EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem10.Control = Me.lblFuGADAInputDesc
        LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        LayoutControlItem10.Location = New System.Drawing.Point(0, 473)
        LayoutControlItem10.MinSize = New System.Drawing.Size(70, 17)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New System.Drawing.Size(803, 69)
        LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem10.Text = "LayoutControlItem10"
        LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem10.TextToControlDistance = 0
        LayoutControlItem10.TextVisible = False
        LayoutControlGroup5.CustomizationFormText = "Output"
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem14, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.grpFuGADAOutputs, Me.grpFuGADARelatedOutputs})
        LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.Size = New System.Drawing.Size(803, 542)
        LayoutControlGroup5.Text = "Output"
        LayoutControlItem11.Control = Me.lblFuGADAOutputDesc
        LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        LayoutControlItem11.Location = New System.Drawing.Point(0, 473)
        LayoutControlItem11.MinSize = New System.Drawing.Size(70, 17)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New System.Drawing.Size(803, 69)
        LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem11.Text = "LayoutControlItem11"
        LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem11.TextToControlDistance = 0
        LayoutControlItem11.TextVisible = False
        LayoutControlItem12.Control = Me.btFuGADAOutputAdd
        LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        LayoutControlItem12.Location = New System.Drawing.Point(245, 177)
        LayoutControlItem12.Name = "LayoutControlItem12"
        LayoutControlItem12.Size = New System.Drawing.Size(48, 26)
        LayoutControlItem12.Text = "LayoutControlItem12"
        LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem12.TextToControlDistance = 0
        LayoutControlItem12.TextVisible = False
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        EmptySpaceItem1.Location = New System.Drawing.Point(0, 177)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New System.Drawing.Size(245, 26)
        EmptySpaceItem1.Text = "EmptySpaceItem1"
        EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem14.Control = Me.btFuGADAOutputRemove
        LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        LayoutControlItem14.Location = New System.Drawing.Point(313, 177)
        LayoutControlItem14.Name = "LayoutControlItem14"
        LayoutControlItem14.Size = New System.Drawing.Size(50, 26)
        LayoutControlItem14.Text = "LayoutControlItem14"
        LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem14.TextToControlDistance = 0
        LayoutControlItem14.TextVisible = False
        EmptySpaceItem5.AllowHotTrack = False
        EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        EmptySpaceItem5.Location = New System.Drawing.Point(293, 177)
        EmptySpaceItem5.MaxSize = New System.Drawing.Size(20, 0)
        EmptySpaceItem5.MinSize = New System.Drawing.Size(20, 10)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New System.Drawing.Size(20, 26)
        EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem5.Text = "EmptySpaceItem5"
        EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem6.AllowHotTrack = False
        EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        EmptySpaceItem6.Location = New System.Drawing.Point(363, 177)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New System.Drawing.Size(440, 26)
        EmptySpaceItem6.Text = "EmptySpaceItem6"
        EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        grpFuGADAOutputs.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpFuGADAOutputs.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        grpFuGADAOutputs.AppearanceGroup.Options.UseFont = True
        grpFuGADAOutputs.AppearanceGroup.Options.UseForeColor = True
        grpFuGADAOutputs.CustomizationFormText = "Outputs"
        grpFuGADAOutputs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        grpFuGADAOutputs.Location = New System.Drawing.Point(0, 0)
        grpFuGADAOutputs.Name = "grpFuGADAOutputs"
        grpFuGADAOutputs.Size = New System.Drawing.Size(803, 177)
        grpFuGADAOutputs.Text = "Outputs"
        LayoutControlItem6.Control = Me.grdFuGADAOutputs
        LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New System.Drawing.Size(779, 134)
        LayoutControlItem6.Text = "LayoutControlItem6"
        LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem6.TextToControlDistance = 0
        LayoutControlItem6.TextVisible = False
        grpFuGADARelatedOutputs.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpFuGADARelatedOutputs.AppearanceGroup.ForeColor = System.Drawing.Color.DarkOrange
        grpFuGADARelatedOutputs.AppearanceGroup.Options.UseFont = True
        grpFuGADARelatedOutputs.AppearanceGroup.Options.UseForeColor = True
        grpFuGADARelatedOutputs.CustomizationFormText = "Output Operating Mode in Arm/Disarm Mode"
        grpFuGADARelatedOutputs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        grpFuGADARelatedOutputs.Location = New System.Drawing.Point(0, 203)
        grpFuGADARelatedOutputs.Name = "grpFuGADARelatedOutputs"
        grpFuGADARelatedOutputs.Size = New System.Drawing.Size(803, 270)
        grpFuGADARelatedOutputs.Text = "Output Operating Mode in Arm/Disarm Mode"
        LayoutControlItem13.Control = Me.grdFuGADARelatedOutputs
        LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem13.Name = "LayoutControlItem13"
        LayoutControlItem13.Size = New System.Drawing.Size(779, 227)
        LayoutControlItem13.Text = "LayoutControlItem13"
        LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem13.TextToControlDistance = 0
        LayoutControlItem13.TextVisible = False
        LayoutControlGroup9.CustomizationFormText = "LayoutControlGroup9"
        LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbGADAReaderList, Me.LayoutControlItem33})
        LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup9.Name = "LayoutControlGroup9"
        LayoutControlGroup9.Size = New System.Drawing.Size(306, 646)
        LayoutControlGroup9.Text = "LayoutControlGroup9"
        LayoutControlGroup9.TextVisible = False
        lbGADAReaderList.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbGADAReaderList.AppearanceItemCaption.Options.UseFont = True
        lbGADAReaderList.Control = Me.tvwFuGADAReaderList
        lbGADAReaderList.CustomizationFormText = "LayoutControlItem36"
        lbGADAReaderList.Location = New System.Drawing.Point(0, 0)
        lbGADAReaderList.Name = "lbGADAReaderList"
        lbGADAReaderList.Size = New System.Drawing.Size(282, 586)
        lbGADAReaderList.Text = "Global Arm/Disarm Reader List"
        lbGADAReaderList.TextLocation = DevExpress.Utils.Locations.Top
        lbGADAReaderList.TextSize = New System.Drawing.Size(156, 13)
        LayoutControlItem33.Control = Me.btFuGADAUpload
        LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        LayoutControlItem33.Location = New System.Drawing.Point(0, 586)
        LayoutControlItem33.MaxSize = New System.Drawing.Size(0, 36)
        LayoutControlItem33.MinSize = New System.Drawing.Size(48, 36)
        LayoutControlItem33.Name = "LayoutControlItem33"
        LayoutControlItem33.Size = New System.Drawing.Size(282, 36)
        LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem33.Text = "LayoutControlItem33"
        LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem33.TextToControlDistance = 0
        LayoutControlItem33.TextVisible = False
        LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup2.Size = New System.Drawing.Size(708, 430)
        LayoutControlGroup2.Text = "LayoutControlGroup2"
        LayoutControlGroup3.CustomizationFormText = "Advanced Setup"
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem42, Me.EmptySpaceItem49, Me.EmptySpaceItem30})
        LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup3.Size = New System.Drawing.Size(708, 430)
        LayoutControlGroup3.Text = "Advanced Setup"
        LayoutControlGroup3.TextLocation = DevExpress.Utils.Locations.Bottom
        EmptySpaceItem42.AllowHotTrack = False
        EmptySpaceItem42.CustomizationFormText = "EmptySpaceItem42"
        EmptySpaceItem42.Location = New System.Drawing.Point(0, 0)
        EmptySpaceItem42.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem42.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem42.Name = "EmptySpaceItem42"
        EmptySpaceItem42.Size = New System.Drawing.Size(708, 10)
        EmptySpaceItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem42.Text = "EmptySpaceItem42"
        EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem49.AllowHotTrack = False
        EmptySpaceItem49.CustomizationFormText = "EmptySpaceItem49"
        EmptySpaceItem49.Location = New System.Drawing.Point(0, 20)
        EmptySpaceItem49.Name = "EmptySpaceItem49"
        EmptySpaceItem49.Size = New System.Drawing.Size(708, 410)
        EmptySpaceItem49.Text = "EmptySpaceItem49"
        EmptySpaceItem49.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem30.AllowHotTrack = False
        EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        EmptySpaceItem30.Location = New System.Drawing.Point(0, 10)
        EmptySpaceItem30.MaxSize = New System.Drawing.Size(0, 10)
        EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 10)
        EmptySpaceItem30.Name = "EmptySpaceItem30"
        EmptySpaceItem30.Size = New System.Drawing.Size(708, 10)
        EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem30.Text = "EmptySpaceItem30"
        EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        LayoutControlItem19.Location = New System.Drawing.Point(392, 10)
        LayoutControlItem19.MinSize = New System.Drawing.Size(1, 1)
        LayoutControlItem19.Name = "LayoutControlItem19"
        LayoutControlItem19.Size = New System.Drawing.Size(105, 48)
        LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem19.Text = "LayoutControlItem19"
        LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem19.TextToControlDistance = 0
        LayoutControlItem19.TextVisible = False
        TabbedControlGroup4.CustomizationFormText = "TabbedControlGroup3"
        TabbedControlGroup4.Location = New System.Drawing.Point(0, 71)
        TabbedControlGroup4.Name = "TabbedControlGroup3"
        TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup12
        TabbedControlGroup4.SelectedTabPageIndex = 0
        TabbedControlGroup4.Size = New System.Drawing.Size(755, 500)
        TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup12, Me.LayoutControlGroup13, Me.LayoutControlGroup14})
        TabbedControlGroup4.Text = "TabbedControlGroup3"
        LayoutControlGroup12.CustomizationFormText = "LayoutControlGroup9"
        LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup12.Name = "LayoutControlGroup9"
        LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup12.Size = New System.Drawing.Size(731, 456)
        LayoutControlGroup12.Text = "LayoutControlGroup9"
        LayoutControlGroup13.CustomizationFormText = "LayoutControlGroup10"
        LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup13.Name = "LayoutControlGroup10"
        LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup13.Size = New System.Drawing.Size(731, 456)
        LayoutControlGroup13.Text = "LayoutControlGroup10"
        LayoutControlGroup14.CustomizationFormText = "LayoutControlGroup11"
        LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup14.Name = "LayoutControlGroup11"
        LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup14.Size = New System.Drawing.Size(731, 456)
        LayoutControlGroup14.Text = "LayoutControlGroup11"
        EmptySpaceItem14.AllowHotTrack = False
        EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem13"
        EmptySpaceItem14.Location = New System.Drawing.Point(0, 58)
        EmptySpaceItem14.Name = "EmptySpaceItem13"
        EmptySpaceItem14.Size = New System.Drawing.Size(755, 13)
        EmptySpaceItem14.Text = "EmptySpaceItem13"
        EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem15.AllowHotTrack = False
        EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem8"
        EmptySpaceItem15.Location = New System.Drawing.Point(0, 0)
        EmptySpaceItem15.Name = "EmptySpaceItem8"
        EmptySpaceItem15.Size = New System.Drawing.Size(755, 10)
        EmptySpaceItem15.Text = "EmptySpaceItem8"
        EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        EmptySpaceItem16.AllowHotTrack = False
        EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem12"
        EmptySpaceItem16.Location = New System.Drawing.Point(368, 10)
        EmptySpaceItem16.Name = "EmptySpaceItem12"
        EmptySpaceItem16.Size = New System.Drawing.Size(10, 48)
        EmptySpaceItem16.Text = "EmptySpaceItem12"
        EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        ErrorProvider.ContainerControl = Me
        SplitterItem2.AllowHotTrack = True
        SplitterItem2.CustomizationFormText = "SplitterItem1"
        SplitterItem2.Location = New System.Drawing.Point(275, 0)
        SplitterItem2.Name = "SplitterItem1"
        SplitterItem2.Size = New System.Drawing.Size(5, 635)
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.CustomizationFormText = "SplitterItem3"
        SplitterItem1.Location = New System.Drawing.Point(260, 0)
        SplitterItem1.Name = "SplitterItem3"
        SplitterItem1.Size = New System.Drawing.Size(5, 589)
        SplitterItem8.AllowHotTrack = True
        SplitterItem8.CustomizationFormText = "SplitterItem5"
        SplitterItem8.Location = New System.Drawing.Point(320, 0)
        SplitterItem8.Name = "SplitterItem5"
        SplitterItem8.Size = New System.Drawing.Size(5, 646)
        Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1184, 762)
        Me.Controls.Add(Me.LayoutControlDeviceManagement)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Sharp Plus"
        Me.Name = "ZENMELINInfoSetupFunc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Information Management :: Smart X-Manager"
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGADARelatedOutputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGADARelatedOutputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGADARelatedInputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGADARelatedInputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGADAInputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGADAInputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControlDeviceManagement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlDeviceManagement.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuOutputGroupOutputSetUpList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuOutputGroupOutputSetUpList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFuOutputSetUpController.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuOutputSetUpOutputListOfOutputSetUpLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuOutputSetUpOutputListOfOutputSetUpLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSLOutputMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSLOutputONTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSLOutputOFFTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSLOutputOperationCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuOutputGroupList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuOutputGroupList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuOutputGroupReaderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuOutputGroupReaderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuOutputGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFuOutputGroupCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuOutputSetUpOutputListOfOutputSetUpGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuOutputSetUpOutputListOfOutputSetUpGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSGOutputMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSGOutputONTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSGOutputOFFTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riOSGOutputOperationCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuOutputSetUpOutputList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuOutputSetUpOutputList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuOutputSetUpName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFuOutputSetUpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGAPBPermitReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGAPBPermitReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuInputRelationOutputListOfOutputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuInputRelationOutputListOfOutputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIROutputMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIROutputONTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIROutputOFFTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riIROutputOperationCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuInputRelationOutputList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuInputRelationOutputList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInputRelationOutputGroupInputDevice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInputRelationOutputGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInputRelationOutputGroupCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuDoorLockListOfFireDoorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuDoorLockListOfFireDoorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuDoorLockListInFireDoorGroupSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuDoorLockListInFireDoorGroupSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFireDoorLockGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFireInputDevice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFireGroupCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeFuGADAGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGADAOutputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGADAOutputs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGAPBDenyReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGAPBDenyReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGAPBReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGAPBReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGADARelatedReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGADARelatedReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFuGADAReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFuGADAReaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeFuGAPBReader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabDoorLockGroupUnlockOnFire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFireDoorLockList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFireGroupCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFireDoorLockGroupList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFireGroupCodeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
