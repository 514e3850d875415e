Imports AxSFC3KPCLib

Imports System.Xml.Serialization

Imports DevExpress
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views

Imports CyteTecon
Imports ZenneVio

Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentControllerExpBoardTabs()
        '
        'lbCoDoorControlType
        '
        Me.lbCoDoorControlType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoDoorControlType.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbCoDoorControlType.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoDoorControlType.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbCoDoorControlType.Control = Me.cbeCoDoorControlType
        Me.lbCoDoorControlType.CustomizationFormText = "Door Control Type"
        Me.lbCoDoorControlType.Location = New System.Drawing.Point(0, 24)
        Me.lbCoDoorControlType.Name = "lbCoDoorControlType"
        Me.lbCoDoorControlType.Size = New System.Drawing.Size(375, 24)
        Me.lbCoDoorControlType.Text = "Door Control Type"
        Me.lbCoDoorControlType.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.CustomizationFormText = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem33.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem33.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(751, 10)
        Me.EmptySpaceItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem33.Text = "EmptySpaceItem33"
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'lbCoVersion
        '
        Me.lbCoVersion.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoVersion.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoVersion.Control = Me.teCoVersion
        Me.lbCoVersion.CustomizationFormText = "LayoutControlItem26"
        Me.lbCoVersion.Location = New System.Drawing.Point(375, 0)
        Me.lbCoVersion.Name = "lbCoVersion"
        Me.lbCoVersion.Size = New System.Drawing.Size(376, 24)
        Me.lbCoVersion.Text = "Controller Version"
        Me.lbCoVersion.TextSize = New System.Drawing.Size(203, 13)
        Me.lbCoVersion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbCoLocalID
        '
        Me.lbCoLocalID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoLocalID.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoLocalID.Control = Me.cbeCoLocalID
        Me.lbCoLocalID.CustomizationFormText = "Local Controller ID"
        Me.lbCoLocalID.Location = New System.Drawing.Point(375, 24)
        Me.lbCoLocalID.Name = "lbCoLocalID"
        Me.lbCoLocalID.Size = New System.Drawing.Size(376, 24)
        Me.lbCoLocalID.Text = "Local Controller ID"
        Me.lbCoLocalID.TextSize = New System.Drawing.Size(203, 13)
        Me.lbCoLocalID.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btCoNew
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(258, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.Text = "EmptySpaceItem23"
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btCoSave
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(516, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(39, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(259, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btCoDelete
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(258, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(52, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(258, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'tabCoExpBoard
        '
        Me.tabCoExpBoard.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCoExpBoard.AppearanceGroup.Options.UseFont = True
        Me.tabCoExpBoard.CustomizationFormText = "Expansion Board"
        Me.tabCoExpBoard.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbCoExpBoard})
        Me.tabCoExpBoard.Location = New System.Drawing.Point(0, 399)
        Me.tabCoExpBoard.Name = "tabCoExpBoard"
        Me.tabCoExpBoard.Size = New System.Drawing.Size(775, 118)
        Me.tabCoExpBoard.Text = "Expansion Board"
        '
        'lbCoExpBoard
        '
        Me.lbCoExpBoard.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoExpBoard.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoExpBoard.Control = Me.clbCoExpBoard
        Me.lbCoExpBoard.CustomizationFormText = "Expansion Board"
        Me.lbCoExpBoard.Location = New System.Drawing.Point(0, 0)
        Me.lbCoExpBoard.MaxSize = New System.Drawing.Size(0, 75)
        Me.lbCoExpBoard.MinSize = New System.Drawing.Size(260, 75)
        Me.lbCoExpBoard.Name = "lbCoExpBoard"
        Me.lbCoExpBoard.Size = New System.Drawing.Size(751, 75)
        Me.lbCoExpBoard.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lbCoExpBoard.Text = "Expansion Board"
        Me.lbCoExpBoard.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(0, 156)
        Me.EmptySpaceItem29.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem29.Text = "EmptySpaceItem29"
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabCoAdvanced
        '
        Me.tabCoAdvanced.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCoAdvanced.AppearanceGroup.Options.UseFont = True
        Me.tabCoAdvanced.CustomizationFormText = "LayoutControlGroup8"
        Me.tabCoAdvanced.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbCoEventOverwrite})
        Me.tabCoAdvanced.Location = New System.Drawing.Point(0, 517)
        Me.tabCoAdvanced.Name = "tabCoAdvanced"
        Me.tabCoAdvanced.Size = New System.Drawing.Size(775, 67)
        Me.tabCoAdvanced.Text = "Advanced"
        Me.tabCoAdvanced.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lbCoEventOverwrite
        '
        Me.lbCoEventOverwrite.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoEventOverwrite.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoEventOverwrite.Control = Me.cbeCoEventOverwrite
        Me.lbCoEventOverwrite.CustomizationFormText = "Event Overwrite"
        Me.lbCoEventOverwrite.Location = New System.Drawing.Point(0, 0)
        Me.lbCoEventOverwrite.Name = "lbCoEventOverwrite"
        Me.lbCoEventOverwrite.Size = New System.Drawing.Size(751, 24)
        Me.lbCoEventOverwrite.Text = "Event Overwrite"
        Me.lbCoEventOverwrite.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabCoRemark
        '
        Me.tabCoRemark.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCoRemark.AppearanceGroup.Options.UseFont = True
        Me.tabCoRemark.CustomizationFormText = "Memo"
        Me.tabCoRemark.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbCoRemark})
        Me.tabCoRemark.Location = New System.Drawing.Point(0, 584)
        Me.tabCoRemark.Name = "tabCoRemark"
        Me.tabCoRemark.Size = New System.Drawing.Size(775, 70)
        Me.tabCoRemark.Text = "Remark"
        '
        'lbCoRemark
        '
        Me.lbCoRemark.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCoRemark.AppearanceItemCaption.Options.UseFont = True
        Me.lbCoRemark.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lbCoRemark.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbCoRemark.Control = Me.teCoMemo
        Me.lbCoRemark.CustomizationFormText = "LayoutControlItem13"
        Me.lbCoRemark.Location = New System.Drawing.Point(0, 0)
        Me.lbCoRemark.Name = "lbCoRemark"
        Me.lbCoRemark.Size = New System.Drawing.Size(751, 27)
        Me.lbCoRemark.Text = "Remark"
        Me.lbCoRemark.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabExpBoard
        '
        Me.tabExpBoard.CustomizationFormText = "LayoutControlGroup11"
        Me.tabExpBoard.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem29, Me.LayoutControlGroup15, Me.tabEpLocation, Me.tabEpRemark, Me.tabEpNetwork, Me.EmptySpaceItem5, Me.EmptySpaceItem17})
        Me.tabExpBoard.Location = New System.Drawing.Point(0, 0)
        Me.tabExpBoard.Name = "tabExpBoard"
        Me.tabExpBoard.Size = New System.Drawing.Size(775, 654)
        Me.tabExpBoard.Text = "Expansion Board"
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(775, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.btEpSave
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(516, 0)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(43, 26)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(259, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CustomizationFormText = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEpController, Me.lbEpBoardType, Me.lbEpBoardIndex, Me.lbEpBoardName})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(775, 120)
        Me.LayoutControlGroup15.Text = "LayoutControlGroup15"
        Me.LayoutControlGroup15.TextVisible = False
        '
        'lbEpController
        '
        Me.lbEpController.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpController.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbEpController.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpController.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbEpController.Control = Me.cbeEpController
        Me.lbEpController.CustomizationFormText = "Controller"
        Me.lbEpController.Location = New System.Drawing.Point(0, 0)
        Me.lbEpController.Name = "lbEpController"
        Me.lbEpController.Size = New System.Drawing.Size(751, 24)
        Me.lbEpController.Text = "Controller"
        Me.lbEpController.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbEpBoardType
        '
        Me.lbEpBoardType.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpBoardType.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbEpBoardType.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpBoardType.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbEpBoardType.Control = Me.cbeEpBoardType
        Me.lbEpBoardType.CustomizationFormText = "Expansion Board Type"
        Me.lbEpBoardType.Location = New System.Drawing.Point(0, 24)
        Me.lbEpBoardType.Name = "lbEpBoardType"
        Me.lbEpBoardType.Size = New System.Drawing.Size(751, 24)
        Me.lbEpBoardType.Text = "Expansion Board Type"
        Me.lbEpBoardType.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbEpBoardIndex
        '
        Me.lbEpBoardIndex.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpBoardIndex.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbEpBoardIndex.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpBoardIndex.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbEpBoardIndex.Control = Me.cbeEpBoardIndex
        Me.lbEpBoardIndex.CustomizationFormText = "LayoutControlItem31"
        Me.lbEpBoardIndex.Location = New System.Drawing.Point(0, 48)
        Me.lbEpBoardIndex.Name = "lbEpBoardIndex"
        Me.lbEpBoardIndex.Size = New System.Drawing.Size(751, 24)
        Me.lbEpBoardIndex.Text = "Expansion Board Index"
        Me.lbEpBoardIndex.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbEpBoardName
        '
        Me.lbEpBoardName.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpBoardName.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbEpBoardName.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpBoardName.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbEpBoardName.Control = Me.teEpBoardName
        Me.lbEpBoardName.CustomizationFormText = "LayoutControlItem32"
        Me.lbEpBoardName.Location = New System.Drawing.Point(0, 72)
        Me.lbEpBoardName.Name = "lbEpBoardName"
        Me.lbEpBoardName.Size = New System.Drawing.Size(751, 24)
        Me.lbEpBoardName.Text = "Expansion Board Name"
        Me.lbEpBoardName.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabEpLocation
        '
        Me.tabEpLocation.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEpLocation.AppearanceGroup.Options.UseFont = True
        Me.tabEpLocation.CustomizationFormText = "Location"
        Me.tabEpLocation.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEpArea, Me.lbEpFloor, Me.LayoutControlItem41, Me.LayoutControlItem42})
        Me.tabEpLocation.Location = New System.Drawing.Point(0, 261)
        Me.tabEpLocation.Name = "tabEpLocation"
        Me.tabEpLocation.Size = New System.Drawing.Size(775, 95)
        Me.tabEpLocation.Text = "Location"
        '
        'lbEpArea
        '
        Me.lbEpArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpArea.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpArea.Control = Me.cbeEpArea
        Me.lbEpArea.CustomizationFormText = "Area"
        Me.lbEpArea.Location = New System.Drawing.Point(0, 0)
        Me.lbEpArea.Name = "lbEpArea"
        Me.lbEpArea.Size = New System.Drawing.Size(631, 26)
        Me.lbEpArea.Text = "Area"
        Me.lbEpArea.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbEpFloor
        '
        Me.lbEpFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpFloor.Control = Me.cbeEpFloor
        Me.lbEpFloor.CustomizationFormText = "Floor"
        Me.lbEpFloor.Location = New System.Drawing.Point(0, 26)
        Me.lbEpFloor.Name = "lbEpFloor"
        Me.lbEpFloor.Size = New System.Drawing.Size(631, 26)
        Me.lbEpFloor.Text = "Floor"
        Me.lbEpFloor.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.btEpAreaMngt
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem41.Text = "LayoutControlItem41"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.btEpFloorMngt
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(631, 26)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem42.Text = "LayoutControlItem42"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextToControlDistance = 0
        Me.LayoutControlItem42.TextVisible = False
        '
        'tabEpRemark
        '
        Me.tabEpRemark.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEpRemark.AppearanceGroup.Options.UseFont = True
        Me.tabEpRemark.CustomizationFormText = "Remark"
        Me.tabEpRemark.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEpRemark})
        Me.tabEpRemark.Location = New System.Drawing.Point(0, 356)
        Me.tabEpRemark.Name = "tabEpRemark"
        Me.tabEpRemark.Size = New System.Drawing.Size(775, 298)
        Me.tabEpRemark.Text = "Remark"
        '
        'lbEpRemark
        '
        Me.lbEpRemark.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpRemark.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpRemark.Control = Me.teEpMemo
        Me.lbEpRemark.CustomizationFormText = "Remark"
        Me.lbEpRemark.Location = New System.Drawing.Point(0, 0)
        Me.lbEpRemark.Name = "lbEpRemark"
        Me.lbEpRemark.Size = New System.Drawing.Size(751, 255)
        Me.lbEpRemark.Text = "Remark"
        Me.lbEpRemark.TextSize = New System.Drawing.Size(203, 13)
        '
        'tabEpNetwork
        '
        Me.tabEpNetwork.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEpNetwork.AppearanceGroup.Options.UseFont = True
        Me.tabEpNetwork.CustomizationFormText = "Network"
        Me.tabEpNetwork.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbEpBoardAddress, Me.lbEpBoardBaudRate})
        Me.tabEpNetwork.Location = New System.Drawing.Point(0, 170)
        Me.tabEpNetwork.Name = "tabEpNetwork"
        Me.tabEpNetwork.Size = New System.Drawing.Size(775, 91)
        Me.tabEpNetwork.Text = "Network"
        '
        'lbEpBoardAddress
        '
        Me.lbEpBoardAddress.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEpBoardAddress.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbEpBoardAddress.AppearanceItemCaption.Options.UseFont = True
        Me.lbEpBoardAddress.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbEpBoardAddress.Control = Me.cbeEpBoardAddress
        Me.lbEpBoardAddress.CustomizationFormText = "Expansion Board Address"
        Me.lbEpBoardAddress.Location = New System.Drawing.Point(0, 0)
        Me.lbEpBoardAddress.Name = "lbEpBoardAddress"
        Me.lbEpBoardAddress.Size = New System.Drawing.Size(751, 24)
        Me.lbEpBoardAddress.Text = "Expansion Board Address"
        Me.lbEpBoardAddress.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbEpBoardBaudRate
        '
        Me.lbEpBoardBaudRate.Control = Me.cbeEpBoardBaudRate
        Me.lbEpBoardBaudRate.CustomizationFormText = "Expansion Board Baud Rate"
        Me.lbEpBoardBaudRate.Location = New System.Drawing.Point(0, 24)
        Me.lbEpBoardBaudRate.Name = "lbEpBoardBaudRate"
        Me.lbEpBoardBaudRate.Size = New System.Drawing.Size(751, 24)
        Me.lbEpBoardBaudRate.Text = "Expansion Board Baud Rate"
        Me.lbEpBoardBaudRate.TextSize = New System.Drawing.Size(203, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(258, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(258, 40)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 40)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 40)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(258, 40)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabDoor
        '
        Me.tabDoor.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDoor.AppearanceGroup.Options.UseFont = True
        Me.tabDoor.CustomizationFormText = "Door Setup"
        Me.tabDoor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabDrBasic, Me.tabDrAdvanced, Me.tabDrRemark, Me.EmptySpaceItem21, Me.LayoutControlItem30, Me.EmptySpaceItem2, Me.EmptySpaceItem47, Me.LayoutControlGroup7, Me.EmptySpaceItem19})
        Me.tabDoor.Location = New System.Drawing.Point(0, 0)
        Me.tabDoor.Name = "tabDoor"
        Me.tabDoor.Size = New System.Drawing.Size(775, 654)
        Me.tabDoor.Text = "Door"
        '
        'tabDrBasic
        '
        Me.tabDrBasic.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDrBasic.AppearanceGroup.Options.UseFont = True
        Me.tabDrBasic.CustomizationFormText = "Basic Setup"
        Me.tabDrBasic.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbDrLocationArea, Me.lbDrLocationFloor, Me.LayoutControlItem3, Me.LayoutControlItem7})
        Me.tabDrBasic.Location = New System.Drawing.Point(0, 98)
        Me.tabDrBasic.Name = "tabDrBasic"
        Me.tabDrBasic.Size = New System.Drawing.Size(775, 95)
        Me.tabDrBasic.Text = "Basic"
        '
        'lbDrLocationArea
        '
        Me.lbDrLocationArea.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrLocationArea.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDrLocationArea.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrLocationArea.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrLocationArea.Control = Me.cbeDrArea
        Me.lbDrLocationArea.CustomizationFormText = "Area"
        Me.lbDrLocationArea.Location = New System.Drawing.Point(0, 0)
        Me.lbDrLocationArea.Name = "lbDrLocationArea"
        Me.lbDrLocationArea.Size = New System.Drawing.Size(631, 26)
        Me.lbDrLocationArea.Text = "Area"
        Me.lbDrLocationArea.TextSize = New System.Drawing.Size(203, 13)
        '
        'lbDrLocationFloor
        '
        Me.lbDrLocationFloor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrLocationFloor.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lbDrLocationFloor.AppearanceItemCaption.Options.UseFont = True
        Me.lbDrLocationFloor.AppearanceItemCaption.Options.UseForeColor = True
        Me.lbDrLocationFloor.Control = Me.cbeDrFloor
        Me.lbDrLocationFloor.CustomizationFormText = "LayoutControlItem52"
        Me.lbDrLocationFloor.Location = New System.Drawing.Point(0, 26)
        Me.lbDrLocationFloor.Name = "lbDrLocationFloor"
        Me.lbDrLocationFloor.Size = New System.Drawing.Size(631, 26)
        Me.lbDrLocationFloor.Text = "Floor"
        Me.lbDrLocationFloor.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btDrAreaMngt
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btDrFloorMngt
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(631, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(27, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'tabDrAdvanced
        '
        Me.tabDrAdvanced.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDrAdvanced.AppearanceGroup.Options.UseFont = True
        Me.tabDrAdvanced.CustomizationFormText = "Advanced Setup"
        Me.tabDrAdvanced.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lbDrEntryReader, Me.lbDrExitReader, Me.lbDrContact, Me.lbDrLock, Me.EmptySpaceItem11, Me.lbDrExit})
        Me.tabDrAdvanced.Location = New System.Drawing.Point(0, 203)
        Me.tabDrAdvanced.Name = "tabDrAdvanced"
        Me.tabDrAdvanced.Size = New System.Drawing.Size(775, 173)
        Me.tabDrAdvanced.Text = "Advanced"
        '
        'lbDrEntryReader
        '
        Me.lbDrEntryReader.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDrEntryReader.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
    End Sub

End Class
