Imports System.ComponentModel
Imports System.Runtime.InteropServices

Imports CyteTecon.CustomProperties
Imports CyteTecon.Forms
Imports CyteTecon.Functions.COMCountingFunctions
Imports CyteTecon.Functions.COMDialogFunctions
Imports CyteTecon.Functions.DatabaseFunctions
Imports CyteTecon.Functions.DateFunctions
Imports CyteTecon.Functions.DirectoryFunctions
Imports CyteTecon.Functions.FieldFunctions
Imports CyteTecon.Functions.FileFunctions
Imports CyteTecon.Functions.FormatDataFieldFunctions
Imports CyteTecon.Functions.GridFunctions
Imports CyteTecon.Functions.RegistryFunctions
Imports CyteTecon.Functions.TimeFunctions
Imports CyteTecon.UserRoleSystem
Imports CyteTecon.License

Imports System.Data.SqlClient

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Serializing

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils


Partial Public Class TelsaVanForm
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentBarItemsAndIndividualMealTypeGrids()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        '
        'iPaste
        '
        Me.iPaste.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iPaste.Description = "Inserts the contents of the Clipboard at the insertion point, and replaces any s" &
            "election. This command is available only if you have cut or copied a text."
        Me.iPaste.Hint = "Paste"
        Me.iPaste.Id = 11
        Me.iPaste.ImageIndex = 8
        Me.iPaste.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V))
        Me.iPaste.Name = "iPaste"
        '
        'iClear
        '
        Me.iClear.Caption = "Cle&ar"
        Me.iClear.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iClear.Description = "Deletes the selected text without putting it on the Clipboard. This command is av" &
            "ailable only if a text is selected. "
        Me.iClear.Hint = "Clear"
        Me.iClear.Id = 12
        Me.iClear.ImageIndex = 13
        Me.iClear.Name = "iClear"
        '
        'iSelectAll
        '
        Me.iSelectAll.Caption = "Select A&ll"
        Me.iSelectAll.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iSelectAll.Description = "Selects all text in the active document."
        Me.iSelectAll.Id = 13
        Me.iSelectAll.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A))
        Me.iSelectAll.Name = "iSelectAll"
        '
        'iFind
        '
        Me.iFind.Caption = "&Find..."
        Me.iFind.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iFind.Description = "Searches for the specified text."
        Me.iFind.Hint = "Find"
        Me.iFind.Id = 14
        Me.iFind.ImageIndex = 3
        Me.iFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.iFind.Name = "iFind"
        '
        'iReplace
        '
        Me.iReplace.Caption = "R&eplace..."
        Me.iReplace.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iReplace.Description = "Searches for and replaces the specified text."
        Me.iReplace.Hint = "Replace"
        Me.iReplace.Id = 15
        Me.iReplace.ImageIndex = 14
        Me.iReplace.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H))
        Me.iReplace.Name = "iReplace"
        '
        'mEdit
        '
        Me.mEdit.Caption = "&Edit"
        Me.mEdit.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mEdit.Id = 16
        Me.mEdit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iUndo), New DevExpress.XtraBars.LinkPersistInfo(Me.iCut, True), New DevExpress.XtraBars.LinkPersistInfo(Me.iCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.iPaste), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iClear, "", True, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.iSelectAll), New DevExpress.XtraBars.LinkPersistInfo(Me.iFind, True), New DevExpress.XtraBars.LinkPersistInfo(Me.iReplace)})
        Me.mEdit.Name = "mEdit"
        '
        'iFont
        '
        Me.iFont.Caption = "&Font..."
        Me.iFont.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iFont.Description = "Changes the font and character spacing formats of the selected text."
        Me.iFont.Hint = "Font Dialog"
        Me.iFont.Id = 17
        Me.iFont.ImageIndex = 4
        Me.iFont.Name = "iFont"
        '
        'iBullets
        '
        Me.iBullets.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iBullets.Caption = "&Bullets"
        Me.iBullets.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iBullets.Description = "Adds bullets to or removes bullets from selected paragraphs."
        Me.iBullets.Hint = "Bullets"
        Me.iBullets.Id = 18
        Me.iBullets.ImageIndex = 0
        Me.iBullets.Name = "iBullets"
        '
        'iProtected
        '
        Me.iProtected.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iProtected.Caption = "P&rotected"
        Me.iProtected.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iProtected.Description = "Protectes the selected text."
        Me.iProtected.Id = 19
        Me.iProtected.Name = "iProtected"
        '
        'mFormat
        '
        Me.mFormat.Caption = "F&ormat"
        Me.mFormat.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mFormat.Id = 20
        Me.mFormat.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iFont), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iFontColor, "", False, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.iBullets, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iProtected, "", False, False, True, 0)})
        Me.mFormat.Name = "mFormat"
        '
        'iFontColor
        '
        Me.iFontColor.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.iFontColor.Caption = "Font C&olor"
        Me.iFontColor.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iFontColor.Description = "Formats the selected text with the color you click."
        Me.iFontColor.Hint = "Font Color"
        Me.iFontColor.Id = 30
        Me.iFontColor.ImageIndex = 5
        Me.iFontColor.Name = "iFontColor"
        '
        'iWeb
        '
        Me.iWeb.Caption = "&Developer Express on the Web"
        Me.iWeb.CategoryGuid = New System.Guid("e07a4c24-66ac-4de6-bbcb-c0b6cfa7798b")
        Me.iWeb.Description = "Opens the web page."
        Me.iWeb.Hint = "Developer Express on the Web"
        Me.iWeb.Id = 21
        Me.iWeb.ImageIndex = 21
        Me.iWeb.Name = "iWeb"
        '
        'iAbout
        '
        Me.iAbout.Caption = "&About"
        Me.iAbout.CategoryGuid = New System.Guid("e07a4c24-66ac-4de6-bbcb-c0b6cfa7798b")
        Me.iAbout.Description = "Displays the description of this program."
        Me.iAbout.Id = 22
        Me.iAbout.Name = "iAbout"
        '
        'mHelp
        '
        Me.mHelp.Caption = "&Help"
        Me.mHelp.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mHelp.Id = 23
        Me.mHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.iAbout, True)})
        Me.mHelp.Name = "mHelp"
        '
        'iBold
        '
        Me.iBold.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iBold.Caption = "&Bold"
        Me.iBold.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iBold.Description = "Makes selected text and numbers bold. If the selection is already bold, clicking " &
            "button removes bold formatting."
        Me.iBold.Hint = "Bold"
        Me.iBold.Id = 24
        Me.iBold.ImageIndex = 15
        Me.iBold.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B))
        Me.iBold.Name = "iBold"
        '
        'iItalic
        '
        Me.iItalic.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iItalic.Caption = "&Italic"
        Me.iItalic.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iItalic.Description = "Makes selected text and numbers italic. If the selection is already italic, clic" &
            "king button removes italic formatting."
        Me.iItalic.Hint = "Italic"
        Me.iItalic.Id = 25
        Me.iItalic.ImageIndex = 16
        Me.iItalic.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I))
        Me.iItalic.Name = "iItalic"
        '
        'iUnderline
        '
        Me.iUnderline.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iUnderline.Caption = "&Underline"
        Me.iUnderline.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iUnderline.Description = "Underlines selected text and numbers. If the selection is already underlined, cl" &
            "icking button removes underlining."
        Me.iUnderline.Hint = "Underline"
        Me.iUnderline.Id = 26
        Me.iUnderline.ImageIndex = 17
        Me.iUnderline.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U))
        Me.iUnderline.Name = "iUnderline"
        '
        'iAlignLeft
        '
        Me.iAlignLeft.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iAlignLeft.Caption = "Align &Left"
        Me.iAlignLeft.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iAlignLeft.Description = "Aligns the selected text to the left."
        Me.iAlignLeft.GroupIndex = 1
        Me.iAlignLeft.Hint = "Align Left"
        Me.iAlignLeft.Id = 27
        Me.iAlignLeft.ImageIndex = 18
        Me.iAlignLeft.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L))
        Me.iAlignLeft.Name = "iAlignLeft"
        '
        'iCenter
        '
        Me.iCenter.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iCenter.Caption = "&Center"
        Me.iCenter.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iCenter.Description = "Centers the selected text."
        Me.iCenter.GroupIndex = 1
        Me.iCenter.Hint = "Center"
        Me.iCenter.Id = 28
        Me.iCenter.ImageIndex = 19
        Me.iCenter.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E))
        Me.iCenter.Name = "iCenter"
        '
        'iAlignRight
        '
        Me.iAlignRight.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iAlignRight.Caption = "Align &Right"
        Me.iAlignRight.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iAlignRight.Description = "Aligns the selected text to the right."
        Me.iAlignRight.GroupIndex = 1
        Me.iAlignRight.Hint = "Align Right"
        Me.iAlignRight.Id = 29
        Me.iAlignRight.ImageIndex = 20
        Me.iAlignRight.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R))
        Me.iAlignRight.Name = "iAlignRight"
        '
        'iEdit
        '
        Me.iEdit.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.iEdit.Caption = "&Edit..."
        Me.iEdit.CategoryGuid = New System.Guid("78945463-36c5-4beb-a57f-d50b6a74e9b9")
        Me.iEdit.Hint = "Edit Menu"
        Me.iEdit.Id = 31
        Me.iEdit.ImageIndex = 22
        Me.iEdit.Name = "iEdit"
        '
        'sPosition
        '
        Me.sPosition.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.sPosition.Caption = "Position"
        Me.sPosition.CategoryGuid = New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")
        Me.sPosition.Id = 32
        Me.sPosition.Name = "sPosition"
        Me.sPosition.RightIndent = 2
        Me.sPosition.TextAlignment = System.Drawing.StringAlignment.Center
        Me.sPosition.Width = 145
        '
        'sModifier
        '
        Me.sModifier.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.sModifier.Caption = "Modifier"
        Me.sModifier.CategoryGuid = New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")
        Me.sModifier.Id = 33
        Me.sModifier.Name = "sModifier"
        Me.sModifier.RightIndent = 2
        Me.sModifier.TextAlignment = System.Drawing.StringAlignment.Center
        Me.sModifier.Width = 60
        '
        'sDocName
        '
        Me.sDocName.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.sDocName.Caption = "Name"
        Me.sDocName.CategoryGuid = New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")
        Me.sDocName.Id = 34
        Me.sDocName.Name = "sDocName"
        Me.sDocName.TextAlignment = System.Drawing.StringAlignment.Near
        Me.sDocName.Width = 245
        '
        'iToolBars
        '
        Me.iToolBars.Caption = "&ToolBars"
        Me.iToolBars.CategoryGuid = New System.Guid("3856091a-e0f6-4a7c-80e9-103dece20d5b")
        Me.iToolBars.Id = 38
        Me.iToolBars.Name = "iToolBars"
        '
        'iPaintStyle
        '
        Me.iPaintStyle.Caption = "Paint Style"
        Me.iPaintStyle.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.iPaintStyle.Id = 55
        Me.iPaintStyle.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ipsDefault), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsWXP), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsOXP), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsO2K), New DevExpress.XtraBars.LinkPersistInfo(Me.ipsO3)})
        Me.iPaintStyle.Name = "iPaintStyle"
        Me.iPaintStyle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ipsDefault
        '
        Me.ipsDefault.Caption = "Default"
        Me.ipsDefault.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsDefault.Description = "Default"
        Me.ipsDefault.Id = 74
        Me.ipsDefault.Name = "ipsDefault"
        '
        'ipsWXP
        '
        Me.ipsWXP.Caption = "Windows XP"
        Me.ipsWXP.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsWXP.Description = "WindowsXP"
        Me.ipsWXP.Id = 56
        Me.ipsWXP.ImageIndex = 25
        Me.ipsWXP.Name = "ipsWXP"
        '
        'ipsOXP
        '
        Me.ipsOXP.Caption = "Office XP"
        Me.ipsOXP.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsOXP.Description = "OfficeXP"
        Me.ipsOXP.Id = 57
        Me.ipsOXP.ImageIndex = 23
        Me.ipsOXP.Name = "ipsOXP"
        '
        'ipsO2K
        '
        Me.ipsO2K.Caption = "Office 2000"
        Me.ipsO2K.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsO2K.Description = "Office2000"
        Me.ipsO2K.Id = 58
        Me.ipsO2K.ImageIndex = 24
        Me.ipsO2K.Name = "ipsO2K"
        '
        'ipsO3
        '
        Me.ipsO3.Caption = "Office 2003"
        Me.ipsO3.CategoryGuid = New System.Guid("7102d69f-976b-49fe-978d-97325e115e10")
        Me.ipsO3.Description = "Office2003"
        Me.ipsO3.Id = 69
        Me.ipsO3.ImageIndex = 26
        Me.ipsO3.Name = "ipsO3"
        '
        'gvMealReportByDate3
        '
        Me.gvMealReportByDate3.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByDate3.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByDate3.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByDate3.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByDate3.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByDate3.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByDate3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByDate3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByDate3.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByDate3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByDate3.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByDate3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByDate3.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByDate3.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByDate3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn60})
        Me.gvMealReportByDate3.GridControl = Me.grdMealReportByDate
        Me.gvMealReportByDate3.Name = "gvMealReportByDate3"
        Me.gvMealReportByDate3.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByDate3.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByDate3.OptionsPrint.PrintDetails = True
        Me.gvMealReportByDate3.OptionsView.ShowGroupPanel = False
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
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.Caption = "GridColumn10"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        '
        'GridColumn60
        '
        Me.GridColumn60.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn60.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn60.Caption = "GridColumn60"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 5
        '
        'gvMealReportByIndi_MealType2
        '
        Me.gvMealReportByIndi_MealType2.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_MealType2.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType2.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_MealType2.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType2.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_MealType2.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByIndi_MealType2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_MealType2.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByIndi_MealType2.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType2.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByIndi_MealType2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn63})
        Me.gvMealReportByIndi_MealType2.GridControl = Me.grdMealReportByIndi_MealType
        Me.gvMealReportByIndi_MealType2.Name = "gvMealReportByIndi_MealType2"
        Me.gvMealReportByIndi_MealType2.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByIndi_MealType2.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByIndi_MealType2.OptionsPrint.PrintDetails = True
        Me.gvMealReportByIndi_MealType2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "GridColumn14"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "GridColumn15"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "GridColumn16"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 4
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn19.Caption = "GridColumn19"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 6
        '
        'GridColumn63
        '
        Me.GridColumn63.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn63.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn63.Caption = "GridColumn63"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 7
        '
        'grdMealReportByIndi_MealType
        '
        Me.grdMealReportByIndi_MealType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode2.LevelTemplate = Me.gvMealReportByIndi_MealType2
        GridLevelNode1.LevelTemplate = Me.gvMealReportByIndi_MealType3
        GridLevelNode1.RelationName = "MRBM2"
        GridLevelNode2.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        GridLevelNode2.RelationName = "MRBM1"
        Me.grdMealReportByIndi_MealType.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.grdMealReportByIndi_MealType.Location = New System.Drawing.Point(235, 331)
        Me.grdMealReportByIndi_MealType.MainView = Me.gvMealReportByIndi_MealType1
        Me.grdMealReportByIndi_MealType.MenuManager = Me.barManager
        Me.grdMealReportByIndi_MealType.Name = "grdMealReportByIndi_MealType"
        Me.grdMealReportByIndi_MealType.Size = New System.Drawing.Size(226, 398)
        Me.grdMealReportByIndi_MealType.TabIndex = 54
        Me.grdMealReportByIndi_MealType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMealReportByIndi_MealType1, Me.gvMealReportByIndi_MealType3, Me.gvMealReportByIndi_MealType2})
        '
        'gvMealReportByIndi_MealType1
        '
        Me.gvMealReportByIndi_MealType1.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_MealType1.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType1.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_MealType1.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType1.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.GroupButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.GroupFooter.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_MealType1.Appearance.GroupPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMealReportByIndi_MealType1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvMealReportByIndi_MealType1.Appearance.GroupRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.HorzLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.OddRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvMealReportByIndi_MealType1.Appearance.Preview.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.Preview.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.Row.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.RowSeparator.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.SelectedRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.TopNewRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.VertLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType1.Appearance.ViewCaption.Options.UseFont = True
        Me.gvMealReportByIndi_MealType1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn62})
        Me.gvMealReportByIndi_MealType1.GridControl = Me.grdMealReportByIndi_MealType
        Me.gvMealReportByIndi_MealType1.Name = "gvMealReportByIndi_MealType1"
        Me.gvMealReportByIndi_MealType1.OptionsDetail.ShowDetailTabs = False
        Me.gvMealReportByIndi_MealType1.OptionsPrint.ExpandAllDetails = True
        Me.gvMealReportByIndi_MealType1.OptionsPrint.PrintDetails = True
        Me.gvMealReportByIndi_MealType1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "GridColumn11"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn12.Caption = "GridColumn12"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        '
        'GridColumn62
        '
        Me.GridColumn62.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn62.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn62.Caption = "GridColumn62"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 2
        '
        'gvMealReportByIndi_MealType3
        '
        Me.gvMealReportByIndi_MealType3.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.DetailTip.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.Empty.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.EvenRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_MealType3.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType3.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvMealReportByIndi_MealType3.Appearance.FilterPanel.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvMealReportByIndi_MealType3.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.FixedLine.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.FocusedCell.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvMealReportByIndi_MealType3.Appearance.FocusedRow.Options.UseFont = True
        Me.gvMealReportByIndi_MealType3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
    End Sub

#End Region


End Class
