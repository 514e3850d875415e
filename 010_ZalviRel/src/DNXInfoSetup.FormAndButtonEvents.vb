' Implements the form's startup and its button and selector handlers. Startup runs in a fixed
' order: log in, load the language, connect to the database, check device firmware and check the
' user's permission. Only after that does it fill and lock the layout and start the timers. Most
' save, delete and new handlers show a wait cursor and pass the work to Save/Delete/Load routines
' elsewhere in the partial class, then update the device tree and m_bDeviceNew. The area and floor
' buttons open a modal BasicInformation editor, reload the basic data and redisplay the current
' door, input or output. The function tab sends date/time or initialization to checked devices and
' then opens a CommunicationStatus window.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports AxSFC3KPCLib
Imports DevExpress.Utils
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraEditors.Repository
Imports System.Threading
Imports DevExpress.XtraEditors.DXErrorProvider
Imports CyteTecon


Partial Public Class DNXInfoSetup
    Inherits DevExpress.XtraEditors.XtraForm

    'Message Box Text

    'Combobox Edit


    Private Sub DNXInfoSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CommandLineArg As String
        Dim CommandLineArg1 As String
        Dim fLogin As Login
        Dim bLoginResult As Boolean
        Dim fnewLogin As Login

        DevExpress.UserSkins.BonusSkins.Register()

        Me.Text = "Device Information Management" & " " & "::" & " " & "VantagePoint"

        ' If fewer than two command-line arguments are given, reading CommandLineArgs(0) or (1)
        ' throws ArgumentOutOfRangeException and control drops to the Catch. Any exception raised
        ' by AutoLogin ends up there too, so every failure of the automatic path falls back to the
        ' interactive login dialog.
        Try
            CommandLineArg = My.Application.CommandLineArgs(0)
            CommandLineArg1 = My.Application.CommandLineArgs(1)

            fLogin = New Login
            ' Calling Show before hiding the form makes WinForms create it and raise its Load
            ' event, so AutoLogin runs on a fully loaded Login form that the user never sees.
            fLogin.Show()
            fLogin.Visible = False

            bLoginResult = fLogin.AutoLogin(CommandLineArg, CommandLineArg1)
            If Not (bLoginResult) Then
                ' The language is loaded here because the general load further down is never
                ' reached on this path. End then stops the whole process at once, without closing
                ' this form normally.
                LoadLanguageXml(gLanguage)
                MsgBox(msgUserPermissionDeny, vbExclamation, "VantagePoint")
                End
            End If
        Catch
            ' The dialog's result is not examined. Whether the session goes on is decided later by
            ' the permission check on gLoginID.
            fnewLogin = New Login
            fnewLogin.ShowDialog(Me)
        End Try

        LoadLanguageXml(gLanguage)

        ConnectDatabase()

        ' Only "D4XFWUPGRD" leads to a message. "NewDevices", "D4XOLDFW" and any other returned
        ' value fall through with no action.
        Dim strVersionCheck As String = CheckNewVersionDevice()
        If strVersionCheck = "NewDevices" Then
        ElseIf strVersionCheck = "D4XFWUPGRD" Then
            MsgBox("VC4 - " & msgNeedFWUpgrade, vbExclamation, "VantagePoint")
        ElseIf strVersionCheck = "D4XOLDFW" Then
        End If

        ' Access requires permission "1" for the logged-in ID. The database is disconnected before
        ' the message and End, so the connection is closed before the process terminates.
        If Not CheckUserAccountPermissioin(gLoginID, CStr(1)) Then
            DisconnectDatabase()

            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        ' The Using block closes the wait dialog at End Using even if a load step throws.
        ' BeginUpdate/EndUpdate suspend layout so that filling the lists and disabling the inputs
        ' redraws only once.
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            LayoutControlGroup.BeginUpdate()

            m_DeviceID = CStr(1)
            LoadAllItemList()
            AllInputDisable()
            LayoutControlGroup.EndUpdate()

            ' This starting state matches the selectors: the running clock is what rgpFuDateTime
            ' index 0 selects, and a disabled initialization tab is what rgpFuFunction indexes 0
            ' and 1 produce.
            m_bDeviceNew = True
            tmrDateTime.Enabled = True
            tabFuInitialization.Enabled = False

            InitValidationRules()

            ' The flag is set before the timer is enabled, so it is already raised when the timer
            ' first ticks.
            m_bAreaListFirstShow = True
            tmrShowDeviceList.Enabled = True
        End Using

        ' The login is recorded only after every startup check has passed, using the form's title
        ' label as the screen name.
        SaveConnectionLog(gLoginID, Me.lbSetupTitle.Text, "Login", "")
    End Sub

    Private Sub DNXInfoSetup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    End Sub

