' Fills the combo boxes and event grids on the controller, reader and input tabs of the device
' setup form, and saves one local-output rule per tab. Each Load routine rebuilds its lists from
' scratch: fixed ID ranges, event lists bound to grids, ten operating-mode entries, and the names
' of outputs that belong to other devices, read from System_Device_Output. Each Save routine first
' runs its ValidCheck function. It then reads the event code from the focused grid row and the
' selected indexes of the mode, timer and count combos, and passes them to
' DeviceInformationManagementFunctions.UpdateEventLocalOutput. A tab's Load must run before its
' Save, because the saves read the controls the loads fill and depend on the item order the loads
' set.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ZalviRel.frmDialogSample
Imports CyteTecon


Partial Public Class DNXInfoSetupEvent
    Inherits XtraForm

#Region "Device Information Load - Load List OP Item"

    ''' <summary>
    ''' Resets the controller (board) tab: board name and type, the system event grid, local output
    ''' IDs 1 to 8, and the local and global operating-mode lists. It also fills the grid's
    ''' repository mode combo and the list of outputs owned by other devices.
    ''' </summary>
    Private Sub LoadControllerTabItemList()

        ' strSQL is reused for the global-output query below; nItem is the loop counter for the
        ' output ID range.
        Dim nItem As Integer = 0
        Dim strSQL As String = ""

        ' Suspends layout recalculation while dozens of items are cleared and added, so the group
        ' is laid out once, at EndUpdate.
        LayoutControlGroup.BeginUpdate()

        'l√†m s·∫°ch c√°c combobox Element
        'Code
        Me.teCoBoardName.Text = ""
        'VC4
        Me.cbeCoBoardType.Properties.Items.Clear()
        ' The default selection is index 0, so a freshly loaded tab shows the first of the two
        ' board types, "VC4".
        Me.cbeCoBoardType.Properties.Items.Add("VC4")
        Me.cbeCoBoardType.Properties.Items.Add("VC2")
        Me.cbeCoBoardType.SelectedIndex = 0

        ' A new list replaces any earlier one, so reloading never duplicates rows. The first
        ' argument of each EventType is the event code that the save routine later reads back from
        ' the grid's first column.
        arSystemEventList = New ArrayList
        'T·∫°o list ƒë·ªÉ gi·ªØ t∆∞∆°ng quan gi·ªØa t·ª´ng ph√°t sinh v√† tr·∫°ng th√°i c·ªßa n√≥
        arSystemEventList.Add(New EventType("0", itmse00))
        ' Codes "0", "1" and "2" are the only system events offered, so strECID in
        ' SaveDeviceOPData can only be one of these three.
        arSystemEventList.Add(New EventType("1", itmse01))
        arSystemEventList.Add(New EventType("2", itmse02))
        'G√°n list ph√°t sinh cho Gridview
        grdSystemEventType.DataSource = arSystemEventList
        'Kh√¥ng cho hi·ªÉn th·ªã c·ªôt 0 trong grid event
        gvSystemEventType.Columns(0).Visible = False

        'load c√°c Output
        Me.cbeCoLocalOutputID.Properties.Items.Clear()
        ' The items are Integers 1 to 8. The save reads the combo's Text, so the output ID reaches
        ' the database as the strings "1" to "8".
        For nItem = 1 To 8 Step 1
            Me.cbeCoLocalOutputID.Properties.Items.Add(nItem)
        Next
        ' Clears the output name so that nothing from a previously shown device stays visible
        ' after a reload.
        Me.teCoLocalOutputName.Text = ""

        ' The position of each mode item matters: SaveDeviceOPData stores SelectedIndex, not the
        ' text. itm0061 is saved as "0" and itm0070 as "9", so inserting or reordering items here
        ' changes the stored values.
        Me.cbeCoLocalOPMode.Properties.Items.Clear()
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0061)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0062)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0063)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0064)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0065)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0066)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0067)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0068)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0069)
        Me.cbeCoLocalOPMode.Properties.Items.Add(itm0070)

        'Setup Global OP
        Me.rcboOperatingMode.Items.Clear()
        ' This repository combo for the grid gets the same ten items in the same order, so an
        ' index means the same mode in every mode list on the form.
        Me.rcboOperatingMode.Items.Add(itm0061)
        Me.rcboOperatingMode.Items.Add(itm0062)
        Me.rcboOperatingMode.Items.Add(itm0063)
        Me.rcboOperatingMode.Items.Add(itm0064)
        Me.rcboOperatingMode.Items.Add(itm0065)
        Me.rcboOperatingMode.Items.Add(itm0066)
        Me.rcboOperatingMode.Items.Add(itm0067)
        Me.rcboOperatingMode.Items.Add(itm0068)
        Me.rcboOperatingMode.Items.Add(itm0069)
        Me.rcboOperatingMode.Items.Add(itm0070)

        ' The combo is cleared before the query, so it ends up empty if the reader comes back as
        ' Nothing.
        Me.cbeCoGlobalOutput.Properties.Items.Clear()
        Dim dr As OleDbDataReader
        strSQL = "SELECT OutputName FROM System_Device_Output"
        ' Apostrophes in m_DeviceID are doubled so that an ID such as A'1 becomes A''1 and stays
        ' inside the quoted literal. Only outputs of other devices are listed, sorted by name.
        strSQL = strSQL & " WHERE DeviceID <> '" & Replace(m_DeviceID, "'", "''") & "' ORDER BY OutputName"
        dr = DatabaseHelper.cmdExcuteReader(strSQL)
        ' A reader of Nothing is skipped, leaving the global output list empty instead of raising
        ' an error.
        If Not dr Is Nothing Then
            While dr.Read
                Me.cbeCoGlobalOutput.Properties.Items.Add(dr(0).ToString)
            End While
            ' Closes the reader once every row has been read, before the next query on this form
            ' opens another reader.
            dr.Close()
        End If

        ' The global mode list uses the same ten items in the same order as the local list, so the
        ' two indexes match.
        Me.cbeCoGlobalOPMode.Properties.Items.Clear()
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0061)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0062)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0063)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0064)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0065)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0066)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0067)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0068)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0069)
        Me.cbeCoGlobalOPMode.Properties.Items.Add(itm0070)

        ' Must pair with the BeginUpdate above; the group redraws only after this call.
        LayoutControlGroup.EndUpdate()

    End Sub

    ''' <summary>
    ''' Resets the reader tab: reader IDs 1 to 4, the reader event grid, local output IDs 1 to 8,
    ''' the local and global mode lists, and other devices' outputs.
    ''' </summary>
    Private Sub LoadReaderTabItemList()

        Dim nItem As Integer = 0
        Dim strSQL As String = ""

        LayoutControlGroup.BeginUpdate()

        'load readerID
        Me.cbeReaderID.Properties.Items.Clear()
        ' Reader IDs run from 1 to 4. SaveReaderOPData stores the selected text as the zone
        ' argument.
        For nItem = 1 To 4 Step 1
            Me.cbeReaderID.Properties.Items.Add(nItem)
        Next
        Me.teReaderName.Text = ""

        'Load event
        arReaderEventList = New ArrayList
        ' Builds the event codes 0 to 42 with itmre(nItem) as the caption, so itmre must hold an
        ' entry at every one of these indexes.
        For nItem = 0 To 42 Step 1
            arReaderEventList.Add(New EventType(CStr(nItem), itmre(nItem)))
        Next
        ' Adds codes 48 and 49 after 42 and skips 43 to 47, so the grid holds 45 rows with a gap
        ' in the codes.
        For nItem = 48 To 49 Step 1
            arReaderEventList.Add(New EventType(CStr(nItem), itmre(nItem)))
        Next
        ' Binding the new ArrayList replaces the grid's previous rows.
        grdReaderEventType.DataSource = arReaderEventList
        ' Hides the code column; the save and validation routines still read it through
        ' Columns(0).
        Me.gvReaderEventType.Columns(0).Visible = False

        'load c√°c Output
        Me.cbeRdLocalOutputID.Properties.Items.Clear()
        For nItem = 1 To 8 Step 1
            Me.cbeRdLocalOutputID.Properties.Items.Add(nItem)
        Next
        Me.teRdLocalOutputName.Text = ""

        'Setup LocalOP
        Me.cbeRdLocalOPMode.Properties.Items.Clear()
        ' Same ten items in the same order as on the controller tab, so SelectedIndex 0 to 9 keeps
        ' one meaning across tabs.
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0061)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0062)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0063)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0064)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0065)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0066)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0067)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0068)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0069)
        Me.cbeRdLocalOPMode.Properties.Items.Add(itm0070)

        'Setup Global OP
        Me.cbeRdGlobalOutput.Properties.Items.Clear()
        ' The query matches the one on the controller tab and lists outputs of every device except
        ' m_DeviceID.
        Dim dr As OleDbDataReader
        strSQL = "SELECT OutputName FROM System_Device_Output"
        strSQL = strSQL & " WHERE DeviceID <> '" & Replace(m_DeviceID, "'", "''") & "' ORDER BY OutputName"
        ' When the helper returns Nothing, the combo stays empty.
        dr = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not dr Is Nothing Then
            While dr.Read
                Me.cbeRdGlobalOutput.Properties.Items.Add(dr(0).ToString)
            End While
            dr.Close()
        End If

        ' The global mode list repeats the ten-item order so that its indexes line up with the
        ' local list.
        Me.cbeRdGlobalOPMode.Properties.Items.Clear()
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0061)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0062)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0063)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0064)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0065)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0066)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0067)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0068)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0069)
        Me.cbeRdGlobalOPMode.Properties.Items.Add(itm0070)

        LayoutControlGroup.EndUpdate()

    End Sub


    ''' <summary>
    ''' Resets the input tab. It fills input IDs 1 to 8 and the eight input types, binds the input
    ''' event grid, and fills two sets of output controls: the direct local and global output, and
    ''' the local and global "link" output.
    ''' </summary>
    Private Sub LoadInputDeviceTabItemList()

        Dim nItem As Integer = 0
        Dim strSQL As String = ""

        LayoutControlGroup.BeginUpdate()

        Me.cbeInputID.Properties.Items.Clear()
        ' Input IDs 1 to 8. SaveInputOPData passes the selected text as the zone.
        For nItem = 1 To 8 Step 1
            Me.cbeInputID.Properties.Items.Add(nItem)
        Next
        Me.teInputName.Text = ""

        ' Eight input-type entries, itm0031 to itm0038, in fixed order.
        Me.cbeInType.Properties.Items.Clear()
        Me.cbeInType.Properties.Items.Add(itm0031)
        Me.cbeInType.Properties.Items.Add(itm0032)
        Me.cbeInType.Properties.Items.Add(itm0033)
        Me.cbeInType.Properties.Items.Add(itm0034)
        Me.cbeInType.Properties.Items.Add(itm0035)
        Me.cbeInType.Properties.Items.Add(itm0036)
        Me.cbeInType.Properties.Items.Add(itm0037)
        Me.cbeInType.Properties.Items.Add(itm0038)

        'load m·∫£ng chuy·ªÉn ƒë·ªïi Event
        arInputEventList = New ArrayList
        ' Event codes 0 to 7 take their captions from itmie4, which must therefore have at least
        ' eight entries.
        For nItem = 0 To 7 Step 1
            arInputEventList.Add(New EventType(CStr(nItem), itmie4(nItem)))
        Next
        ' Binding replaces any rows from an earlier load; the code column is then hidden but still
        ' read when saving.
        Me.grdInputEventType.DataSource = arInputEventList
        Me.gvInputEventType.Columns(0).Visible = False

        'load c√°c Output
        Me.cbeInLocalOPOutputID.Properties.Items.Clear()
        ' Output IDs 1 to 8 for the direct local output on this tab.
        For nItem = 1 To 8 Step 1
            Me.cbeInLocalOPOutputID.Properties.Items.Add(nItem)
        Next
        Me.teInLocalOutputName.Text = ""

        'Setup LocalOP
        Me.cbeInLocalOPMode.Properties.Items.Clear()
        ' Same ten modes in the same order, because the saved mode is SelectedIndex.
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0061)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0062)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0063)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0064)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0065)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0066)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0067)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0068)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0069)
        Me.cbeInLocalOPMode.Properties.Items.Add(itm0070)

        'Setup Global OP
        Me.cbeInGlobalOutput.Properties.Items.Clear()
        Dim dr As OleDbDataReader

        ' One reader variable serves both global-output queries in this routine; each reader is
        ' closed before the next is opened.
        strSQL = "SELECT OutputName FROM System_Device_Output"
        strSQL = strSQL & " WHERE DeviceID <> '" & Replace(m_DeviceID, "'", "''") & "' ORDER BY OutputName"
        dr = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not dr Is Nothing Then
            While Dr.Read
                Me.cbeInGlobalOutput.Properties.Items.Add(Dr(0).ToString)
            End While
            dr.Close()
        End If

        ' Ten global modes in the shared order.
        Me.cbeInGlobalOPMode.Properties.Items.Clear()
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0061)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0062)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0063)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0064)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0065)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0066)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0067)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0068)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0069)
        Me.cbeInGlobalOPMode.Properties.Items.Add(itm0070)

        'Local Link OP
        'Link Output ID local
        Me.cbeInLocalLinkOPOutputID.Properties.Items.Clear()
        ' The link outputs get their own controls, so the link output ID list 1 to 8 is filled
        ' separately from the direct output list.
        For nItem = 1 To 8 Step 1
            Me.cbeInLocalLinkOPOutputID.Properties.Items.Add(nItem)
        Next
        Me.teInLocalLinkOutputName.Text = ""

        'Setup LocalOP
        Me.cbeInLocalLinkOPMode.Properties.Items.Clear()
        ' The link mode list uses the same ten-item order as every other mode list.
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0061)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0062)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0063)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0064)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0065)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0066)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0067)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0068)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0069)
        Me.cbeInLocalLinkOPMode.Properties.Items.Add(itm0070)

        'Setup Global Link OP
        Me.cbeInGlobalLinkOutput.Properties.Items.Clear()
        ' Runs the other-devices query a second time to fill the global link output combo, reusing
        ' strSQL and dr.
        strSQL = "SELECT OutputName FROM System_Device_Output"
        strSQL = strSQL & " WHERE DeviceID <> '" & Replace(m_DeviceID, "'", "''") & "' ORDER BY OutputName"
        dr = DatabaseHelper.cmdExcuteReader(strSQL)
        If Not dr Is Nothing Then
            While Dr.Read
                Me.cbeInGlobalLinkOutput.Properties.Items.Add(Dr(0).ToString)
            End While
            dr.Close()
        End If

        ' Ten global link modes in the shared order.
        Me.cbeInGlobalLinkOPMode.Properties.Items.Clear()
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0061)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0062)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0063)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0064)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0065)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0066)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0067)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0068)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0069)
        Me.cbeInGlobalLinkOPMode.Properties.Items.Add(itm0070)

        ' Ends the batch update started at the top of this routine.
        LayoutControlGroup.EndUpdate()

    End Sub

