' Sets up and tears down the card-holder management form and drives what its inputs allow. On load
' it logs in (automatically from two command-line arguments, or else through a login dialog),
' connects to the database and checks permission. It then uses the device type and access-group
' check to pick between two tab sets, the original one and the "New" one, and hides more tabs for
' authority type 0. Next it resets state flags, disables every input group and fills the batch
' combo boxes and controller list. Closing releases the port, records a logout entry and
' disconnects. Each card slot's individual-access-right button saves the person before opening its
' dialog.
Imports System.Data.OleDb
Imports CyteTecon.Common
Imports CyteTecon.CommonFunctions
Imports CyteTecon.LogManagement
Imports CyteTecon.modLicense
Imports CyteTecon.UserAdministrativeAuthority
Imports CyteTecon.DeviceInformationManagementFunctions
Imports CyteTecon.CardHolderCommonFunctions
Imports CyteTecon.DatabaseHelper
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Public Class ZenneVio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Called once from the Load handler, after the layout update block has closed. The
    ''' BeginUpdate/EndUpdate pair on tcgCardholderManagement holds back redrawing while both lists
    ''' are refilled item by item.
    ''' </summary>
    Private Sub LoadAllItemList()

        tcgCardholderManagement.BeginUpdate()
        LoadBatchCardHolderItemList()
        LoadBatchControllerList()
        tcgCardholderManagement.EndUpdate()

    End Sub
    ''' <summary>
    ''' Resets the filter inputs of both batch panels (process and modification) and refills their
    ''' lookup combos from Data_Company, Data_Department and Data_Title. A second call clears and
    ''' rebuilds every list, so entries never pile up.
    ''' </summary>
    Private Sub LoadBatchCardHolderItemList()
        ' Company
        Dim OleRs As OleDbDataReader
        Dim i As Integer = 0
        Dim strSelect As String = ""

        Cursor.Current = Cursors.WaitCursor
        '======================================================================
        Me.ceBatchCHRRegistrationDate.Checked = False
        Me.dtBatchCHRRegistrationStartDate.DateTime = Now.Date
        Me.dtBatchCHRRegistrationEndDate.DateTime = Now.Date
        Me.teBatchCHRID.Text = ""
        Me.teBatchCHRName.Text = ""
        Me.teBatchCHRCardNo.Text = ""

        Me.ceBatchModiCHRRegistrationDate.Checked = False
        Me.dtBatchModiCHRRegistrationStartDate.DateTime = Now.Date
        Me.dtBatchModiCHRRegistrationEndDate.DateTime = Now.Date
        Me.teBatchModiCHRID.Text = ""
        Me.teBatchModiCHRName.Text = ""
        Me.teBatchModiCHRCardNo.Text = ""

        Me.dtBatchModiEnrollDate.DateTime = Now.Date
        Me.dtBatchModiExpDate.DateTime = Now.Date

        ' Each combo gets an empty first entry before the query rows are added. Selecting index 0
        ' then means "no company chosen", and DisplayBatchCHRCardHolderList treats an empty
        ' company and department as "clear the list".
        Me.cbeBatchCHRCompany.Properties.Items.Clear()
        Me.cbeBatchCHRCompany.Properties.Items.Add("")
        Me.cbeBatchModiCHRCompany.Properties.Items.Clear()
        Me.cbeBatchModiCHRCompany.Properties.Items.Add("")
        Me.cbeBatchModiCompany.Properties.Items.Clear()
        Me.cbeBatchModiCompany.Properties.Items.Add("")

        strSelect = "SELECT CompanyName FROM Data_Company ORDER BY CompanyName"
        ' cmdExcuteReader can return Nothing; the guard skips the loop, leaving only the blank
        ' entry in each combo.
        OleRs = CyteTecon.DatabaseHelper.cmdExcuteReader(strSelect)
        If Not OleRs Is Nothing Then
            Do While OleRs.Read = True
                ' One reader row feeds all three company combos, so they hold the same names in
                ' the same CompanyName order.
                Me.cbeBatchCHRCompany.Properties.Items.Add(OleRs.Item(0).ToString)
                Me.cbeBatchModiCHRCompany.Properties.Items.Add(OleRs.Item(0).ToString)
                Me.cbeBatchModiCompany.Properties.Items.Add(OleRs.Item(0).ToString)
            Loop
            ' The reader is closed before OleRs is reused for the department query.
            OleRs.Close()
        End If

        ' Index 0 always exists here because the blank entry was added before the query, even when
        ' the query returned no rows.
        Me.cbeBatchCHRCompany.SelectedIndex = 0
        Me.cbeBatchModiCHRCompany.SelectedIndex = 0
        Me.cbeBatchModiCompany.SelectedIndex = 0

        ' Department
        Me.cbeBatchCHRDepartment.Properties.Items.Clear()
        Me.cbeBatchCHRDepartment.Properties.Items.Add("")
        Me.cbeBatchModiCHRDepartment.Properties.Items.Clear()
        Me.cbeBatchModiCHRDepartment.Properties.Items.Add("")
        Me.cbeBatchModiDepartment.Properties.Items.Clear()
        Me.cbeBatchModiDepartment.Properties.Items.Add("")

        ' Same pattern as the company block: a blank first entry, then names sorted
        ' alphabetically, shared by the three department combos.
        strSelect = "SELECT DepartmentName FROM Data_Department ORDER BY DepartmentName"

        OleRs = CyteTecon.DatabaseHelper.cmdExcuteReader(strSelect)
        If Not OleRs Is Nothing Then
            Do While OleRs.Read = True
                Me.cbeBatchCHRDepartment.Properties.Items.Add(OleRs.Item(0).ToString)
                Me.cbeBatchModiCHRDepartment.Properties.Items.Add(OleRs.Item(0).ToString)
                Me.cbeBatchModiDepartment.Properties.Items.Add(OleRs.Item(0).ToString)
            Loop
            OleRs.Close()
        End If

        Me.cbeBatchCHRDepartment.SelectedIndex = 0
        Me.cbeBatchModiCHRDepartment.SelectedIndex = 0
        Me.cbeBatchModiDepartment.SelectedIndex = 0

        ' Title
        Me.cbeBatchModiTitle.Properties.Items.Clear()
        ' Only the modification panel has a title combo, so just one list is filled from
        ' Data_Title.
        Me.cbeBatchModiTitle.Properties.Items.Add("")

        strSelect = "SELECT TitleName FROM Data_Title ORDER BY TitleName"

        OleRs = CyteTecon.DatabaseHelper.cmdExcuteReader(strSelect)
        If Not OleRs Is Nothing Then
            Do While OleRs.Read = True
                Me.cbeBatchModiTitle.Properties.Items.Add(OleRs.Item(0).ToString)
            Loop
            OleRs.Close()
        End If

        Me.cbeBatchModiTitle.SelectedIndex = 0

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds the controller checklist: the citAll entry first, then every DeviceName from
    ''' System_Device in alphabetical order, with all entries checked.
    ''' </summary>
    Private Sub LoadBatchControllerList()

        Dim OleRs As OleDbDataReader
        Dim i As Integer = 0
        Dim strSelect As String = ""

        Cursor.Current = Cursors.WaitCursor
        '======================================================================
        Me.clbBatchCardHolderController.BeginUpdate()
        Me.clbBatchCardHolderController.Items.Clear()
        ' citAll is added before the device names, so it always sits at index 0, even when the
        ' query returns no devices.
        Me.clbBatchCardHolderController.Items.Add(citAll)

        strSelect = "SELECT DeviceName FROM System_Device"

        strSelect = strSelect & " ORDER BY DeviceName"

        OleRs = CyteTecon.DatabaseHelper.cmdExcuteReader(strSelect)
        If Not OleRs Is Nothing Then
            Do While OleRs.Read = True
                Me.clbBatchCardHolderController.Items.Add(OleRs.Item("DeviceName").ToString)
            Loop
            OleRs.Close()
        End If

        ' CheckAll also checks the citAll entry, so every controller starts out selected.
        Me.clbBatchCardHolderController.CheckAll()
        Me.clbBatchCardHolderController.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills one of two person checklists, chosen by an exact match on strFunctionType. Any other
    ''' string, including a different letter case, returns without touching either list. Only
    ''' PersonLastName values are listed.
    ''' </summary>
    Private Sub DisplayBatchCHRCardHolderList(ByVal strCompanyName As String, ByVal strDepartmentName As String, ByVal strFunctionType As String)
        ' Company
        Dim objListView As DevExpress.XtraEditors.CheckedListBoxControl
        Dim OleRs As OleDbDataReader
        Dim strSelect As String

        Select Case strFunctionType
            Case "Card Holder Batch Process"
                objListView = Me.clbBatchCardHolderList
            Case "Card Holder Batch Modification"
                objListView = Me.clbBatchModiCardHolderList
            Case Else
                Exit Sub
        End Select

        ' With both filters empty the list is cleared and no query runs. Unlike the filtered path,
        ' citAll is not added, so the list ends up fully empty.
        If strCompanyName = "" And strDepartmentName = "" Then
            objListView.Items.Clear()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        objListView.BeginUpdate()
        objListView.Items.Clear()
        objListView.Items.Add(citAll)

        strSelect = "SELECT PersonLastName FROM Data_Person"
        ' The fixed "1=1" lets each optional filter be added with " AND" whether or not the other
        ' is present.
        strSelect = strSelect & " WHERE 1=1"
        If strCompanyName <> "" Then
            ' Single quotes are doubled so the name stays inside the N'' Unicode literal. Example:
            ' company A'B with no department gives "SELECT PersonLastName FROM Data_Person WHERE
            ' 1=1 AND CompanyName = N'A''B' ORDER BY PersonLastName".
            strSelect = strSelect & " AND CompanyName = N'" & Replace(strCompanyName, "'", "''") & "'"
        End If
        If strDepartmentName <> "" Then
            strSelect = strSelect & " AND DepartmentName = N'" & Replace(strDepartmentName, "'", "''") & "'"
        End If

        strSelect = strSelect & " ORDER BY PersonLastName"

        OleRs = CyteTecon.DatabaseHelper.cmdExcuteReader(strSelect)
        If Not OleRs Is Nothing Then
            Do While OleRs.Read = True
                objListView.Items.Add(OleRs.Item("PersonLastName").ToString)
            Loop
            OleRs.Close()
        End If

        ' Every listed person is checked by default, along with the citAll entry added above.
        objListView.CheckAll()

        objListView.EndUpdate()
        Cursor.Current = Cursors.Default

    End Sub
    ' All EnableDisable Function
    Private Sub AllInputDisable()
        ' Both the original and the "New" variants are toggled, so the hidden tab set changes
        ' state too. Load calls this inside its layout update block so every input group starts
        ' disabled.
        CardHolderInputEnableDisable("Disable")
        CardHolderInputEnableDisableNew("Disable")
        TimescheduleInputEnableDisable("Disable")
        AccessRightInputEnableDisable("Disable")
        AccessRightInputEnableDisableNew("Disable")
    End Sub
    Private Sub AllInputEnable()
        ' Mirror of AllInputDisable, setting the same five input groups to enabled.
        CardHolderInputEnableDisable("Enable")
        CardHolderInputEnableDisableNew("Enable")
        TimescheduleInputEnableDisable("Enable")
        AccessRightInputEnableDisable("Enable")
        AccessRightInputEnableDisableNew("Enable")
    End Sub

    ''' <summary>
    ''' Only the exact string "Enable" enables. Any other value, including "Disable", "enable" or an
    ''' empty string, disables. IIf returns Object, so CType turns the result back into a Boolean.
    ''' </summary>
    Private Sub CardHolderInputEnableDisable(ByVal strState As String)
        Dim bEnable As Boolean
        bEnable = CType(IIf(strState = "Enable", True, False), Boolean)

        Me.btPersonSave.Enabled = bEnable
        Me.btPersonDelete.Enabled = bEnable
        Me.tbPersonName.Enabled = bEnable
        Me.tbPersonID.Enabled = bEnable
        Me.cbPersonCompany.Enabled = bEnable
        Me.cbPersonDepartment.Enabled = bEnable
        Me.cbPersonTitle.Enabled = bEnable
        Me.tbPersonEmail.Enabled = bEnable
        Me.tbPersonTel3.Enabled = bEnable
        Me.btCompanyMngt.Enabled = bEnable
        Me.btDepartmentMngt.Enabled = bEnable
        Me.btTitleMngt.Enabled = bEnable
        Me.tbPersonTel1.Enabled = bEnable
        Me.tbPersonTel2.Enabled = bEnable
        Me.tbPersonNationality.Enabled = bEnable
        Me.tbPersonPlateNo.Enabled = bEnable
        Me.tbPersonSocialNo.Enabled = bEnable
        Me.deRegistrationDate.Enabled = bEnable
        Me.tbPersonETC.Enabled = bEnable
        Me.tbPersonMemo.Enabled = bEnable
        Me.btUploadPic.Enabled = bEnable
        Me.btClearPic.Enabled = bEnable

        ' Enabling checks card 1 only and leaves the check state of cards 2 and 3 as it was.
        ' Disabling unchecks all three, so a later Enable starts with just card 1 checked.
        If bEnable = True Then
            Me.ceAccessCardEnable1.CheckState = CheckState.Checked
            Me.ceAccessCardEnable1.Enabled = bEnable
            Me.ceAccessCardEnable2.Enabled = bEnable
            Me.ceAccessCardEnable3.Enabled = bEnable
        Else
            Me.ceAccessCardEnable1.CheckState = CheckState.Unchecked
            Me.ceAccessCardEnable2.CheckState = CheckState.Unchecked
            Me.ceAccessCardEnable3.CheckState = CheckState.Unchecked
            Me.ceAccessCardEnable1.Enabled = bEnable
            Me.ceAccessCardEnable2.Enabled = bEnable
            Me.ceAccessCardEnable3.Enabled = bEnable
        End If

        Me.cbPersonAccessLevel.Enabled = bEnable
        Me.cbPersonAntipassbackLevel.Enabled = bEnable
        Me.cbPersonArmDisarmLevel.Enabled = bEnable
        Me.cbPersonVisitorLevel.Enabled = bEnable
    End Sub
    ''' <summary>
    ''' Same contract as CardHolderInputEnableDisable, applied to the "New" tab's controls. This set
    ''' also covers the access-mode, PIN-level and antipassback-mode combos, which the original set
    ''' lacks.
    ''' </summary>
    Private Sub CardHolderInputEnableDisableNew(ByVal strState As String)
        Dim bEnable As Boolean
        bEnable = CType(IIf(strState = "Enable", True, False), Boolean)

        Me.btPersonSaveNew.Enabled = bEnable
        Me.btPersonDeleteNew.Enabled = bEnable
        Me.tbPersonNameNew.Enabled = bEnable
        Me.tbPersonIDNew.Enabled = bEnable
        Me.cbPersonCompanyNew.Enabled = bEnable
        Me.cbPersonDepartmentNew.Enabled = bEnable
        Me.cbPersonTitleNew.Enabled = bEnable
        Me.btCompanyMngtNew.Enabled = bEnable
        Me.btDepartmentMngtNew.Enabled = bEnable
        Me.btTitleMngtNew.Enabled = bEnable
        Me.tbPersonTel1New.Enabled = bEnable
        Me.tbPersonTel2New.Enabled = bEnable
        Me.tbPersonNationalityNew.Enabled = bEnable
        Me.tbPersonEmailNew.Enabled = bEnable
        Me.tbPersonTel3New.Enabled = bEnable
        Me.tbPersonPlateNoNew.Enabled = bEnable
        Me.tbPersonSocialNoNew.Enabled = bEnable
        Me.deRegistrationDateNew.Enabled = bEnable
        Me.tbPersonETCNew.Enabled = bEnable
        Me.tbPersonMemoNew.Enabled = bEnable
        Me.btUploadPicNew.Enabled = bEnable
        Me.btClearPicNew.Enabled = bEnable

        ' Same card-slot rule as the original tab: Enable checks card 1 only, and Disable unchecks
        ' all three slots.
        If bEnable = True Then
            Me.ceAccessCardEnable1New.CheckState = CheckState.Checked
            Me.ceAccessCardEnable1New.Enabled = bEnable
            Me.ceAccessCardEnable2New.Enabled = bEnable
            Me.ceAccessCardEnable3New.Enabled = bEnable
        Else
            Me.ceAccessCardEnable1New.CheckState = CheckState.Unchecked
            Me.ceAccessCardEnable2New.CheckState = CheckState.Unchecked
            Me.ceAccessCardEnable3New.CheckState = CheckState.Unchecked
            Me.ceAccessCardEnable1New.Enabled = bEnable
            Me.ceAccessCardEnable2New.Enabled = bEnable
            Me.ceAccessCardEnable3New.Enabled = bEnable
        End If

        Me.cbPersonAccessLevelNew.Enabled = bEnable
        Me.cbPersonAccessModeLevelNew.Enabled = bEnable
        Me.cbPersonAccessPINLevelNew.Enabled = bEnable
        Me.cbPersonAntipassbackLevelNew.Enabled = bEnable
        Me.cbPersonAntipassbackModeLevelNew.Enabled = bEnable
        Me.cbPersonArmDisarmLevelNew.Enabled = bEnable
        Me.cbPersonVisitorLevelNew.Enabled = bEnable
    End Sub
    ''' <summary>
    ''' Besides AllInputDisable/AllInputEnable, the Shown handler calls this with "Disable" after
    ''' NewTimeseheduleData, so the timeschedule inputs are disabled once the form appears.
    ''' </summary>
    Private Sub TimescheduleInputEnableDisable(ByVal strState As String)
        Dim bEnable As Boolean
        bEnable = CType(IIf(strState = "Enable", True, False), Boolean)

        Me.btTimescheduleRegister.Enabled = bEnable
        Me.btTimescheduleUnregister.Enabled = bEnable
        Me.tbTimescheduleName.Enabled = bEnable
        ' Disabling the interval grid and the holiday combos and buttons stops edits to the whole
        ' schedule, not just to its name and memo.
        Me.grdTimeIntervalList.Enabled = bEnable
        Me.cmbHoliday1List.Enabled = bEnable
        Me.cmbHoliday2List.Enabled = bEnable
        Me.cmbHoliday3List.Enabled = bEnable
        Me.btHoliday1.Enabled = bEnable
        Me.btHoliday2.Enabled = bEnable
        Me.btHoliday3.Enabled = bEnable
        Me.tbTimescheduleMemo.Enabled = bEnable
    End Sub
    ''' <summary>
    ''' Toggles the original access-right tab's controls. Only the exact string "Enable" enables.
    ''' </summary>
    Private Sub AccessRightInputEnableDisable(ByVal strState As String)
        Dim bEnable As Boolean
        bEnable = CType(IIf(strState = "Enable", True, False), Boolean)

        Me.btAccessRightSave.Enabled = bEnable
        Me.btAccessRightDelete.Enabled = bEnable
        Me.tbAccessRightName.Enabled = bEnable
        Me.grdAccessRightDoorList.Enabled = bEnable
        Me.grdAccessRightTimezoneList.Enabled = bEnable
        Me.grdAccessRightList.Enabled = bEnable
        Me.btAccessRightRemove.Enabled = bEnable
        Me.btAccessRightAdd.Enabled = bEnable
        Me.tbAccessGroupMemo.Enabled = bEnable
    End Sub
    ''' <summary>
    ''' Same as AccessRightInputEnableDisable, applied to the controls of the "New" access-right
    ''' tab.
    ''' </summary>
    Private Sub AccessRightInputEnableDisableNew(ByVal strState As String)
        Dim bEnable As Boolean
        bEnable = CType(IIf(strState = "Enable", True, False), Boolean)

        Me.btAccessRightSaveNew.Enabled = bEnable
        Me.btAccessRightDeleteNew.Enabled = bEnable
        Me.tbAccessRightNameNew.Enabled = bEnable
        Me.grdAccessRightDoorListNew.Enabled = bEnable
        Me.grdAccessRightTimezoneListNew.Enabled = bEnable
        Me.grdAccessRightListNew.Enabled = bEnable
        Me.btAccessRightRemoveNew.Enabled = bEnable
        Me.btAccessRightAddNew.Enabled = bEnable
        Me.tbAccessGroupMemoNew.Enabled = bEnable
    End Sub
    ''' <summary>
    ''' PortClose also runs in FormClosing, so on a normal close it is called twice, once in each
    ''' event.
    ''' </summary>
    Private Sub ZenneVio_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PortClose()
    End Sub

    ''' <summary>
    ''' The logout entry uses the current lbCardholderTitle text and is written before
    ''' DisconnectDatabase closes the connection.
    ''' </summary>
    Private Sub ZenneVio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PortClose()
        SaveConnectionLog(CyteTecon.Common.gLoginID, Me.lbCardholderTitle.Text, "Logout", "")
        CyteTecon.DatabaseHelper.DisconnectDatabase()
    End Sub

    Private Sub ZenneVio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bonus skins are registered first, before anything else in the load sequence runs.
        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Card Holder Management :: VantagePoint"
        Try
            ' If fewer than two command-line arguments are given, indexing throws and the Catch
            ' opens the interactive login dialog instead. An exception from AutoLogin ends up
            ' there too.
            Dim strLoginID As String = My.Application.CommandLineArgs(0)
            Dim strPassword As String = My.Application.CommandLineArgs(1)

            ' The login form is shown and then hidden, so AutoLogin runs on a live form instance
            ' that the user never sees.
            Dim login = New CyteTecon.Login
            login.Show()
            login.Visible = False

            Dim result As Boolean
            result = login.AutoLogin(strLoginID, strPassword)

            ' On a failed auto-login, the language strings are loaded so msgUserPermissionDeny can
            ' be shown, and End then ends the whole process at once.
            If result = False Then
                LoadLanguageXml(gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        Catch ex As Exception
            ' The dialog's result is not checked here. The permission check after the database
            ' connects decides whether loading continues.
            Dim login_fromExe = New CyteTecon.Login
            login_fromExe.ShowDialog(Me)
        End Try
        LoadLanguageXml(gLanguage)
        ConnectDatabase()
        '======================================================================
        If CheckUserAccountPermissioin(gLoginID, CStr(2)) = False Then
            ' CheckUserAccountPermissioin is given the level "2" for gLoginID. On failure the
            ' connection is closed before the message is shown and End ends the process.
            DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        Dim DeviceType As String
        ' "NewDevices" sets the flag to True and "D4XOLDFW" sets it to False. "D4XFWUPGRD" shows
        ' the upgrade message and ends the process. Any other value leaves the flag as it was.
        DeviceType = CheckNewVersionDevice()
        If DeviceType = "NewDevices" Then
            m_AccessGroupFuncEnable = True
        ElseIf DeviceType = "D4XFWUPGRD" Then
            MsgBox("VC4 - " & msgNeedFWUpgrade, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        ElseIf DeviceType = "D4XOLDFW" Then
            m_AccessGroupFuncEnable = False
        End If

        LayoutControlGroup.BeginUpdate()
        ' m_AccessGroupFuncEnable is reassigned here from CheckAccessGroupFuncEnable. From this
        ' point that result alone decides which tab set is shown.
        m_AccessGroupFuncEnable = CheckAccessGroupFuncEnable()

        ' True shows the "New" card-holder and access-right tabs and initializes the "New" data.
        ' False shows the original tabs and initializes their door and timeschedule lists. Exactly
        ' one variant of each tab is visible either way.
        If m_AccessGroupFuncEnable = True Then
            Me.tabCardHolderMngt.Visibility = Utils.LayoutVisibility.Never
            Me.tabCardHolderMngtNew.Visibility = Utils.LayoutVisibility.Always
            Me.tabAccessRightMngt.Visibility = Utils.LayoutVisibility.Never
            Me.tabAccessRightMngtNew.Visibility = Utils.LayoutVisibility.Always
            ' Init Person list
            InitPersonData("New")
            ' Init access right list
            Call setAccessRightDoorListNew()
            Call setAccessRightTimescheduleNew()
            Call SetInitAccessRightNewDataNew()
        Else
            Me.tabCardHolderMngt.Visibility = Utils.LayoutVisibility.Always
            Me.tabCardHolderMngtNew.Visibility = Utils.LayoutVisibility.Never
            Me.tabAccessRightMngt.Visibility = Utils.LayoutVisibility.Always
            Me.tabAccessRightMngtNew.Visibility = Utils.LayoutVisibility.Never
            ' Init Person list
            InitPersonData("")
            ' Init access right list
            Call setAccessRightDoorList()
            Call setAccessRightTimeschedule()
        End If

        ' Check Administrator
        If gUserAuthType <> "" AndAlso gUserAuthType = 0 Then
            ' Authority type 0 hides the timeschedule tab, both access-right tabs and the batch
            ' tab, and locks the three access-right type radio groups. This runs after the tab
            ' choice above, so it overrides whichever access-right tab was just made visible.
            Me.tabTimescheduleMngt.Visibility = Utils.LayoutVisibility.Never
            Me.tabAccessRightMngt.Visibility = Utils.LayoutVisibility.Never
            Me.tabAccessRightMngtNew.Visibility = Utils.LayoutVisibility.Never
            Me.tabBatchProcess.Visibility = Utils.LayoutVisibility.Never
            Me.LayoutControlItem79.Visibility = Utils.LayoutVisibility.Never

            Me.rgAccessRightType1.Enabled = False
            Me.rgAccessRightType2.Enabled = False
            Me.rgAccessRightType3.Enabled = False
        End If

        ' All three editors start in "new record" mode. The holiday list and default timeschedule
        ' are loaded before bTimeScheduleNew is set.
        bPersonNew = True
        bAccessGroupNew = True
        setDisplayDefaultTimeschedule()
        setHolidayList()
        bTimeScheduleNew = True

        ' The grids are initialized and every input group is disabled before EndUpdate, so the
        ' form is laid out once with everything locked.
        setGridInitialize()
        AllInputDisable()
        LayoutControlGroup.EndUpdate()

        ' The batch lookups load after the layout update block has closed, inside their own
        ' tcgCardholderManagement update.
        LoadAllItemList()

        ' Getting reader info from db
        getSerialReader()
        ' The reader settings must be read from the database before strUSBReaderUse is tested.
        ' Only the value "1" shows the card-registration item. Otherwise that item is hidden and
        ' lbPersonCardID1 is set to 310 wide.
        getUSBReaderUse()

        If strUSBReaderUse = "1" Then
            Me.lcRegisterCard.Visibility = Utils.LayoutVisibility.Always
        Else
            Me.lcRegisterCard.Visibility = Utils.LayoutVisibility.Never
            Me.lbPersonCardID1.Width = 310
        End If

        ' When gSWMain_Free is True, LayoutControlItem77 is hidden as well.
        If gSWMain_Free = True Then
            Me.LayoutControlItem77.Visibility = Utils.LayoutVisibility.Never
        End If

        ' The login entry is written only when none of the earlier End paths stopped the load.
        SaveConnectionLog(CyteTecon.Common.gLoginID, Me.lbCardholderTitle.Text, "Login", "")
    End Sub
    ''' <summary>
    ''' Runs after Load finishes. NewTimeseheduleData is followed by disabling the timeschedule
    ''' inputs, so they are disabled when the form first appears.
    ''' </summary>
    Private Sub ZenneVio_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        NewTimeseheduleData()
        TimescheduleInputEnableDisable("Disable")
    End Sub
    Private Sub cbSearchType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSearchType.SelectedIndexChanged
        ' Changing the search type clears the search text.
        tbSearch.Text = ""
    End Sub

    ''' <summary>
    ''' The person is saved first, and the dialog opens only if SavePersonData returns True. The
    ''' dialog is modal, so the refresh and tab switch run only after it closes. Of the three card
    ''' buttons, only this one calls LoadLanguageXml on the dialog.
    ''' </summary>
    Private Sub btIndiAccessRight1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIndiAccessRight1.Click
        Dim blResult = SavePersonData()
        If blResult = True Then
            Dim frmGroupAISet As New IndividualAccessRight
            With frmGroupAISet
                .LoadLanguageXml(gLanguage)

                .tbPersonName.Text = tbPersonName.Text
                .tbPersonID.Text = tbPersonID.Text
                .m_PersonID = tbPersonID.Text
                .m_PersonName = tbPersonName.Text
                ' The card index tells the dialog which of the three card slots to edit, paired
                ' with that slot's card number text.
                .m_PersonCardIndex = "1"
                .m_PersonCard = tbPersonCardNo1.Text

                .ShowDialog()
            End With

            ' The card-1 type handler is called directly with Nothing for both arguments once the
            ' dialog closes. Then tab page 1, matching the card number, is selected.
            rgAccessRightType1_SelectedIndexChanged(Nothing, Nothing)

            tcgCardholder.SelectedTabPageIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the card-1 button, for card slot 2: save first, then open the dialog with index
    ''' "2", re-run the card-2 type handler and select tab page 2.
    ''' </summary>
    Private Sub btIndiAccessRight2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIndiAccessRight2.Click

        Dim blResult = SavePersonData()
        If blResult = True Then
            Dim frmGroupAISet As New IndividualAccessRight
            With frmGroupAISet
                .tbPersonName.Text = tbPersonName.Text
                .tbPersonID.Text = tbPersonID.Text
                .m_PersonID = tbPersonID.Text
                .m_PersonName = tbPersonName.Text
                .m_PersonCardIndex = "2"
                .m_PersonCard = tbPersonCardNo2.Text

                .ShowDialog()
            End With

            rgAccessRightType2_SelectedIndexChanged(Nothing, Nothing)

            tcgCardholder.SelectedTabPageIndex = 2
        End If

    End Sub

    ''' <summary>
    ''' Same flow for card slot 3, with index "3", tbPersonCardNo3, the card-3 type handler and tab
    ''' page 3.
    ''' </summary>
    Private Sub btIndiAccessRight3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIndiAccessRight3.Click
        Dim blResult = SavePersonData()
        If blResult = True Then
            Dim frmGroupAISet As New IndividualAccessRight
            With frmGroupAISet
                .tbPersonName.Text = tbPersonName.Text
                .tbPersonID.Text = tbPersonID.Text
                .m_PersonID = tbPersonID.Text
                .m_PersonName = tbPersonName.Text
                .m_PersonCardIndex = "3"
                .m_PersonCard = tbPersonCardNo3.Text

                .ShowDialog()
            End With

            rgAccessRightType3_SelectedIndexChanged(Nothing, Nothing)

            tcgCardholder.SelectedTabPageIndex = 3
        End If
    End Sub

End Class
