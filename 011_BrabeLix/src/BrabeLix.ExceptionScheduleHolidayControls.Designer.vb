Partial Class BrabeLix
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentExceptionScheduleHolidayControls()

        '
        'dtWorkDataDateS
        '
        Me.dtWorkDataDateS.StyleController = Me.LayoutControl1
        Me.dtWorkDataDateS.TabIndex = 182
        '
        'grdWorkExceptionList
        '
        Me.grdWorkExceptionList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdWorkExceptionList.Location = New System.Drawing.Point(36, 271)
        Me.grdWorkExceptionList.MainView = Me.gvWorkExceptionList
        Me.grdWorkExceptionList.Name = "grdWorkExceptionList"
        Me.grdWorkExceptionList.Size = New System.Drawing.Size(1309, 460)
        Me.grdWorkExceptionList.TabIndex = 200
        Me.grdWorkExceptionList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvWorkExceptionList})
        '
        'gvWorkExceptionList
        '
        Me.gvWorkExceptionList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.DetailTip.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.Empty.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.EvenRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvWorkExceptionList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvWorkExceptionList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvWorkExceptionList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvWorkExceptionList.Appearance.FixedLine.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.GroupButton.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvWorkExceptionList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvWorkExceptionList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvWorkExceptionList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvWorkExceptionList.Appearance.GroupRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvWorkExceptionList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.HorzLine.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.OddRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvWorkExceptionList.Appearance.Preview.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.Preview.Options.UseForeColor = True
        Me.gvWorkExceptionList.Appearance.Row.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.VertLine.Options.UseFont = True
        Me.gvWorkExceptionList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvWorkExceptionList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13})
        Me.gvWorkExceptionList.GridControl = Me.grdWorkExceptionList
        Me.gvWorkExceptionList.Name = "gvWorkExceptionList"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 5
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "GridColumn12"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 6
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 7
        '
        'btRemoveItem
        '
        Me.btRemoveItem.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRemoveItem.Appearance.Options.UseFont = True
        Me.btRemoveItem.Location = New System.Drawing.Point(384, 201)
        Me.btRemoveItem.Name = "btRemoveItem"
        Me.btRemoveItem.Size = New System.Drawing.Size(346, 23)
        Me.btRemoveItem.StyleController = Me.LayoutControl1
        Me.btRemoveItem.TabIndex = 213
        Me.btRemoveItem.Text = "-"
        '
        'btAddItem
        '
        Me.btAddItem.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddItem.Appearance.Options.UseFont = True
        Me.btAddItem.Location = New System.Drawing.Point(36, 201)
        Me.btAddItem.Name = "btAddItem"
        Me.btAddItem.Size = New System.Drawing.Size(344, 23)
        Me.btAddItem.StyleController = Me.LayoutControl1
        Me.btAddItem.TabIndex = 212
        Me.btAddItem.Text = "+"
        '
        'btWorkExceptionCode
        '
        Me.btWorkExceptionCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkExceptionCode.Appearance.Options.UseFont = True
        Me.btWorkExceptionCode.Location = New System.Drawing.Point(683, 175)
        Me.btWorkExceptionCode.Name = "btWorkExceptionCode"
        Me.btWorkExceptionCode.Size = New System.Drawing.Size(47, 22)
        Me.btWorkExceptionCode.StyleController = Me.LayoutControl1
        Me.btWorkExceptionCode.TabIndex = 211
        Me.btWorkExceptionCode.Text = "..."
        '
        'cbWorkExceptionCode
        '
        Me.cbWorkExceptionCode.Location = New System.Drawing.Point(152, 175)
        Me.cbWorkExceptionCode.Name = "cbWorkExceptionCode"
        Me.cbWorkExceptionCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWorkExceptionCode.Properties.Appearance.Options.UseFont = True
        Me.cbWorkExceptionCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWorkExceptionCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbWorkExceptionCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbWorkExceptionCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbWorkExceptionCode.Size = New System.Drawing.Size(527, 20)
        Me.cbWorkExceptionCode.StyleController = Me.LayoutControl1
        Me.cbWorkExceptionCode.TabIndex = 25
        '
        'btPersonSearch
        '
        Me.btPersonSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPersonSearch.Appearance.Options.UseFont = True
        Me.btPersonSearch.Location = New System.Drawing.Point(683, 125)
        Me.btPersonSearch.Name = "btPersonSearch"
        Me.btPersonSearch.Size = New System.Drawing.Size(48, 22)
        Me.btPersonSearch.StyleController = Me.LayoutControl1
        Me.btPersonSearch.TabIndex = 210
        Me.btPersonSearch.Text = "..."
        '
        'dtWorkExceptionDateS
        '
        Me.dtWorkExceptionDateS.EditValue = Nothing
        Me.dtWorkExceptionDateS.Location = New System.Drawing.Point(152, 151)
        Me.dtWorkExceptionDateS.Name = "dtWorkExceptionDateS"
        Me.dtWorkExceptionDateS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtWorkExceptionDateS.Properties.Appearance.Options.UseFont = True
        Me.dtWorkExceptionDateS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtWorkExceptionDateS.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtWorkExceptionDateS.Size = New System.Drawing.Size(527, 20)
        Me.dtWorkExceptionDateS.StyleController = Me.LayoutControl1
        Me.dtWorkExceptionDateS.TabIndex = 204
        '
        'btWorkExceptionDelete
        '
        Me.btWorkExceptionDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkExceptionDelete.Appearance.Options.UseFont = True
        Me.btWorkExceptionDelete.Location = New System.Drawing.Point(1151, 46)
        Me.btWorkExceptionDelete.Name = "btWorkExceptionDelete"
        Me.btWorkExceptionDelete.Size = New System.Drawing.Size(206, 44)
        Me.btWorkExceptionDelete.StyleController = Me.LayoutControl1
        Me.btWorkExceptionDelete.TabIndex = 52
        Me.btWorkExceptionDelete.Text = "삭제"
        '
        'btWorkExceptionSave
        '
        Me.btWorkExceptionSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkExceptionSave.Appearance.Options.UseFont = True
        Me.btWorkExceptionSave.Location = New System.Drawing.Point(943, 46)
        Me.btWorkExceptionSave.Name = "btWorkExceptionSave"
        Me.btWorkExceptionSave.Size = New System.Drawing.Size(204, 44)
        Me.btWorkExceptionSave.StyleController = Me.LayoutControl1
        Me.btWorkExceptionSave.TabIndex = 52
        Me.btWorkExceptionSave.Text = "저장"
        '
        'tbWorkExceptionName
        '
        Me.tbWorkExceptionName.Location = New System.Drawing.Point(152, 58)
        Me.tbWorkExceptionName.Name = "tbWorkExceptionName"
        Me.tbWorkExceptionName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbWorkExceptionName.Properties.Appearance.Options.UseFont = True
        Me.tbWorkExceptionName.Size = New System.Drawing.Size(566, 20)
        Me.tbWorkExceptionName.StyleController = Me.LayoutControl1
        Me.tbWorkExceptionName.TabIndex = 53
        '
        'btWorkExceptionNew
        '
        Me.btWorkExceptionNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkExceptionNew.Appearance.Options.UseFont = True
        Me.btWorkExceptionNew.Location = New System.Drawing.Point(734, 46)
        Me.btWorkExceptionNew.Name = "btWorkExceptionNew"
        Me.btWorkExceptionNew.Size = New System.Drawing.Size(205, 44)
        Me.btWorkExceptionNew.StyleController = Me.LayoutControl1
        Me.btWorkExceptionNew.TabIndex = 51
        Me.btWorkExceptionNew.Text = "신규"
        '
        'btRemovePersonWeekRule
        '
        Me.btRemovePersonWeekRule.Location = New System.Drawing.Point(717, 475)
        Me.btRemovePersonWeekRule.Name = "btRemovePersonWeekRule"
        Me.btRemovePersonWeekRule.Size = New System.Drawing.Size(35, 22)
        Me.btRemovePersonWeekRule.StyleController = Me.LayoutControl1
        Me.btRemovePersonWeekRule.TabIndex = 49
        Me.btRemovePersonWeekRule.Text = "◀"
        '
        'btAddPersonWeekRule
        '
        Me.btAddPersonWeekRule.Location = New System.Drawing.Point(717, 435)
        Me.btAddPersonWeekRule.Name = "btAddPersonWeekRule"
        Me.btAddPersonWeekRule.Size = New System.Drawing.Size(35, 22)
        Me.btAddPersonWeekRule.StyleController = Me.LayoutControl1
        Me.btAddPersonWeekRule.TabIndex = 50
        Me.btAddPersonWeekRule.Text = "▶"
        '
        'grdPersonWorkRuleList
        '
        Me.grdPersonWorkRuleList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPersonWorkRuleList.Location = New System.Drawing.Point(756, 360)
        Me.grdPersonWorkRuleList.MainView = Me.gvPersonWorkRuleList
        Me.grdPersonWorkRuleList.Name = "grdPersonWorkRuleList"
        Me.grdPersonWorkRuleList.Size = New System.Drawing.Size(589, 371)
        Me.grdPersonWorkRuleList.TabIndex = 11
        Me.grdPersonWorkRuleList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPersonWorkRuleList})
        '
        'gvPersonWorkRuleList
        '
        Me.gvPersonWorkRuleList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.DetailTip.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.Empty.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.EvenRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvPersonWorkRuleList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvPersonWorkRuleList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvPersonWorkRuleList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvPersonWorkRuleList.Appearance.FixedLine.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.GroupButton.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvPersonWorkRuleList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvPersonWorkRuleList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPersonWorkRuleList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvPersonWorkRuleList.Appearance.GroupRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvPersonWorkRuleList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.HorzLine.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.OddRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvPersonWorkRuleList.Appearance.Preview.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.Preview.Options.UseForeColor = True
        Me.gvPersonWorkRuleList.Appearance.Row.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.VertLine.Options.UseFont = True
        Me.gvPersonWorkRuleList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvPersonWorkRuleList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.gvPersonWorkRuleList.GridControl = Me.grdPersonWorkRuleList
        Me.gvPersonWorkRuleList.Name = "gvPersonWorkRuleList"
        Me.gvPersonWorkRuleList.OptionsFind.AlwaysVisible = True
        Me.gvPersonWorkRuleList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'grdPersonList
        '
        Me.grdPersonList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPersonList.Location = New System.Drawing.Point(36, 360)
        Me.grdPersonList.MainView = Me.gvPersonList
        Me.grdPersonList.Name = "grdPersonList"
        Me.grdPersonList.Size = New System.Drawing.Size(677, 371)
        Me.grdPersonList.TabIndex = 11
        Me.grdPersonList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPersonList})
        '
        'gvPersonList
        '
        Me.gvPersonList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvPersonList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvPersonList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvPersonList.Appearance.DetailTip.Options.UseFont = True
        Me.gvPersonList.Appearance.Empty.Options.UseFont = True
        Me.gvPersonList.Appearance.EvenRow.Options.UseFont = True
        Me.gvPersonList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvPersonList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvPersonList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvPersonList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvPersonList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvPersonList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvPersonList.Appearance.FixedLine.Options.UseFont = True
        Me.gvPersonList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvPersonList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvPersonList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvPersonList.Appearance.GroupButton.Options.UseFont = True
        Me.gvPersonList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvPersonList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvPersonList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvPersonList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvPersonList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPersonList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvPersonList.Appearance.GroupRow.Options.UseFont = True
        Me.gvPersonList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvPersonList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvPersonList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvPersonList.Appearance.HorzLine.Options.UseFont = True
        Me.gvPersonList.Appearance.OddRow.Options.UseFont = True
        Me.gvPersonList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvPersonList.Appearance.Preview.Options.UseFont = True
        Me.gvPersonList.Appearance.Preview.Options.UseForeColor = True
        Me.gvPersonList.Appearance.Row.Options.UseFont = True
        Me.gvPersonList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvPersonList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvPersonList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvPersonList.Appearance.VertLine.Options.UseFont = True
        Me.gvPersonList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvPersonList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18})
        Me.gvPersonList.GridControl = Me.grdPersonList
        Me.gvPersonList.Name = "gvPersonList"
        Me.gvPersonList.OptionsFind.AlwaysVisible = True
        Me.gvPersonList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "GridColumn14"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "GridColumn15"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "GridColumn16"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 4
        '
        'cbHoliday
        '
        Me.cbHoliday.Location = New System.Drawing.Point(152, 293)
        Me.cbHoliday.Name = "cbHoliday"
        Me.cbHoliday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHoliday.Properties.Appearance.Options.UseFont = True
        Me.cbHoliday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHoliday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbHoliday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbHoliday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbHoliday.Size = New System.Drawing.Size(566, 20)
        Me.cbHoliday.StyleController = Me.LayoutControl1
        Me.cbHoliday.TabIndex = 43
        '
        'cbSunday
        '
        Me.cbSunday.Location = New System.Drawing.Point(152, 269)
        Me.cbSunday.Name = "cbSunday"
        Me.cbSunday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSunday.Properties.Appearance.Options.UseFont = True
        Me.cbSunday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSunday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbSunday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSunday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbSunday.Size = New System.Drawing.Size(566, 20)
        Me.cbSunday.StyleController = Me.LayoutControl1
        Me.cbSunday.TabIndex = 43
        '
        'cbSaturday
        '
        Me.cbSaturday.Location = New System.Drawing.Point(152, 245)
        Me.cbSaturday.Name = "cbSaturday"
        Me.cbSaturday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSaturday.Properties.Appearance.Options.UseFont = True
        Me.cbSaturday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSaturday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbSaturday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSaturday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbSaturday.Size = New System.Drawing.Size(566, 20)
        Me.cbSaturday.StyleController = Me.LayoutControl1
        Me.cbSaturday.TabIndex = 43
        '
        'cbFriday
        '
        Me.cbFriday.Location = New System.Drawing.Point(152, 221)
        Me.cbFriday.Name = "cbFriday"
        Me.cbFriday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFriday.Properties.Appearance.Options.UseFont = True
        Me.cbFriday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFriday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbFriday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbFriday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbFriday.Size = New System.Drawing.Size(566, 20)
        Me.cbFriday.StyleController = Me.LayoutControl1
        Me.cbFriday.TabIndex = 43
        '
        'cbThursday
        '
        Me.cbThursday.Location = New System.Drawing.Point(152, 197)
        Me.cbThursday.Name = "cbThursday"
        Me.cbThursday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbThursday.Properties.Appearance.Options.UseFont = True
        Me.cbThursday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbThursday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbThursday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbThursday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbThursday.Size = New System.Drawing.Size(566, 20)
        Me.cbThursday.StyleController = Me.LayoutControl1
        Me.cbThursday.TabIndex = 43
        '
        'cbWednesday
        '
        Me.cbWednesday.Location = New System.Drawing.Point(152, 173)
        Me.cbWednesday.Name = "cbWednesday"
        Me.cbWednesday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWednesday.Properties.Appearance.Options.UseFont = True
        Me.cbWednesday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWednesday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbWednesday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbWednesday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbWednesday.Size = New System.Drawing.Size(566, 20)
        Me.cbWednesday.StyleController = Me.LayoutControl1
        Me.cbWednesday.TabIndex = 43
        '
        'cbTuesday
        '
        Me.cbTuesday.Location = New System.Drawing.Point(152, 149)
        Me.cbTuesday.Name = "cbTuesday"
        Me.cbTuesday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTuesday.Properties.Appearance.Options.UseFont = True
        Me.cbTuesday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTuesday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbTuesday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTuesday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTuesday.Size = New System.Drawing.Size(566, 20)
        Me.cbTuesday.StyleController = Me.LayoutControl1
        Me.cbTuesday.TabIndex = 43
        '
        'cbMonday
        '
        Me.cbMonday.Location = New System.Drawing.Point(152, 125)
        Me.cbMonday.Name = "cbMonday"
        Me.cbMonday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMonday.Properties.Appearance.Options.UseFont = True
        Me.cbMonday.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMonday.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cbMonday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbMonday.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbMonday.Size = New System.Drawing.Size(566, 20)
        Me.cbMonday.StyleController = Me.LayoutControl1
        Me.cbMonday.TabIndex = 42
        '
        'tbWorkScheduleName
        '
        Me.tbWorkScheduleName.Location = New System.Drawing.Point(152, 58)
        Me.tbWorkScheduleName.Name = "tbWorkScheduleName"
        Me.tbWorkScheduleName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbWorkScheduleName.Properties.Appearance.Options.UseFont = True
        Me.tbWorkScheduleName.Properties.MaxLength = 50
        Me.tbWorkScheduleName.Size = New System.Drawing.Size(566, 20)
        Me.tbWorkScheduleName.StyleController = Me.LayoutControl1
        Me.tbWorkScheduleName.TabIndex = 41
        '
        'btWorkScheduleDelete
        '
        Me.btWorkScheduleDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkScheduleDelete.Appearance.Options.UseFont = True
        Me.btWorkScheduleDelete.Location = New System.Drawing.Point(1151, 46)
        Me.btWorkScheduleDelete.Name = "btWorkScheduleDelete"
        Me.btWorkScheduleDelete.Size = New System.Drawing.Size(206, 44)
        Me.btWorkScheduleDelete.StyleController = Me.LayoutControl1
        Me.btWorkScheduleDelete.TabIndex = 40
        Me.btWorkScheduleDelete.Text = "삭제"
        '
        'btWorkScheduleSave
        '
        Me.btWorkScheduleSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkScheduleSave.Appearance.Options.UseFont = True
        Me.btWorkScheduleSave.Location = New System.Drawing.Point(943, 46)
        Me.btWorkScheduleSave.Name = "btWorkScheduleSave"
        Me.btWorkScheduleSave.Size = New System.Drawing.Size(204, 44)
        Me.btWorkScheduleSave.StyleController = Me.LayoutControl1
        Me.btWorkScheduleSave.TabIndex = 40
        Me.btWorkScheduleSave.Text = "저장"
        '
        'btWorkScheduleNew
        '
        Me.btWorkScheduleNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkScheduleNew.Appearance.Options.UseFont = True
        Me.btWorkScheduleNew.Location = New System.Drawing.Point(734, 46)
        Me.btWorkScheduleNew.Name = "btWorkScheduleNew"
        Me.btWorkScheduleNew.Size = New System.Drawing.Size(205, 44)
        Me.btWorkScheduleNew.StyleController = Me.LayoutControl1
        Me.btWorkScheduleNew.TabIndex = 39
        Me.btWorkScheduleNew.Text = "신규"
        '
        'grdHolidayList
        '
        Me.grdHolidayList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdHolidayList.Location = New System.Drawing.Point(36, 199)
        Me.grdHolidayList.MainView = Me.gvHolidayList
        Me.grdHolidayList.Name = "grdHolidayList"
        Me.grdHolidayList.Size = New System.Drawing.Size(1309, 532)
        Me.grdHolidayList.TabIndex = 11
        Me.grdHolidayList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHolidayList})
        '
        'gvHolidayList
        '
        Me.gvHolidayList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvHolidayList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvHolidayList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvHolidayList.Appearance.DetailTip.Options.UseFont = True
        Me.gvHolidayList.Appearance.Empty.Options.UseFont = True
        Me.gvHolidayList.Appearance.EvenRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvHolidayList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvHolidayList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvHolidayList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvHolidayList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvHolidayList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvHolidayList.Appearance.FixedLine.Options.UseFont = True
        Me.gvHolidayList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvHolidayList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvHolidayList.Appearance.GroupButton.Options.UseFont = True
        Me.gvHolidayList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvHolidayList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvHolidayList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvHolidayList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvHolidayList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvHolidayList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvHolidayList.Appearance.GroupRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvHolidayList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvHolidayList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.HorzLine.Options.UseFont = True
        Me.gvHolidayList.Appearance.OddRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvHolidayList.Appearance.Preview.Options.UseFont = True
        Me.gvHolidayList.Appearance.Preview.Options.UseForeColor = True
        Me.gvHolidayList.Appearance.Row.Options.UseFont = True
        Me.gvHolidayList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvHolidayList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvHolidayList.Appearance.VertLine.Options.UseFont = True
        Me.gvHolidayList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvHolidayList.GridControl = Me.grdHolidayList
        Me.gvHolidayList.Name = "gvHolidayList"
        Me.gvHolidayList.OptionsView.ShowGroupPanel = False
        '
        'btWorkHolidayDelete
        '
        Me.btWorkHolidayDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWorkHolidayDelete.Appearance.Options.UseFont = True
        Me.btWorkHolidayDelete.Location = New System.Drawing.Point(1151, 46)
        Me.btWorkHolidayDelete.Name = "btWorkHolidayDelete"
        Me.btWorkHolidayDelete.Size = New System.Drawing.Size(206, 44)
        Me.btWorkHolidayDelete.StyleController = Me.LayoutControl1
        Me.btWorkHolidayDelete.TabIndex = 52
    End Sub

End Class
