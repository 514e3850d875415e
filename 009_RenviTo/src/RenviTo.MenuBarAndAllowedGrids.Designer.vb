Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Partial Class RenviTo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentMenuBarAndAllowedGrids()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        '
        'gvCardCardHolderList
        '
        Me.gvCardCardHolderList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvCardCardHolderList.Appearance.Preview.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.Preview.Options.UseForeColor = True
        Me.gvCardCardHolderList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.Row.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.VertLine.Options.UseFont = True
        Me.gvCardCardHolderList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvCardCardHolderList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCardCardHolderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn26})
        Me.gvCardCardHolderList.FocusRectStyle = DrawFocusRectStyle.RowFocus
        Me.gvCardCardHolderList.GridControl = Me.grdCardReport
        Me.gvCardCardHolderList.Name = "gvCardCardHolderList"
        Me.gvCardCardHolderList.OptionsDetail.ShowDetailTabs = False
        Me.gvCardCardHolderList.OptionsFind.AlwaysVisible = True
        Me.gvCardCardHolderList.OptionsPrint.ExpandAllDetails = True
        Me.gvCardCardHolderList.OptionsPrint.PrintDetails = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "PersonID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "PersonLastName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "CompanyName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "DepartmentName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "TitleName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "PersonRegistrationDate"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 5
        '
        'barManager
        '
        Me.barManager.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("File", New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")), New DevExpress.XtraBars.BarManagerCategory("Edit", New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")), New DevExpress.XtraBars.BarManagerCategory("Format", New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")), New DevExpress.XtraBars.BarManagerCategory("Help", New System.Guid("e07a4c24-66ac-4de6-bbcb-c0b6cfa7798b")), New DevExpress.XtraBars.BarManagerCategory("Popup", New System.Guid("78945463-36c5-4beb-a57f-d50b6a74e9b9")), New DevExpress.XtraBars.BarManagerCategory("Status", New System.Guid("77795bb7-9bc5-4dd2-a297-cc758682e23d")), New DevExpress.XtraBars.BarManagerCategory("Built-in Menus", New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")), New DevExpress.XtraBars.BarManagerCategory("ToolBars", New System.Guid("3856091a-e0f6-4a7c-80e9-103dece20d5b")), New DevExpress.XtraBars.BarManagerCategory("PaintStyle", New System.Guid("7102d69f-976b-49fe-978d-97325e115e10"))})
        Me.barManager.DockControls.Add(Me.barDockControl1)
        Me.barManager.DockControls.Add(Me.barDockControl2)
        Me.barManager.DockControls.Add(Me.barDockControl3)
        Me.barManager.DockControls.Add(Me.barDockControl4)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.iNew, Me.iOpen, Me.iClose, Me.iSave, Me.iSaveAs, Me.iPrint, Me.iExit, Me.mFile, Me.iUndo, Me.iCut, Me.iCopy, Me.iPaste, Me.iClear, Me.iSelectAll, Me.iFind, Me.iReplace, Me.mEdit, Me.iFont, Me.iBullets, Me.iProtected, Me.mFormat, Me.iWeb, Me.iAbout, Me.mHelp, Me.iBold, Me.iItalic, Me.iUnderline, Me.iAlignLeft, Me.iCenter, Me.iAlignRight, Me.iFontColor, Me.iEdit, Me.sPosition, Me.sModifier, Me.sDocName, Me.iToolBars, Me.iPaintStyle, Me.ipsWXP, Me.ipsOXP, Me.ipsO2K, Me.ipsO3, Me.ipsDefault})
        Me.barManager.MaxItemId = 90
        '
        'barDockControl1
        '
        Me.barDockControl1.CausesValidation = False
        Me.barDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl1.Size = New System.Drawing.Size(1381, 0)
        '
        'barDockControl2
        '
        Me.barDockControl2.CausesValidation = False
        Me.barDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControl2.Location = New System.Drawing.Point(0, 821)
        Me.barDockControl2.Size = New System.Drawing.Size(1381, 0)
        '
        'barDockControl3
        '
        Me.barDockControl3.CausesValidation = False
        Me.barDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl3.Size = New System.Drawing.Size(0, 821)
        '
        'barDockControl4
        '
        Me.barDockControl4.CausesValidation = False
        Me.barDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControl4.Location = New System.Drawing.Point(1381, 0)
        Me.barDockControl4.Size = New System.Drawing.Size(0, 821)
        '
        'iNew
        '
        Me.iNew.Caption = "&New"
        Me.iNew.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iNew.Description = "Creates a new, blank file."
        Me.iNew.Hint = "New Blank Document"
        Me.iNew.Id = 0
        Me.iNew.ImageIndex = 6
        Me.iNew.Name = "iNew"
        '
        'iOpen
        '
        Me.iOpen.Caption = "&Open..."
        Me.iOpen.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iOpen.Description = "Opens a file."
        Me.iOpen.Hint = "Open"
        Me.iOpen.Id = 1
        Me.iOpen.ImageIndex = 7
        Me.iOpen.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.iOpen.Name = "iOpen"
        '
        'iClose
        '
        Me.iClose.Caption = "&Close"
        Me.iClose.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iClose.Description = "Closes the active document."
        Me.iClose.Hint = "Close Document"
        Me.iClose.Id = 2
        Me.iClose.ImageIndex = 12
        Me.iClose.Name = "iClose"
        '
        'iSave
        '
        Me.iSave.Caption = "&Save"
        Me.iSave.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iSave.Description = "Saves the active document with its current file name."
        Me.iSave.Hint = "Save"
        Me.iSave.Id = 3
        Me.iSave.ImageIndex = 10
        Me.iSave.Name = "iSave"
        '
        'iSaveAs
        '
        Me.iSaveAs.Caption = "Save &As..."
        Me.iSaveAs.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iSaveAs.Description = "Saves the active document with a different file name."
        Me.iSaveAs.Id = 4
        Me.iSaveAs.Name = "iSaveAs"
        '
        'iPrint
        '
        Me.iPrint.Caption = "&Print"
        Me.iPrint.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iPrint.Description = "Prints the active document."
        Me.iPrint.Hint = "Print"
        Me.iPrint.Id = 5
        Me.iPrint.ImageIndex = 9
        Me.iPrint.Name = "iPrint"
        '
        'iExit
        '
        Me.iExit.Caption = "E&xit"
        Me.iExit.CategoryGuid = New System.Guid("4b511317-d784-42ba-b4ed-0d2a746d6c1f")
        Me.iExit.Description = "Closes this program after prompting you to save unsaved document."
        Me.iExit.Id = 6
        Me.iExit.Name = "iExit"
        '
        'mFile
        '
        Me.mFile.Caption = "&File"
        Me.mFile.CategoryGuid = New System.Guid("02ed6c1c-df85-47f8-9572-b20022d647f9")
        Me.mFile.Id = 7
        Me.mFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.iNew), New DevExpress.XtraBars.LinkPersistInfo(Me.iOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.iClose), New DevExpress.XtraBars.LinkPersistInfo(Me.iSave, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iSaveAs, "", False, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, Me.iPrint, "", True, False, True, 0), New DevExpress.XtraBars.LinkPersistInfo(Me.iExit, True)})
        Me.mFile.MenuBarWidth = 20
        Me.mFile.Name = "mFile"
        '
        'iUndo
        '
        Me.iUndo.Caption = "&Undo"
        Me.iUndo.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iUndo.Description = "Reverses the last command or deletes the last entry you typed."
        Me.iUndo.Hint = "Undo"
        Me.iUndo.Id = 8
        Me.iUndo.ImageIndex = 11
        Me.iUndo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.iUndo.Name = "iUndo"
        '
        'iCut
        '
        Me.iCut.Caption = "Cu&t"
        Me.iCut.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iCut.Description = "Removes the selection from the active document and places it on the Clipboard."
        Me.iCut.Hint = "Cut"
        Me.iCut.Id = 9
        Me.iCut.ImageIndex = 2
        Me.iCut.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        Me.iCut.Name = "iCut"
        '
        'iCopy
        '
        Me.iCopy.Caption = "&Copy"
        Me.iCopy.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iCopy.Description = "Copies the selection to the Clipboard."
        Me.iCopy.Hint = "Copy"
        Me.iCopy.Id = 10
        Me.iCopy.ImageIndex = 1
        Me.iCopy.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.iCopy.Name = "iCopy"
        '
        'iPaste
        '
        Me.iPaste.Caption = "&Paste"
        Me.iPaste.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iPaste.Description = "Inserts the contents of the Clipboard at the insertion point, and replaces any s" & _
            "election. This command is available only if you have cut or copied a text."
        Me.iPaste.Hint = "Paste"
        Me.iPaste.Id = 11
        Me.iPaste.ImageIndex = 8
        Me.iPaste.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.iPaste.Name = "iPaste"
        '
        'iClear
        '
        Me.iClear.Caption = "Cle&ar"
        Me.iClear.CategoryGuid = New System.Guid("7c2486e1-92ea-4293-ad55-b819f61ff7f1")
        Me.iClear.Description = "Deletes the selected text without putting it on the Clipboard. This command is a" & _
            "vailable only if a text is selected. "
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
        Me.iSelectAll.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys))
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
        Me.iFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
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
        Me.iReplace.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys))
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
        Me.iBold.Description = "Makes selected text and numbers bold. If the selection is already bold, clicking" & _
            " button removes bold formatting."
        Me.iBold.Hint = "Bold"
        Me.iBold.Id = 24
        Me.iBold.ImageIndex = 15
        Me.iBold.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.iBold.Name = "iBold"
        '
        'iItalic
        '
        Me.iItalic.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iItalic.Caption = "&Italic"
        Me.iItalic.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iItalic.Description = "Makes selected text and numbers italic. If the selection is already italic, clic" & _
            "king button removes italic formatting."
        Me.iItalic.Hint = "Italic"
        Me.iItalic.Id = 25
        Me.iItalic.ImageIndex = 16
        Me.iItalic.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys))
        Me.iItalic.Name = "iItalic"
        '
        'iUnderline
        '
        Me.iUnderline.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.iUnderline.Caption = "&Underline"
        Me.iUnderline.CategoryGuid = New System.Guid("d3052f28-4b3e-4bae-b581-b3bb1c432258")
        Me.iUnderline.Description = "Underlines selected text and numbers. If the selection is already underlined, cl" & _
            "icking button removes underlining."
        Me.iUnderline.Hint = "Underline"
        Me.iUnderline.Id = 26
        Me.iUnderline.ImageIndex = 17
        Me.iUnderline.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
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
        Me.iAlignLeft.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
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
        Me.iCenter.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys))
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
        Me.iAlignRight.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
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
        'gvAllowedCardHolderList
        '
        Me.gvAllowedCardHolderList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.DetailTip.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.Empty.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.EvenRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAllowedCardHolderList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAllowedCardHolderList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAllowedCardHolderList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAllowedCardHolderList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.FixedLine.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.FooterPanel.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.GroupButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.GroupButton.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.GroupFooter.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Transparent
        Me.gvAllowedCardHolderList.Appearance.GroupPanel.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAllowedCardHolderList.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAllowedCardHolderList.Appearance.GroupRow.ForeColor = System.Drawing.Color.Transparent
        Me.gvAllowedCardHolderList.Appearance.GroupRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAllowedCardHolderList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.HideSelectionRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.HorzLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.HorzLine.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.OddRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.Preview.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gvAllowedCardHolderList.Appearance.Preview.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.Preview.Options.UseForeColor = True
        Me.gvAllowedCardHolderList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.Row.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.RowSeparator.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.RowSeparator.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.SelectedRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.TopNewRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.TopNewRow.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.VertLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.VertLine.Options.UseFont = True
        Me.gvAllowedCardHolderList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedCardHolderList.Appearance.ViewCaption.Options.UseFont = True
        Me.gvAllowedCardHolderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73})
        Me.gvAllowedCardHolderList.GridControl = Me.grdAllowedCardHolderReport
        Me.gvAllowedCardHolderList.Name = "gvAllowedCardHolderList"
        Me.gvAllowedCardHolderList.OptionsDetail.ShowDetailTabs = False
        Me.gvAllowedCardHolderList.OptionsFind.AlwaysVisible = True
        Me.gvAllowedCardHolderList.OptionsPrint.PrintDetails = True
        Me.gvAllowedCardHolderList.OptionsView.ShowGroupPanel = False
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "GridColumn16"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 0
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "GridColumn17"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 1
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "GridColumn18"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 2
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "GridColumn19"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 3
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "GridColumn20"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 4
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "GridColumn21"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 5
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "GridColumn22"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 6
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "GridColumn23"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 7
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "GridColumn24"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 8
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "GridColumn25"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 9
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "GridColumn67"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 10
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "GridColumn68"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 11
        '
        'GridColumn69
        '
        Me.GridColumn69.Caption = "GridColumn69"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 12
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "GridColumn70"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 13
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "GridColumn71"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 14
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "GridColumn72"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 15
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "GridColumn73"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 16
        '
        'grdAllowedCardHolderReport
        '
        Me.grdAllowedCardHolderReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.LevelTemplate = Me.gvAllowedCardHolderList
        GridLevelNode1.RelationName = "Card Holder List"
        Me.grdAllowedCardHolderReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdAllowedCardHolderReport.Location = New System.Drawing.Point(692, 344)
        Me.grdAllowedCardHolderReport.MainView = Me.gvAllowedDoorList
        Me.grdAllowedCardHolderReport.MenuManager = Me.barManager
        Me.grdAllowedCardHolderReport.Name = "grdAllowedCardHolderReport"
        Me.grdAllowedCardHolderReport.Size = New System.Drawing.Size(653, 385)
        Me.grdAllowedCardHolderReport.TabIndex = 62
        Me.grdAllowedCardHolderReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAllowedDoorList, Me.gvAllowedCardHolderList})
        '
        'gvAllowedDoorList
        '
        Me.gvAllowedDoorList.Appearance.ColumnFilterButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.ColumnFilterButton.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.ColumnFilterButtonActive.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.ColumnFilterButtonActive.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.CustomizationFormHint.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.CustomizationFormHint.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.DetailTip.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.DetailTip.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.Empty.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.Empty.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.EvenRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.EvenRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.FilterCloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAllowedDoorList.Appearance.FilterCloseButton.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAllowedDoorList.Appearance.FilterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.FilterPanel.ForeColor = System.Drawing.Color.OrangeRed
        Me.gvAllowedDoorList.Appearance.FilterPanel.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAllowedDoorList.Appearance.FixedLine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.FixedLine.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.FocusedCell.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAllowedDoorList.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gvAllowedDoorList.Appearance.FooterPanel.Options.UseFont = True
    End Sub
End Class