#Region "Event9 - Lock Exit Area"
    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkExit.Click
        ' The form closes only when the user answers Yes.
        Dim MsgBoxResult As MsgBoxResult = MsgBox(msg0001, vbQuestion + vbYesNo, "VantagePoint")
        If MsgBoxResult = vbYes Then
            Me.Close()
        End If
    End Sub
    Private Sub lkLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        Dim MsgBoxResult As MsgBoxResult = MsgBox(msg0002, vbQuestion + vbYesNo, "VantagePoint")
        If MsgBoxResult = vbYes Then
            ' gLoginID is cleared before the dialog opens, so the permission check below sees
            ' whatever the new login leaves there and never the previous user's ID. A failed check
            ' disconnects the database and ends the process.
            gLoginID = Nothing
            Dim fLogin As Login = New Login
            fLogin.ShowDialog(Me)

            If Not CheckUserAccountPermissioin(gLoginID, CStr(1)) Then
                DisconnectDatabase()

                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        End If
    End Sub
#End Region

#Region "Event8 - OP Management"
    Private Sub btRdOutputOPMgnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRdOutputOPMgnt.Click
        ' Opens the event-management dialog modally; this handler does nothing after it closes.
        Dim fZalviRelEvent As DNXInfoSetupEvent = New DNXInfoSetupEvent
        fZalviRelEvent.ShowDialog(Me)
    End Sub
    Private Sub btInOutputOPMgnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fZalviRelEvent As DNXInfoSetupEvent = New DNXInfoSetupEvent
        fZalviRelEvent.ShowDialog(Me)
    End Sub
#End Region

#Region "Event1 - Lock Device"
    Private Sub btDeviceNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoNew.Click
        ' Layout is suspended while the controller tab lists are reloaded and the form is reset.
        ' m_bDeviceNew is set to True only after the reset has finished.
        Cursor.Current = Cursors.WaitCursor
        LayoutControlGroup.BeginUpdate()
        LoadControllerTabItemList()
        NewDeviceData()
        LayoutControlGroup.EndUpdate()
        m_bDeviceNew = True
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub btDeviceSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoSave.Click
        Cursor.Current = Cursors.WaitCursor
        ' The wait cursor stays for the whole save, and SaveDeviceData handles its own messages.
        SaveDeviceData()
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub btDeviceDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoDelete.Click
        Cursor.Current = Cursors.WaitCursor
        ' As with save, all delete logic and user feedback live in DeleteDeviceData.
        DeleteDeviceData()
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Event 2 - Expansion Board"
    Private Sub btEpNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btEpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEpSave.Click
        Cursor.Current = Cursors.WaitCursor
        ' Only saving is wired for expansion boards; the new and delete handlers below have no
        ' body and no Handles clause.
        SaveExpBoardData()
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub btEpDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub btEpAreaMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEpAreaMngt.Click
        ' Type 3 is used by every Area button and type 4 by every Floor button. After the modal
        ' editor closes, LoadBasicInfo reloads the lookup data and the door named in teDoorName is
        ' shown again so that edits made in the editor appear.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 3
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedDoorData(teDoorName.Text.ToString)
        End Using
    End Sub
    Private Sub btEpFloorMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEpFloorMngt.Click
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 4
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedDoorData(teDoorName.Text.ToString)
        End Using
    End Sub
#End Region

