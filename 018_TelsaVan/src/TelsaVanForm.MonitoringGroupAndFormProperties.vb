#Region "Imports"

Imports DNXregConn.zenmelinConn

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository 'Used by Repository objects
Imports DevExpress.XtraEditors.Controls 'Used by Repository objects

#End Region

Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentMonitoringGroupAndFormProperties()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TelsaVanForm))
        Me.LayoutControlItem8.Size = New System.Drawing.Size(60, 14)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(60, 13)
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 96)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1337, 603)
        Me.TabbedControlGroup1.CustomizationFormText = "LayoutControlGroup8"
        Me.tabMealReport.Location = New System.Drawing.Point(0, 96)
        Me.tabMealReport.Name = "tabMealReport"
        Me.tabMealReport.Size = New System.Drawing.Size(1337, 555)
        Me.tabMealReport.Text = "Meal Report"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1337, 555)
        Me.lcMealReportByDateGrid.Size = New System.Drawing.Size(1304, 224)
        Me.lcMealReportByIndi_MealTypeGrid.Size = New System.Drawing.Size(1316, 224)
        Me.lcMealReportByIndi_DateGrid.Size = New System.Drawing.Size(1316, 224)
        Me.lcMealReportByMealTypeGrid.Size = New System.Drawing.Size(1304, 224)
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(1337, 48)

        Me.grpSearchCriteria.Location = New System.Drawing.Point(320, 0)
        Me.grpSearchCriteria.Size = New System.Drawing.Size(1017, 48)
        Me.lblStartDate.Location = New System.Drawing.Point(66, 0)
        Me.lblStartDate.Size = New System.Drawing.Size(80, 24)
        Me.lblEndDate.Location = New System.Drawing.Point(146, 0)
        Me.lblEndDate.Size = New System.Drawing.Size(73, 24)
        Me.lblReportType.Location = New System.Drawing.Point(222, 0)
        Me.lblReportType.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(60, 13)
        Me.SplitterItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.SplitterItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(60, 13)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.SplitterItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.tabMealManagementReader.Location = New System.Drawing.Point(0, 96)
        Me.tabMealManagementReader.Name = "tabMealManagementReader"
        Me.tabMealManagementReader.Size = New System.Drawing.Size(1337, 555)
        Me.tabMealManagementReader.Text = "Meals Setup"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1337, 555)
        Me.grpMealMngtReader.Size = New System.Drawing.Size(1004, 220)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(992, 200)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(320, 244)
        Me.lblMngtReaderArea.Location = New System.Drawing.Point(0, 220)
        Me.lblMngtReaderArea.Size = New System.Drawing.Size(296, 24)
        Me.lblMngtReaderFloor.Location = New System.Drawing.Point(0, 196)
        Me.lblMngtReaderFloor.Size = New System.Drawing.Size(296, 24)
        Me.lblMngtReader.Location = New System.Drawing.Point(0, 172)
        Me.lblMngtReader.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1017, 244)
        Me.lblMngtReaderMealType.Location = New System.Drawing.Point(0, 0)
        Me.lblMngtReaderMealType.Size = New System.Drawing.Size(993, 24)
        Me.lblMngtReaderUnitPrice.Location = New System.Drawing.Point(0, 24)
        Me.lblMngtReaderUnitPrice.Size = New System.Drawing.Size(993, 24)
        Me.lblMngtReaderStartTime.Location = New System.Drawing.Point(0, 48)
        Me.lblMngtReaderStartTime.Size = New System.Drawing.Size(993, 24)
        Me.lblMngtReaderEndTime.Location = New System.Drawing.Point(0, 72)
        Me.lblMngtReaderEndTime.Size = New System.Drawing.Size(993, 24)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(321, 197)
        Me.lblMealManagementReaderList.Location = New System.Drawing.Point(0, 0)
        Me.lblMealManagementReaderList.Size = New System.Drawing.Size(297, 173)
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1337, 48)
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(319, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1018, 48)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1337, 651)
        Me.LayoutControlGroup8.Text = "Monitoring"
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(319, 48)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlItem21.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem21.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem21.Control = Me.DateEdit1
        Me.LayoutControlItem21.CustomizationFormText = "Date"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(295, 24)
        Me.LayoutControlItem21.Text = "Date"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(60, 13)
        Me.grEvtReportCardholder.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grEvtReportCardholder.AppearanceGroup.Options.UseFont = True
        Me.grEvtReportCardholder.CustomizationFormText = "LayoutControlGroup6"
        Me.grEvtReportCardholder.Location = New System.Drawing.Point(306, 0)
        Me.grEvtReportCardholder.Name = "grEvtReportCardholder"
        Me.grEvtReportCardholder.OptionsItemText.TextToControlDistance = 5
        Me.grEvtReportCardholder.Size = New System.Drawing.Size(305, 221)
        Me.grEvtReportCardholder.Text = "Card Holder"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1381, 821)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControl3)
        Me.Controls.Add(Me.barDockControl4)
        Me.Controls.Add(Me.barDockControl2)
        Me.Controls.Add(Me.barDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TelsaVanForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meal Management :: Smart X-Manager"
        CType(Me.gvMealReportByDate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMealReportByDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByDate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByDate3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByIndi_MealType2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMealReportByIndi_MealType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByIndi_MealType1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByIndi_MealType3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByIndi_Date2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMealReportByIndi_Date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByIndi_Date1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByIndi_Date3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByMealType2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMealReportByMealType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByMealType1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealReportByMealType3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.teMngtReaderUnitPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teMngtReaderEndTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teMngtReaderStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgMealReportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbMealType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbMealCardHolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbMealDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMealMngtReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMealMngtReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMngtReaderMealType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMngtReaders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMngtReaderFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeMngtReaderArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clbMealCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMealReportEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMealReportEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMealReportStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMealReportStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlMeals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMealReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMealReportByDateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMealReportByIndi_MealTypeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMealReportByIndi_DateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMealReportByMealTypeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMealType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMealManagementReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMealMngtReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReaderArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReaderFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReaderMealType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReaderUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReaderStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMngtReaderEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMealManagementReaderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grEvtReportCardholder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
