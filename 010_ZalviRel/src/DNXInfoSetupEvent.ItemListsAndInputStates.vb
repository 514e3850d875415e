' Fills the drop-down lists of the controller, reader and input device tabs, attaches validation
' rules to the controller board fields, and switches whole groups of editors on or off.
' LoadAllItemList fills the shared 0 to 600 time and count lists before the per-tab loaders run.
' LoadSecondItemList can run again because it clears every list before refilling it. The disable
' method and the three enable methods touch the same editors, buttons and grids, so
' AllInputDisable locks everything at once while each group can be unlocked on its own. Every bulk
' change is wrapped in LayoutControlGroup.BeginUpdate and EndUpdate so the layout recalculates
' once.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports ZalviRel.DXUtil
Imports ZalviRel.ZENMELINCon
Imports ZalviRel.DBUtil
Imports ZalviRel.DataConvert
Imports ZalviRel.CyteTecon
Imports ZalviRel.DNXIDFormat
Imports ZalviRel.DSDNXInfoSetupTableAdapters

Partial Public Class DNXInfoSetupEvent
    Inherits XtraForm

#Region "Main Functions"
    ''' <summary>
    ''' The order of calls is fixed: the shared time and count lists come first, then the
    ''' controller, reader and input device loaders in that order.
    ''' </summary>
    Private Sub LoadAllItemList()
        LoadSecondItemList()

        LoadControllerTabItemList()
        LoadReaderTabItemList()

        LoadInputDeviceTabItemList()
    End Sub
    ''' <summary>
    ''' Rebuilds the time and count lists for every output section of all three tabs plus the two
    ''' grid repository combos, then resets the 24 combo edits to their first entry. Each list ends
    ''' up with 602 items: indexes 0 to 600 hold the numbers with a unit suffix, and index 601 holds
    ''' itm1005.
    ''' </summary>
    Private Sub LoadSecondItemList()
        'Load ItemList
        Cursor.Current = Cursors.WaitCursor

        ' Batches the item and selection changes, about fifteen thousand additions (26 lists times
        ' 602 items), so the layout recalculates once at EndUpdate instead of after each one.
        LayoutControlGroup.BeginUpdate()

        ' Clearing first keeps repeated calls from appending a second copy of the range; without
        ' it the indexes would no longer line up with the numbers they show.
        cbeCoLocalOPTimeON.Properties.Items.Clear()
        cbeCoLocalOPTimeOFF.Properties.Items.Clear()
        cbeCoLocalOPCount.Properties.Items.Clear()

        cbeCoGlobalOPTimeON.Properties.Items.Clear()
        cbeCoGlobalOPTimeOFF.Properties.Items.Clear()
        cbeCoGlobalOPCount.Properties.Items.Clear()

        cbeRdLocalOPTimeON.Properties.Items.Clear()
        cbeRdLocalOPTimeOFF.Properties.Items.Clear()
        cbeRdLocalOPCount.Properties.Items.Clear()

        cbeRdGlobalOPTimeON.Properties.Items.Clear()
        cbeRdGlobalOPTimeOFF.Properties.Items.Clear()
        cbeRdGlobalOPCount.Properties.Items.Clear()

        cbeInLocalOPTimeON.Properties.Items.Clear()
        cbeInLocalOPTimeOFF.Properties.Items.Clear()
        cbeInLocalOPCount.Properties.Items.Clear()

        cbeInGlobalOPTimeON.Properties.Items.Clear()
        cbeInGlobalOPTimeOFF.Properties.Items.Clear()
        cbeInGlobalOPCount.Properties.Items.Clear()

        cbeInLocalLinkOPTimeON.Properties.Items.Clear()
        cbeInLocalLinkOPTimeOFF.Properties.Items.Clear()
        cbeInLocalLinkOPCount.Properties.Items.Clear()

        cbeInGlobalLinkOPTimeON.Properties.Items.Clear()
        cbeInGlobalLinkOPTimeOFF.Properties.Items.Clear()
        cbeInGlobalLinkOPCount.Properties.Items.Clear()

        rcboOperatingTimeON.Items.Clear()
        rcboOperatingTimeOFF.Items.Clear()

        ' The bound 600 is inclusive, giving 601 numeric entries. Time boxes use the itm1002
        ' suffix and count boxes use itm1004, so loop1 = 5 yields "5 " & itm1002 for a time box
        ' and "5 " & itm1004 for a count box, and both entries sit at index 5.
        For loop1 As Integer = 0 To 600
            cbeCoLocalOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeCoLocalOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeCoLocalOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)
            cbeCoGlobalOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeCoGlobalOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeCoGlobalOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)

            cbeRdLocalOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeRdLocalOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeRdLocalOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)
            cbeRdGlobalOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeRdGlobalOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeRdGlobalOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)

            cbeInLocalOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInLocalOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInLocalOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)
            cbeInGlobalOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInGlobalOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInGlobalOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)

            cbeInLocalLinkOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInLocalLinkOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInLocalLinkOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)
            cbeInGlobalLinkOPTimeON.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInGlobalLinkOPTimeOFF.Properties.Items.Add(CStr(loop1) & " " & itm1002)
            cbeInGlobalLinkOPCount.Properties.Items.Add(CStr(loop1) & " " & itm1004)

            ' These grid repository combos use the itm1002 suffix, the same one the time
            ' boxes use.
            rcboOperatingTimeON.Items.Add(CStr(loop1) & " " & itm1002)
            rcboOperatingTimeOFF.Items.Add(CStr(loop1) & " " & itm1002)
        Next loop1
        ' itm1005 is appended after the loop, so it always lands at index 601, after every numeric
        ' entry; a selected index of 601 therefore does not stand for a number.
        cbeCoLocalOPTimeON.Properties.Items.Add(itm1005)
        cbeCoLocalOPTimeOFF.Properties.Items.Add(itm1005)
        cbeCoLocalOPCount.Properties.Items.Add(itm1005)
        cbeCoGlobalOPTimeON.Properties.Items.Add(itm1005)
        cbeCoGlobalOPTimeOFF.Properties.Items.Add(itm1005)
        cbeCoGlobalOPCount.Properties.Items.Add(itm1005)

        cbeRdLocalOPTimeON.Properties.Items.Add(itm1005)
        cbeRdLocalOPTimeOFF.Properties.Items.Add(itm1005)
        cbeRdLocalOPCount.Properties.Items.Add(itm1005)
        cbeRdGlobalOPTimeON.Properties.Items.Add(itm1005)
        cbeRdGlobalOPTimeOFF.Properties.Items.Add(itm1005)
        cbeRdGlobalOPCount.Properties.Items.Add(itm1005)

        cbeInLocalOPTimeON.Properties.Items.Add(itm1005)
        cbeInLocalOPTimeOFF.Properties.Items.Add(itm1005)
        cbeInLocalOPCount.Properties.Items.Add(itm1005)
        cbeInGlobalOPTimeON.Properties.Items.Add(itm1005)
        cbeInGlobalOPTimeOFF.Properties.Items.Add(itm1005)
        cbeInGlobalOPCount.Properties.Items.Add(itm1005)

        cbeInLocalLinkOPTimeON.Properties.Items.Add(itm1005)
        cbeInLocalLinkOPTimeOFF.Properties.Items.Add(itm1005)
        cbeInLocalLinkOPCount.Properties.Items.Add(itm1005)
        cbeInGlobalLinkOPTimeON.Properties.Items.Add(itm1005)
        cbeInGlobalLinkOPTimeOFF.Properties.Items.Add(itm1005)
        cbeInGlobalLinkOPCount.Properties.Items.Add(itm1005)

        rcboOperatingTimeON.Items.Add(itm1005)
        rcboOperatingTimeOFF.Items.Add(itm1005)

        ' Index 0 is the entry built from loop1 = 0, so every time and count box starts at zero.
        cbeCoLocalOPTimeON.SelectedIndex = 0
        cbeCoLocalOPTimeOFF.SelectedIndex = 0
        cbeCoLocalOPCount.SelectedIndex = 0

        cbeCoGlobalOPTimeON.SelectedIndex = 0
        cbeCoGlobalOPTimeOFF.SelectedIndex = 0
        cbeCoGlobalOPCount.SelectedIndex = 0

        cbeRdLocalOPTimeON.SelectedIndex = 0
        cbeRdLocalOPTimeOFF.SelectedIndex = 0
        cbeRdLocalOPCount.SelectedIndex = 0

        cbeRdGlobalOPTimeON.SelectedIndex = 0
        cbeRdGlobalOPTimeOFF.SelectedIndex = 0
        cbeRdGlobalOPCount.SelectedIndex = 0

        cbeInLocalOPTimeON.SelectedIndex = 0
        cbeInLocalOPTimeOFF.SelectedIndex = 0
        cbeInLocalOPCount.SelectedIndex = 0

        cbeInGlobalOPTimeON.SelectedIndex = 0
        cbeInGlobalOPTimeOFF.SelectedIndex = 0
        cbeInGlobalOPCount.SelectedIndex = 0

        cbeInLocalLinkOPTimeON.SelectedIndex = 0
        cbeInLocalLinkOPTimeOFF.SelectedIndex = 0
        cbeInLocalLinkOPCount.SelectedIndex = 0

        cbeInGlobalLinkOPTimeON.SelectedIndex = 0
        cbeInGlobalLinkOPTimeOFF.SelectedIndex = 0
        cbeInGlobalLinkOPCount.SelectedIndex = 0

        ' Only the three local mode boxes get a default here; this method neither clears nor fills
        ' their item lists, and the global mode boxes are left as they are.
        cbeCoLocalOPMode.SelectedIndex = 0
        cbeRdLocalOPMode.SelectedIndex = 0
        cbeInLocalOPMode.SelectedIndex = 0

        ' EndUpdate pairs with the BeginUpdate above; the cursor goes back to the default only
        ' after the layout has been released.
        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Attaches two rules to the shared DxValidationProvider: the board name must not be blank, and
    ''' the board type must not still read the literal placeholder "(select)". The check compares
    ''' against that exact text, so the placeholder item in cbeCoBoardType must be spelled the same
    ''' way for the rule to catch it.
    ''' </summary>
    Private Sub InitValidationRules()
        Dim castTest As ConditionValidationRule = New ConditionValidationRule With {.ConditionOperator = ConditionOperator.IsNotBlank, .ErrorText = "Please enter a value"}


        ' ErrorType.Information shows an unchosen board type as an information mark, while the
        ' blank-name rule keeps the provider's default error type.
        Dim castedtxt As ConditionValidationRule = New ConditionValidationRule With {.ConditionOperator = ConditionOperator.NotEquals, .Value1 = "(select)", .ErrorText = "Please choose a value", .ErrorType = ErrorType.Information}
        ' The rules are stored on the provider for each control; they are checked when the
        ' provider validates, not at the moment they are set.
        DxValidationProvider.SetValidationRule(teCoBoardName, castTest)
        DxValidationProvider.SetValidationRule(cbeCoBoardType, castedtxt)

    End Sub