#Region "Event 3 - Device Door Data"
    Private Sub btDoorSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDrSave.Click
        Dim strDoorName As String
        Dim bNodeSearch As Boolean
        Dim strSaveResult As String
        Dim ncArea1Index As Integer
        Dim ncArea2Index As Integer
        Dim ncDoorIndex As Integer
        Cursor.Current = Cursors.WaitCursor

        ' The door name is captured before saving because LoadDeviceList rebuilds the tree and
        ' drops the old nodes and selection.
        strDoorName = teDoorName.Text.ToString
        bNodeSearch = False
        strSaveResult = False
        strSaveResult = SaveDoorData()
        If strSaveResult Then
            LayoutControlGroup.BeginUpdate()
            LoadDeviceList()
            ' The search looks only at Nodes(i).Nodes(0).Nodes(0) of each top-level node, so each
            ' top node must have a child and a grandchild or the indexing throws. For example, a
            ' door found at index 2 under the second top node expands three levels and stops both
            ' loops.
            For ncArea1Index = 0 To tvwDeviceList.Nodes.Count - 1
                For ncDoorIndex = 0 To tvwDeviceList.Nodes(ncArea1Index).Nodes(0).Nodes(0).Nodes.Count - 1
                    If strDoorName = tvwDeviceList.Nodes(ncArea1Index).Nodes(0).Nodes(0).Nodes(ncDoorIndex).Text Then
                        tvwDeviceList.Nodes(ncArea1Index).Expand()
                        tvwDeviceList.Nodes(ncArea1Index).Nodes(0).Expand()
                        tvwDeviceList.Nodes(ncArea1Index).Nodes(0).Nodes(0).Expand()
                        bNodeSearch = True
                        Exit For
                    End If
                Next ncDoorIndex

                ' Exit For inside the inner loop leaves only that loop, so bNodeSearch is needed
                ' to stop the outer loop as well.
                If bNodeSearch Then
                    Exit For
                End If
            Next ncArea1Index

            LayoutControlGroup.EndUpdate()

            ' After a successful save the form is no longer treated as new; if the save fails,
            ' m_bDeviceNew and the tree are left unchanged.
            m_bDeviceNew = False
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
        End If

        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Event 4 - Reader Data"
    Private Sub btReaderSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRdSave.Click
        Dim strReaderName As String
        Dim bNodeSearch As Boolean
        Dim strSaveResult As String
        Dim ncArea1Index As Integer
        Dim ncArea2Index As Integer
        Dim ncDoorIndex As Integer
        Dim ncReaderIndex As Integer

        Cursor.Current = Cursors.WaitCursor

        ' Unlike a door save, a reader save does not rebuild the tree. It renames the selected
        ' node in place, so tvwDeviceList.SelectedNode must not be Nothing when the save succeeds.
        strReaderName = teReaderName.Text.ToString
        bNodeSearch = False
        strSaveResult = False
        strSaveResult = SaveReaderData()
        If strSaveResult Then
            LayoutControlGroup.BeginUpdate()
            tvwDeviceList.SelectedNode.Text = teReaderName.Text.ToString
            LayoutControlGroup.EndUpdate()
            m_bDeviceNew = False

            'Bio Metrics Module KILL & Restart
            KillCommBioMetricsModule()
            ' The module is stopped before device information is fetched again, and both happen
            ' only after a successful save and before the confirmation message.
            GetBioMetricsDeviceInformation()

            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
        End If

        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Event 5 - Input Data"
    Private Sub btInputSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInSave.Click
        Dim strInputName As String
        Dim bNodeSearch As Boolean
        Dim strSaveResult As String
        Dim ncArea1Index As Integer
        Dim ncArea2Index As Integer
        Dim ncDoorIndex As Integer
        Dim ncReaderIndex As Integer

        Cursor.Current = Cursors.WaitCursor

        ' Follows the reader-save pattern without the bio-metrics restart: on success the selected
        ' tree node takes the new input name.
        strInputName = teInputName.Text.ToString
        bNodeSearch = False
        strSaveResult = False
        strSaveResult = SaveInputData()
        If strSaveResult Then
            LayoutControlGroup.BeginUpdate()
            tvwDeviceList.SelectedNode.Text = teInputName.Text.ToString
            LayoutControlGroup.EndUpdate()
            m_bDeviceNew = False
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
        End If

        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Event 6 - Output Data"
    Private Sub btOutputSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOuSave.Click
        Dim strOutputName As String
        Dim bNodeSearch As Boolean
        Dim strSaveResult As String
        Dim ncArea1Index As Integer
        Dim ncArea2Index As Integer
        Dim ncDoorIndex As Integer
        Dim ncReaderIndex As Integer

        Cursor.Current = Cursors.WaitCursor

        ' Same flow as the input save, applied to teOutputName; a SelectedNode of Nothing would
        ' fail the rename after a successful save.
        strOutputName = teOutputName.Text.ToString
        bNodeSearch = False
        strSaveResult = False
        strSaveResult = SaveOutputData()
        If strSaveResult Then
            LayoutControlGroup.BeginUpdate()
            tvwDeviceList.SelectedNode.Text = teOutputName.Text.ToString
            LayoutControlGroup.EndUpdate()
            m_bDeviceNew = False
            MsgBox(msg0004, MsgBoxStyle.Information, "VantagePoint")
        End If

        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Event 7 - Controller Field Unit Register"
    Private Sub btCoRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCoUpload.Click
    End Sub
#End Region