#End Region


#Region "Save OP Setup"

    ''' <summary>
    ''' Saves the local output rule for the focused system event on the controller tab. Nothing is
    ''' written unless validation passes.
    ''' </summary>
    Private Sub SaveDeviceOPData()

        'Local OP
        Dim strEDID As String
        Dim strSQL As String = ""

        'l∆∞u √Ω truong nay: DB thiet ke ra duoc gan 1 cho tat ca ca device 
        'k∆∞{ng dung voi zone trong canh bao XM3, SM3 ∆∞{ng dung lai ch EVENT
        ' UI la dung, chi can doc thi zone lay flag ra kiem tra
        Dim intZone As String = "1"

        'Event Code
        Dim strECID As String = ""
        Dim strOPID As String = ""
        Dim strBoardType As String = ""
        Dim strLOPM As String = ""
        Dim strOPTimeON As String = ""
        Dim strOPTimeOFF As String = ""
        Dim strOPCount As String = ""

        'Firstly check valid input data first
        If ValidCheckDeviceLocalOP() = False Then
            Return
        End If

        'Save Board Local OP information
        'PANEL
        'Board
        'Event
        strEDID = CStr(3) 'Board Event ID Group
        ' The zone is fixed at "1" for the board tab, and the event group ID is fixed at "3" just
        ' above.
        intZone = "1"

        'Board type
        strBoardType = Trim(Me.cbeCoBoardType.Text)

        'Event Code
        strECID = Me.gvSystemEventType.GetRowCellValue(Me.gvSystemEventType.FocusedRowHandle, Me.gvSystemEventType.Columns(0)).ToString()

        'Local Output
        strOPID = Me.cbeCoLocalOutputID.Text
        ' Stores the mode's position in the list, not its text, so selecting the fourth mode
        ' stores "3".
        strLOPM = CStr(Me.cbeCoLocalOPMode.SelectedIndex)  'Enum value of Operating Mode
        strOPTimeON = CStr(Me.cbeCoLocalOPTimeON.SelectedIndex) 'giá tr·ªã c·ªßa timer
        ' A timer index of 601 is written as 65535; for example, an index of 12 stays "12" and 601
        ' becomes "65535". The same substitution applies to the OFF timer and the count below.
        strOPTimeON = IIf(strOPTimeON = "601", "65535", strOPTimeON) 'N·∫øu l√† time thi·∫øt k·∫ø l√† 601 ‚û†65535 ƒë·ªÉ DB l∆∞u tr√°nh out of field
        strOPTimeOFF = CStr(Me.cbeCoLocalOPTimeOFF.SelectedIndex) 'giá tr·ªã c·ªßa timer
        strOPTimeOFF = IIf(strOPTimeOFF = "601", "65535", strOPTimeOFF)
        ' The count is stored as its selected index, with 601 mapped to 65535 in the same way as
        ' the timers.
        strOPCount = CStr(Me.cbeCoLocalOPCount.SelectedIndex) 'Output activate count
        strOPCount = IIf(strOPCount = "601", "65535", strOPCount)

        ' Arguments in order are "1", the device, the event group "3", the zone, the event code,
        ' the output ID, the mode index, the ON and OFF timer values and the count, all passed as
        ' strings.
        DeviceInformationManagementFunctions.UpdateEventLocalOutput(CStr(1), m_DeviceID, strEDID, intZone, strECID, strOPID, strLOPM, strOPTimeON, strOPTimeOFF, strOPCount)

        ' Calls the grid click handler directly with Nothing for the sender and the event
        ' arguments, so that handler must not rely on either one.
        Me.gvSystemEventType_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Checks the controller tab in a fixed order: event row, output ID, mode, ON timer, OFF timer,
    ''' count. It returns False at the first empty one and moves focus to that control.
    ''' </summary>
    Private Function ValidCheckDeviceLocalOP() As Boolean
        ' Clears errors left over from a previous save attempt before the checks run.
        ErrorProvider.Clear()

        ' Reads the hidden code column of the focused row; an empty code counts as no event
        ' selected.
        If Me.gvSystemEventType.GetRowCellValue(Me.gvSystemEventType.FocusedRowHandle, Me.gvSystemEventType.Columns(0)).ToString() = "" Then
            ValidCheckDeviceLocalOP = False
            Me.grdSystemEventType.Focus()
            ErrorProvider.SetError(Me.grdSystemEventType, "")
            Exit Function
        End If

        ' An empty Text means nothing was chosen or typed; the check does not look at whether the
        ' text matches a list item.
        If Me.cbeCoLocalOutputID.Text = "" Then
            ValidCheckDeviceLocalOP = False
            Me.cbeCoLocalOutputID.Focus()
            ErrorProvider.SetError(Me.cbeCoLocalOutputID, "")
            Exit Function
        End If

        If Me.cbeCoLocalOPMode.Text = "" Then
            ValidCheckDeviceLocalOP = False
            Me.cbeCoLocalOPMode.Focus()
            ErrorProvider.SetError(Me.cbeCoLocalOPMode, "")
            Exit Function
        End If

        If Me.cbeCoLocalOPTimeON.Text = "" Then
            ValidCheckDeviceLocalOP = False
            Me.cbeCoLocalOPTimeON.Focus()
            ErrorProvider.SetError(Me.cbeCoLocalOPTimeON, "")
            Exit Function
        End If

        If Me.cbeCoLocalOPTimeOFF.Text = "" Then
            ValidCheckDeviceLocalOP = False
            Me.cbeCoLocalOPTimeOFF.Focus()
            ErrorProvider.SetError(Me.cbeCoLocalOPTimeOFF, "")
            Exit Function
        End If

        If Me.cbeCoLocalOPCount.Text = "" Then
            ValidCheckDeviceLocalOP = False
            Me.cbeCoLocalOPCount.Focus()
            ErrorProvider.SetError(Me.cbeCoLocalOPCount, "")
            Exit Function
        End If

        ' Reached only when all six checks pass.
        ValidCheckDeviceLocalOP = True

    End Function

    ''' <summary>
    ''' Saves the local output rule for the focused reader event. The reader ID becomes the zone and
    ''' "0" is the status group.
    ''' </summary>
    Private Sub SaveReaderOPData()

        'Local OP
        Dim strSQL As String = ""

        Dim intStatus As String = "" 'kh·ªüi t·∫°o tr·∫°ng th√°i
        Dim intZone As String = "1"

        'Event Code
        Dim strECID As String = ""
        Dim strLOutID As String = ""
        Dim strLOPM As String = ""
        Dim strOPTimeON As String = ""
        Dim strOPTimeOFF As String = ""
        Dim strOPCount As String = ""

        'Firstly check valid input data first
        If ValidCheckReaderLocalOP() = False Then
            ' Stops without writing when any required field is empty.
            Return
        End If

        'Save Reader Local OP information
        'status 1
        intStatus = CStr(0) 'Push Button Event type

        'zone
        intZone = Me.cbeReaderID.Text 'Reader 1

        'Event Code
        strECID = Me.gvReaderEventType.GetRowCellValue(Me.gvReaderEventType.FocusedRowHandle, Me.gvReaderEventType.Columns(0)).ToString()

        'ƒê·ªïi l·∫°i ƒë√£ c√≥ tr·∫°ng th√°i ---> L∆∞v m·∫£ng DB
        If (CDbl(strECID) = 43 Or CDbl(strECID) = 44) Then
            ' Shifts event code 43 or 44 up by 5, so 43 is stored as 48 and 44 as 49. Other codes
            ' pass through unchanged.
            strECID = CInt(strECID) + 5
        End If
        'stt 1
        strLOutID = Me.cbeRdLocalOutputID.Text
        ' The mode index, the timers and the count follow the same rules as on the controller tab,
        ' including the 601 to 65535 mapping.
        strLOPM = CStr(Me.cbeRdLocalOPMode.SelectedIndex) ' Enum value of Operating Mode
        strOPTimeON = CStr(Me.cbeRdLocalOPTimeON.SelectedIndex) 'gi√° tr·ªã c·ªßa timer 1
        strOPTimeON = IIf(strOPTimeON = "601", "65535", strOPTimeON)
        strOPTimeOFF = CStr(Me.cbeRdLocalOPTimeOFF.SelectedIndex) 'gi√° tr·ªã c·ªßa timer 2
        strOPTimeOFF = IIf(strOPTimeOFF = "601", "65535", strOPTimeOFF)
        strOPCount = CStr(Me.cbeRdLocalOPCount.SelectedIndex) 'Output activate count
        strOPCount = IIf(strOPCount = "601", "65535", strOPCount)

        ' The status "0" and the reader ID as zone separate these rows from the board rows, which
        ' use "3" and "1".
        DeviceInformationManagementFunctions.UpdateEventLocalOutput(CStr(1), m_DeviceID, intStatus, intZone, strECID, strLOutID, strLOPM, strOPTimeON, strOPTimeOFF, strOPCount)
        'chuy ng∆∞·ª£c l·∫°i grid r·ªìi g·ªçi hi·ªÉn th·ªã
        If (CDbl(strECID) = 48 Or CDbl(strECID) = 49) Then
            ' Reverses the shift after the write: a code of 48 or 49 becomes 43 or 44.
            strECID = CInt(strECID) - 5
        End If

        ' Calls the reader grid's click handler with Nothing for the sender and the event
        ' arguments.
        Me.gvReaderEventType_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Validates the reader tab in order: event row, reader ID, output ID, mode, ON timer, OFF
    ''' timer, count. It focuses the first empty field and returns False.
    ''' </summary>
    Private Function ValidCheckReaderLocalOP() As Boolean

        ' The event code comes from the hidden first column of the focused row.
        If Me.gvReaderEventType.GetRowCellValue(Me.gvReaderEventType.FocusedRowHandle, Me.gvReaderEventType.Columns(0)).ToString() = "" Then
            ValidCheckReaderLocalOP = False
            Me.grdReaderEventType.Focus()
            ErrorProvider.SetError(Me.grdReaderEventType, "")
            Exit Function
        End If

        ' The reader ID is required because it becomes the zone in the saved rule.
        If Me.cbeReaderID.Text = "" Then
            ValidCheckReaderLocalOP = False
            Me.cbeReaderID.Focus()
            ErrorProvider.SetError(Me.cbeReaderID, "")
            Exit Function
        End If

        'stt 1
        If Me.cbeRdLocalOutputID.Text = "" Then
            ValidCheckReaderLocalOP = False
            Me.cbeRdLocalOutputID.Focus()
            ErrorProvider.SetError(Me.cbeRdLocalOutputID, "")
            Exit Function
        End If

        If Me.cbeRdLocalOPMode.Text = "" Then
            ValidCheckReaderLocalOP = False
            Me.cbeRdLocalOPMode.Focus()
            ErrorProvider.SetError(Me.cbeRdLocalOPMode, "")
            Exit Function
        End If

        If Me.cbeRdLocalOPTimeON.Text = "" Then
            ValidCheckReaderLocalOP = False
            Me.cbeRdLocalOPTimeON.Focus()
            ErrorProvider.SetError(Me.cbeRdLocalOPTimeON, "")
            Exit Function
        End If

        If Me.cbeRdLocalOPTimeOFF.Text = "" Then
            ValidCheckReaderLocalOP = False
            Me.cbeRdLocalOPTimeOFF.Focus()
            ErrorProvider.SetError(Me.cbeRdLocalOPTimeOFF, "")
            Exit Function
        End If

        If Me.cbeRdLocalOPCount.Text = "" Then
            ValidCheckReaderLocalOP = False
            Me.cbeRdLocalOPCount.Focus()
            ErrorProvider.SetError(Me.cbeRdLocalOPCount, "")
            Exit Function
        End If

        ' True only after all seven checks have passed.
        ValidCheckReaderLocalOP = True

    End Function

    'Save Input Local OP infomation
    'Input local OP
    Private Sub SaveInputOPData()

        'Local OP
        Dim strSQL As String = ""

        ' Holds the input's stored status type plus one, computed below.
        Dim intStatus As String = "" 'kh·ªüi t·∫°o tr·∫°ng th√°i
        ' Replaced by the selected input ID before use.
        Dim strZone As String = "1"
        Dim strInputName As String = ""

        'Event Code
        Dim strECID As String = ""
        Dim strLOutID As String = ""
        Dim strLOPM As String = ""
        Dim strOPTimeON As String = ""
        Dim strOPTimeOFF As String = ""
        Dim strOPCount As String = ""

        'Firstly check valid input data first
        If ValidCheckInputLocalOP() = False Then
            Return
        End If

        'Save Input Local OP information
        'status 1
        strZone = Me.cbeInputID.Text 'chuy·ªÉn l·∫°i th√¥ng qua Biao 
        ' The input name is the key for the status lookup below, so it must match an InputName in
        ' System_Device_Input.
        strInputName = Me.teInputName.Text 'Name trong Input Name

        ' Looks up InputStatusType for this input name and adds 1; a stored 2 becomes "3". If the
        ' lookup returns text that is not numeric, CDbl raises an exception and nothing is saved.
        intStatus = CStr(CDbl(CommonFunctions.getFieldValue("InputStatusType", "System_Device_Input", "InputName", strInputName)) + 1)

        'Event Code
        strECID = Me.gvInputEventType.GetRowCellValue(Me.gvInputEventType.FocusedRowHandle, Me.gvInputEventType.Columns(0)).ToString()

        'stt 1
        strLOutID = Me.cbeInLocalOPOutputID.Text
        ' Mode, timers and count are taken as selected indexes, with 601 written as 65535, the
        ' same as on the other tabs.
        strLOPM = CStr(Me.cbeInLocalOPMode.SelectedIndex) 'Enum value of Operating Mode
        strOPTimeON = CStr(Me.cbeInLocalOPTimeON.SelectedIndex) 'gi√° tr·ªã c·ªßa timer 1
        strOPTimeON = IIf(strOPTimeON = "601", "65535", strOPTimeON)
        strOPTimeOFF = CStr(Me.cbeInLocalOPTimeOFF.SelectedIndex) 'gi√° tr·ªã c·ªßa timer 2
        strOPTimeOFF = IIf(strOPTimeOFF = "601", "65535", strOPTimeOFF)
        strOPCount = CStr(Me.cbeInLocalOPCount.SelectedIndex) 'Output activate count
        strOPCount = IIf(strOPCount = "601", "65535", strOPCount)

        ' The status derived from the input, with the input ID as zone, separates input rows from
        ' board rows ("3") and reader rows ("0").
        DeviceInformationManagementFunctions.UpdateEventLocalOutput(CStr(1), m_DeviceID, intStatus, strZone, strECID, strLOutID, strLOPM, strOPTimeON, strOPTimeOFF, strOPCount)
        ' Selects the first event-output tab page before the refresh so the display starts on that
        ' page.
        Me.tabInputEventOP.SelectedTabPageIndex = 0
        ' Calls the input grid's click handler directly with Nothing for the sender and the event
        ' arguments.
        Me.gvInputEventType_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Validates the direct local output on the input tab in order: event row, output ID, mode, ON
    ''' timer, OFF timer, count. The input ID and the link-output controls are not checked.
    ''' </summary>
    Private Function ValidCheckInputLocalOP() As Boolean
        ErrorProvider.Clear()

        ' An empty code in the focused row counts as no input event selected.
        If Me.gvInputEventType.GetRowCellValue(Me.gvInputEventType.FocusedRowHandle, Me.gvInputEventType.Columns(0)).ToString() = "" Then
            ValidCheckInputLocalOP = False
            Me.grdInputEventType.Focus()
            ErrorProvider.SetError(Me.grdInputEventType, "")
            Exit Function
        End If

        If Me.cbeInLocalOPOutputID.Text = "" Then
            ValidCheckInputLocalOP = False
            Me.cbeInLocalOPOutputID.Focus()
            ErrorProvider.SetError(Me.cbeInLocalOPOutputID, "")
            Exit Function
        End If

        If Me.cbeInLocalOPMode.Text = "" Then
            ValidCheckInputLocalOP = False
            Me.cbeInLocalOPMode.Focus()
            ErrorProvider.SetError(Me.cbeInLocalOPMode, "")
            Exit Function
        End If

        If Me.cbeInLocalOPTimeON.Text = "" Then
            ValidCheckInputLocalOP = False
            Me.cbeInLocalOPTimeON.Focus()
            ErrorProvider.SetError(Me.cbeInLocalOPTimeON, "")
            Exit Function
        End If

        If Me.cbeInLocalOPTimeOFF.Text = "" Then
            ValidCheckInputLocalOP = False
            Me.cbeInLocalOPTimeOFF.Focus()
            ErrorProvider.SetError(Me.cbeInLocalOPTimeOFF, "")
            Exit Function
        End If

        If Me.cbeInLocalOPCount.Text = "" Then
            ValidCheckInputLocalOP = False
            Me.cbeInLocalOPCount.Focus()
            ErrorProvider.SetError(Me.cbeInLocalOPCount, "")
            Exit Function
        End If

        ' True only when every checked field has text.
        ValidCheckInputLocalOP = True

    End Function

#End Region

End Class