#End Region

#Region "Navigation Control and Contorller Tab"
    ''' <summary>
    ''' Locks every editor, Apply and Remove button and grid on all three tabs, including the local
    ''' and global link output sections of the input device tab. Local sections have only an Apply
    ''' button, while global sections have both Apply and Remove. This list mirrors the three enable
    ''' methods control for control, so a new control needs a line in both places.
    ''' </summary>
    Private Sub AllInputDisable()
        ' The wait cursor covers the whole batch of changes and is put back once EndUpdate has
        ' run.
        Cursor.Current = Cursors.WaitCursor
        LayoutControlGroup.BeginUpdate()
        cbeCoBoardType.Enabled = False
        teCoBoardName.Enabled = False
        grdSystemEventType.Enabled = False
        cbeCoLocalOutputID.Enabled = False
        teCoLocalOutputName.Enabled = False
        cbeCoLocalOPMode.Enabled = False
        cbeCoLocalOPTimeON.Enabled = False
        cbeCoLocalOPTimeOFF.Enabled = False
        cbeCoLocalOPCount.Enabled = False
        btCoLocalOpApply.Enabled = False
        grdCoLocalOP.Enabled = False
        cbeCoGlobalOutput.Enabled = False
        cbeCoGlobalOPMode.Enabled = False
        cbeCoGlobalOPTimeON.Enabled = False
        cbeCoGlobalOPTimeOFF.Enabled = False
        cbeCoGlobalOPCount.Enabled = False
        btCoGlobalOpApply.Enabled = False
        btCoGlobalOpRemove.Enabled = False
        grdCoGlobalOP.Enabled = False

        ' Reader tab controls, matching the set that ReaderInputEnable unlocks.
        cbeReaderID.Enabled = False
        teReaderName.Enabled = False
        grdReaderEventType.Enabled = False
        cbeRdLocalOutputID.Enabled = False
        teRdLocalOutputName.Enabled = False
        cbeRdLocalOPMode.Enabled = False
        cbeRdLocalOPTimeON.Enabled = False
        cbeRdLocalOPTimeOFF.Enabled = False
        cbeRdLocalOPCount.Enabled = False
        btRdLocalOPApply.Enabled = False
        grdRdLocalOP.Enabled = False
        cbeRdGlobalOutput.Enabled = False
        cbeRdGlobalOPMode.Enabled = False
        cbeRdGlobalOPTimeON.Enabled = False
        cbeRdGlobalOPTimeOFF.Enabled = False
        cbeRdGlobalOPCount.Enabled = False
        btRdGlobalOPApply.Enabled = False
        btRdGlobalOPRemove.Enabled = False
        grdRdGlobalOP.Enabled = False

        ' Input device tab controls, matching InputDeviceInputEnable, followed by its link output
        ' section.
        cbeInputID.Enabled = False
        teInputName.Enabled = False
        cbeInType.Enabled = False
        grdInputEventType.Enabled = False
        cbeInLocalOPOutputID.Enabled = False
        teInLocalOutputName.Enabled = False
        cbeInLocalOPMode.Enabled = False
        cbeInLocalOPTimeON.Enabled = False
        cbeInLocalOPTimeOFF.Enabled = False
        cbeInLocalOPCount.Enabled = False
        btInLocalOPApply.Enabled = False
        grdInLocalOP.Enabled = False
        cbeInGlobalOutput.Enabled = False
        cbeInGlobalOPMode.Enabled = False
        cbeInGlobalOPTimeON.Enabled = False
        cbeInGlobalOPTimeOFF.Enabled = False
        cbeInGlobalOPCount.Enabled = False
        btInGlobalOPApply.Enabled = False
        btInGlobalOPRemove.Enabled = False
        grdInGlobalOP.Enabled = False

        cbeInLocalLinkOPOutputID.Enabled = False
        teInLocalLinkOutputName.Enabled = False
        cbeInLocalLinkOPMode.Enabled = False
        cbeInLocalLinkOPTimeON.Enabled = False
        cbeInLocalLinkOPTimeOFF.Enabled = False
        cbeInLocalLinkOPCount.Enabled = False
        btInLocalLinkOPApply.Enabled = False
        grdInLocalLinkOP.Enabled = False
        cbeInGlobalLinkOutput.Enabled = False
        cbeInGlobalLinkOPMode.Enabled = False
        cbeInGlobalLinkOPTimeON.Enabled = False
        cbeInGlobalLinkOPTimeOFF.Enabled = False
        cbeInGlobalLinkOPCount.Enabled = False
        btInGlobalLinkOPApply.Enabled = False
        btInGlobalLinkOPRemove.Enabled = False
        grdInGlobalLinkOP.Enabled = False
        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Unlocks all three tabs by calling each group's enable method in turn. Each call opens and
    ''' closes its own layout update, so the layout may refresh three times, and unlike
    ''' AllInputDisable no wait cursor is shown.
    ''' </summary>
    Private Sub AllInputEnable()
        ControllerInputEnable()
        ReaderInputEnable()
        InputDeviceInputEnable()
    End Sub
    ''' <summary>
    ''' Unlocks only the controller tab controls, the same set that AllInputDisable locks in its
    ''' first block, so the controller tab can be enabled while the reader and input device tabs
    ''' stay locked.
    ''' </summary>
    Private Sub ControllerInputEnable()
        LayoutControlGroup.BeginUpdate()
        cbeCoBoardType.Enabled = True
        teCoBoardName.Enabled = True
        grdSystemEventType.Enabled = True
        cbeCoLocalOutputID.Enabled = True
        teCoLocalOutputName.Enabled = True
        cbeCoLocalOPMode.Enabled = True
        cbeCoLocalOPTimeON.Enabled = True
        cbeCoLocalOPTimeOFF.Enabled = True
        cbeCoLocalOPCount.Enabled = True
        btCoLocalOpApply.Enabled = True
        grdCoLocalOP.Enabled = True
        cbeCoGlobalOutput.Enabled = True
        cbeCoGlobalOPMode.Enabled = True
        cbeCoGlobalOPTimeON.Enabled = True
        cbeCoGlobalOPTimeOFF.Enabled = True
        cbeCoGlobalOPCount.Enabled = True
        btCoGlobalOpApply.Enabled = True
        btCoGlobalOpRemove.Enabled = True
        grdCoGlobalOP.Enabled = True
        LayoutControlGroup.EndUpdate()
    End Sub
    ''' <summary>
    ''' Unlocks only the reader tab group; the other tabs keep whatever state they already had.
    ''' </summary>
    Private Sub ReaderInputEnable()
        LayoutControlGroup.BeginUpdate()
        cbeReaderID.Enabled = True
        teReaderName.Enabled = True
        grdReaderEventType.Enabled = True
        cbeRdLocalOutputID.Enabled = True
        teRdLocalOutputName.Enabled = True
        cbeRdLocalOPMode.Enabled = True
        cbeRdLocalOPTimeON.Enabled = True
        cbeRdLocalOPTimeOFF.Enabled = True
        cbeRdLocalOPCount.Enabled = True
        btRdLocalOPApply.Enabled = True
        grdRdLocalOP.Enabled = True
        cbeRdGlobalOutput.Enabled = True
        cbeRdGlobalOPMode.Enabled = True
        cbeRdGlobalOPTimeON.Enabled = True
        cbeRdGlobalOPTimeOFF.Enabled = True
        cbeRdGlobalOPCount.Enabled = True
        btRdGlobalOPApply.Enabled = True
        btRdGlobalOPRemove.Enabled = True
        grdRdGlobalOP.Enabled = True
        LayoutControlGroup.EndUpdate()
    End Sub
    ''' <summary>
    ''' Unlocks the input device tab, covering both the plain local and global output sections and
    ''' the link output sections that follow them.
    ''' </summary>
    Private Sub InputDeviceInputEnable()
        LayoutControlGroup.BeginUpdate()
        cbeInputID.Enabled = True
        teInputName.Enabled = True
        cbeInType.Enabled = True
        grdInputEventType.Enabled = True
        cbeInLocalOPOutputID.Enabled = True
        teInLocalOutputName.Enabled = True
        cbeInLocalOPMode.Enabled = True
        cbeInLocalOPTimeON.Enabled = True
        cbeInLocalOPTimeOFF.Enabled = True
        cbeInLocalOPCount.Enabled = True
        btInLocalOPApply.Enabled = True
        grdInLocalOP.Enabled = True
        cbeInGlobalOutput.Enabled = True
        cbeInGlobalOPMode.Enabled = True
        cbeInGlobalOPTimeON.Enabled = True
        cbeInGlobalOPTimeOFF.Enabled = True
        cbeInGlobalOPCount.Enabled = True
        btInGlobalOPApply.Enabled = True
        btInGlobalOPRemove.Enabled = True
        grdInGlobalOP.Enabled = True

        ' The link output controls mirror the non-link ones above, including the Apply and Remove
        ' buttons of the global link section.
        cbeInLocalLinkOPOutputID.Enabled = True
        teInLocalLinkOutputName.Enabled = True
        cbeInLocalLinkOPMode.Enabled = True
        cbeInLocalLinkOPTimeON.Enabled = True
        cbeInLocalLinkOPTimeOFF.Enabled = True
        cbeInLocalLinkOPCount.Enabled = True
        btInLocalLinkOPApply.Enabled = True
        grdInLocalLinkOP.Enabled = True
        cbeInGlobalLinkOutput.Enabled = True
        cbeInGlobalLinkOPMode.Enabled = True
        cbeInGlobalLinkOPTimeON.Enabled = True
        cbeInGlobalLinkOPTimeOFF.Enabled = True
        cbeInGlobalLinkOPCount.Enabled = True
        btInGlobalLinkOPApply.Enabled = True
        btInGlobalLinkOPRemove.Enabled = True
        grdInGlobalLinkOP.Enabled = True
        LayoutControlGroup.EndUpdate()
    End Sub
#End Region

End Class