#Region "Mgnt Button Event"
    'Door
    Private Sub btDrAreaMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDrAreaMngt.Click
        ' Opens the area editor (type 3) from the door tab, then reloads basic data and shows the
        ' door again, exactly like the expansion-board area button.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 3
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedDoorData(teDoorName.Text.ToString)
        End Using
    End Sub
    Private Sub btDrFloorMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDrFloorMngt.Click
        ' Floor editor (type 4) for the door tab, followed by the same reload and door redisplay.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 4
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedDoorData(teDoorName.Text.ToString)
        End Using
    End Sub
    'Input
    Private Sub btInAreaMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInAreaMngt.Click
        ' Same reload sequence as the door buttons, but it redisplays the input named in
        ' teInputName.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 3
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedInputData(teInputName.Text.ToString)
        End Using
    End Sub
    Private Sub btInFloorMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInFloorMngt.Click
        ' Floor editor for the input tab; afterwards the current input is shown again by name.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 4
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedInputData(teInputName.Text.ToString)
        End Using
    End Sub
    'Output
    Private Sub btOuAreaMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOuAreaMngt.Click
        ' Area editor for the output tab; afterwards the output named in teOutputName is
        ' redisplayed.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 3
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedOutputData(teOutputName.Text.ToString)
        End Using
    End Sub
    Private Sub btOuFloorMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOuFloorMngt.Click
        ' Floor editor for the output tab, followed by the same output redisplay.
        Dim fBasicInfo As BasicInformation = New BasicInformation
        fBasicInfo.intGInfoType = 4
        fBasicInfo.ShowDialog(Me)

        LoadBasicInfo()
        Using WaitDialogForm = New WaitDialogForm(msg0902, msg0901, New Size(1200, 80))
            DisplaySelectedOutputData(teOutputName.Text.ToString)
        End Using
    End Sub

#End Region

