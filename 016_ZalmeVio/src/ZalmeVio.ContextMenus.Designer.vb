Partial Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentContextMenus()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZalmeVio))
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup20, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup15.Text = "Outputs"
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.CustomizationFormText = "Input Devices"
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "tabInputDevices"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup16.Text = "Input Devices"
        '
        'TabbedControlGroup6
        '
        Me.TabbedControlGroup6.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup6.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup6.SelectedTabPage = Me.LayoutControlGroup17
        Me.TabbedControlGroup6.SelectedTabPageIndex = 0
        Me.TabbedControlGroup6.Size = New System.Drawing.Size(226, 416)
        Me.TabbedControlGroup6.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup17, Me.LayoutControlGroup18, Me.LayoutControlGroup19, Me.LayoutControlGroup20})
        Me.TabbedControlGroup6.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup17
        '
        Me.LayoutControlGroup17.CustomizationFormText = "Doors"
        Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup17.Name = "tabDoors"
        Me.LayoutControlGroup17.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup17.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup17.Text = "Doors"
        '
        'LayoutControlGroup18
        '
        Me.LayoutControlGroup18.CustomizationFormText = "Door Locks"
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup18.Name = "tabDoorLocks"
        Me.LayoutControlGroup18.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup18.Text = "Door Locks"
        '
        'LayoutControlGroup19
        '
        Me.LayoutControlGroup19.CustomizationFormText = "Outputs"
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup19.Name = "tabOutputs"
        Me.LayoutControlGroup19.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup19.Text = "Outputs"
        '
        'LayoutControlGroup20
        '
        Me.LayoutControlGroup20.CustomizationFormText = "Input Devices"
        Me.LayoutControlGroup20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup20.Name = "tabInputDevices"
        Me.LayoutControlGroup20.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup20.Size = New System.Drawing.Size(202, 370)
        Me.LayoutControlGroup20.Text = "Input Devices"

        Me.tmrEventStatus.Interval = 500

        Me.tmrCommAndDeviceStatus.Interval = 500
        '
        'DoorMenuStrip
        '
        Me.DoorMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DoorNameToolStripMenuItem, Me.ToolStripSeparator1, Me.UnlockToolStripMenuItem, Me.Unlock5SecToolStripMenuItem, Me.ToolStripMenuItem2, Me.Unlock1MinToolStripMenuItem, Me.LockToolStripMenuItem})
        Me.DoorMenuStrip.Name = "DoorMenuStrip"
        Me.DoorMenuStrip.Size = New System.Drawing.Size(150, 142)
        '
        'DoorNameToolStripMenuItem
        '
        Me.DoorNameToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoorNameToolStripMenuItem.Name = "DoorNameToolStripMenuItem"
        Me.DoorNameToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.DoorNameToolStripMenuItem.Text = "Door Name"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(146, 6)
        '
        'UnlockToolStripMenuItem
        '
        Me.UnlockToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnlockToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.UnlockToolStripMenuItem.Name = "UnlockToolStripMenuItem"
        Me.UnlockToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.UnlockToolStripMenuItem.Text = "Unlock"
        '
        'Unlock5SecToolStripMenuItem
        '
        Me.Unlock5SecToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unlock5SecToolStripMenuItem.ForeColor = System.Drawing.Color.OrangeRed
        Me.Unlock5SecToolStripMenuItem.Name = "Unlock5SecToolStripMenuItem"
        Me.Unlock5SecToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.Unlock5SecToolStripMenuItem.Text = "Unlock(5 Sec.)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 22)
        Me.ToolStripMenuItem2.Text = "Unlock(10 Sec.)"
        '
        'Unlock1MinToolStripMenuItem
        '
        Me.Unlock1MinToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unlock1MinToolStripMenuItem.ForeColor = System.Drawing.Color.OrangeRed
        Me.Unlock1MinToolStripMenuItem.Name = "Unlock1MinToolStripMenuItem"
        Me.Unlock1MinToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.Unlock1MinToolStripMenuItem.Text = "Unlock(1 Min.)"
        '
        'LockToolStripMenuItem
        '
        Me.LockToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockToolStripMenuItem.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LockToolStripMenuItem.Name = "LockToolStripMenuItem"
        Me.LockToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.LockToolStripMenuItem.Text = "Lock"
        '
        'DoorLockMenuStrip
        '
        Me.DoorLockMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7})
        Me.DoorLockMenuStrip.Name = "DoorMenuStrip"
        Me.DoorLockMenuStrip.Size = New System.Drawing.Size(166, 142)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem1.Text = "Door Lock Name"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem3.Text = "Unlock"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem4.Text = "Unlock(5 Sec.)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem5.Text = "Unlock(10 Sec.)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem6.Text = "Unlock(1 Min.)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem7.Text = "Lock"
        '
        'OutputMenuStrip
        '
        Me.OutputMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripSeparator3, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13})
        Me.OutputMenuStrip.Name = "DoorMenuStrip"
        Me.OutputMenuStrip.Size = New System.Drawing.Size(149, 142)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem8.Text = "Output Name"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(145, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem9.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem9.Text = "On"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem10.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem10.Text = "On(5 Sec.)"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem11.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem11.Text = "On(10 Sec.)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem12.Text = "On(1 Min.)"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem13.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem13.Text = "Off"
        '
        'tmrViewEventMngt
        '
        Me.tmrViewEventMngt.Interval = 60000
        '
        'ZalmeVio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1393, 831)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ZalmeVio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Graphic Map :: Smart X-Manager"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbeMapDefEnable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMapDefSizeMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapMoInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapMoInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapMoOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapMoOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapMoDoorLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapMoDoorLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMapDefIconSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapMoDoor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapMoDoor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapDefInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapDefInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapDefOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapDefOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapDefDoorLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapDefDoorLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peMapDef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peMapMo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMapDefDoor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMapDefDoor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMapMoFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMapMoArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceMapMoFix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMapDefFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMapDefArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapMonitoring, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapMoDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapMoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapMoContents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapMoDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapMoDoor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapMoDoorLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapMoOutputDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapMoInputDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapMoEventStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapMoCoDept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapDefinition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapDefInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapDefArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapDefFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapDefDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapDefItemList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapDefDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapDefDoor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapDefDoorLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapDefOutputDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMapDefInputDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapDefMapOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapDefIconSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapDefSizeMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMapDefEnable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DoorMenuStrip.ResumeLayout(False)
        Me.DoorLockMenuStrip.ResumeLayout(False)
        Me.OutputMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