#Region "Device and Function Tab"
    Private Sub rgpFuDateTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgpFuDateTime.SelectedIndexChanged
        ' Index 0 keeps the date and time editors following the clock, and index 1 stops the timer
        ' so the shown values stay fixed. Any other index leaves the timer as it is.
        Select Case rgpFuDateTime.SelectedIndex
            Case 0
                tmrDateTime.Enabled = True
            Case 1
                tmrDateTime.Enabled = False
        End Select
    End Sub
    Private Sub tmrDateTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDateTime.Tick
        ' Each tick copies the current moment into both editors.
        deFuDate.DateTime = DateTime.Now
        deFuTime.Time = DateTime.Now
    End Sub
    Private Sub btFuUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFuUpload.Click
        Dim i As Integer
        Dim strDeviceID As String
        Dim strDeviceIP As String
        Dim strDeviceTypeName As String
        Dim strSystemIndex As String

        Dim commStatus As CommunicationStatus

        ' Only initialization (index 2) asks for confirmation, and answering No stops before any
        ' device is contacted.
        If rgpFuFunction.SelectedIndex = 2 Then
            Dim MsgBoxResult As MsgBoxResult = MsgBox(msg0101, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")
            If MsgBoxResult = vbNo Then
                Exit Sub
            End If
        End If

        If rgpFuFunction.SelectedIndex = 0 Then
            'DateTime of All Devices
            UploadDataToDevice()
        ElseIf rgpFuFunction.SelectedIndex = 1 Or rgpFuFunction.SelectedIndex = 2 Then
            ' Only items whose state is exactly Checked are processed. Each one takes three
            ' getFieldValue lookups against System_Device keyed by the item's DeviceName. For
            ' example, with two of five items checked and index 1, UploadDateTimeToDevice runs
            ' twice.
            For i = 0 To clbFuDeviceList.Items.Count - 1
                If clbFuDeviceList.Items(i).CheckState = CheckState.Checked Then
                    strDeviceTypeName = clbFuDeviceList.Items(i).Value
                    strSystemIndex = getFieldValue("SystemWorkID", "System_Device", "DeviceName", strDeviceTypeName)
                    strDeviceID = getFieldValue("DeviceID", "System_Device", "DeviceName", strDeviceTypeName)
                    strDeviceIP = getFieldValue("DeviceIP", "System_Device", "DeviceName", strDeviceTypeName)
                    If rgpFuFunction.SelectedIndex = 1 Then
                        UploadDateTimeToDevice(strSystemIndex, strDeviceID, strDeviceIP)
                    ElseIf rgpFuFunction.SelectedIndex = 2 Then
                        UploadInitializationToDevice(strSystemIndex, strDeviceID, strDeviceIP)
                    End If
                End If

            Next
        End If

        ' The status window opens after the uploads for every path, even when no device was
        ' checked. It is shown modelessly with this machine's IP address.
        commStatus = New CommunicationStatus
        commStatus.gSenderIPAddress = m_LocalIPAddress

        ' Indexes 0 and 1 report "DEVICE" and index 2 reports "INITIALIZATION"; for any other
        ' index the communication type is left unassigned.
        If rgpFuFunction.SelectedIndex = 0 Or rgpFuFunction.SelectedIndex = 1 Then
            commStatus.gCommunicationType = "DEVICE"
        ElseIf rgpFuFunction.SelectedIndex = 2 Then
            commStatus.gCommunicationType = "INITIALIZATION"

        End If
        commStatus.gCommunicationTypeName = Me.lbSetupTitle.Text
        commStatus.Show(Me)

    End Sub
    Private Sub rgpFuFunction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgpFuFunction.SelectedIndexChanged
        ' Only the tab that matches the selected function is enabled: none for index 0, date/time
        ' for index 1 and initialization for index 2. The updates are batched between BeginUpdate
        ' and EndUpdate.
        tabGrpDevices.BeginUpdate()
        Select Case rgpFuFunction.SelectedIndex
            Case 0
                tabFuDateTime.Enabled = False
                tabFuInitialization.Enabled = False
            Case 1
                tabFuDateTime.Enabled = True
                tabFuInitialization.Enabled = False
            Case 2
                tabFuDateTime.Enabled = False
                tabFuInitialization.Enabled = True
        End Select
        tabGrpDevices.EndUpdate()

    End Sub
    Private Sub btFunction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFunction.Click
        ' Opens the function dialog modally; nothing is refreshed when it closes.
        Dim fZalviRelFunc As DNXInfoSetupFunc = New DNXInfoSetupFunc
        fZalviRelFunc.ShowDialog(Me)
    End Sub
    Private Sub tabAreaList_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "Rader Fingerprint Detail Information Setup - Connection Test"
    Private Sub btRDFingerprintConnectTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRDFingerprintConnectTest.Click
        ' Fields are checked in the order device ID, IP address, port, and the first empty one
        ' stops the test with its own message.
        If teRdFingerprintDeviceID.Text.Trim = "" Then
            MsgBox(msg1601, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If
        If teRdFingerprintIPAddress.Text.Trim = "" Then
            MsgBox(msg1602, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If
        If teRdFingerprintPort.Text.Trim = "" Then
            MsgBox(msg1603, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If

        ' The model text chooses the test routine. The TSG models take (ID, IP, port, "0") while
        ' the other routines take (IP, port, ID). A model that matches none of the item strings
        ' runs no test and shows no message.
        If cbeRdFingerprintModel.Text = itm2001 Or cbeRdFingerprintModel.Text = itm2002 Or cbeRdFingerprintModel.Text = itm2003 Then
            FingerprintTSGConnectionTest(teRdFingerprintDeviceID.Text, teRdFingerprintIPAddress.Text, teRdFingerprintPort.Text, "0")
        ElseIf cbeRdFingerprintModel.Text = itm2011 Or cbeRdFingerprintModel.Text = itm2012 Then
            FingerprintBSConnectionTest(teRdFingerprintIPAddress.Text, teRdFingerprintPort.Text, teRdFingerprintDeviceID.Text)
        ElseIf cbeRdFingerprintModel.Text = itm2013 Then
            FingerprintBS2ConnectionTest(teRdFingerprintIPAddress.Text, teRdFingerprintPort.Text, teRdFingerprintDeviceID.Text)
        ElseIf cbeRdFingerprintModel.Text = itm2021 Then
            FingerprintUCConnectionTest(teRdFingerprintIPAddress.Text, teRdFingerprintPort.Text, teRdFingerprintDeviceID.Text)
        End If

    End Sub
#End Region

#Region "Reader Iris Detail Information Setup - Connection Test"


    Private Sub btRDIrisConnectTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRDIrisConnectTest.Click
        ' An empty model exits silently. The remaining fields are checked in order IP, security
        ' ID, user ID and password, each with its own message.
        If cbeRdIrisModel.Text.Trim = "" Then
            Exit Sub
        End If

        If teRdIrisIPAddress.Text.Trim = "" Then
            MsgBox(msg1701, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If
        If teRdIrisSecurityID.Text.Trim = "" Then
            MsgBox(msg1702, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If
        If teRdIrisUserID.Text.Trim = "" Then
            MsgBox(msg1703, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If
        If teRdIrisPassword.Text.Trim = "" Then
            MsgBox(msg1704, MsgBoxStyle.Information, "VantagePoint")
            Exit Sub
        End If

        ' The test receives no arguments, and it is reached only when all five fields are
        ' non-blank.
        IrisConnectionTest()


    End Sub
#End Region

End Class
