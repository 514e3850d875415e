' Runs a monitoring and control form built on DevExpress grids. On load it reads localized
' captions from an XML language file, logs the user in, checks permission and fills the
' communication, door, input and output lists. It then starts a timer whose ticks poll the
' Comm_Device_Status table. Each row's status strings are compared against cached copies in
' two-dimensional arrays indexed by SystemWorkID and DeviceID, and only the changed parts are
' redrawn. Connection log entries are written in Login/Logout pairs around each session. Closing
' the form saves grid layouts and drops the database connection, in that order.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors

Imports CyteTecon.Common
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions
Imports CyteTecon.UserAdministrativeAuthority
Imports CyteTecon.LogManagement
Imports CyteTecon.XmlHelper
Imports CyteTecon

Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Partial Public Class IxnoRio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods for Language"
    ''' <summary>
    ''' Fills control captions, grid column caption arrays and message fields from the XML file
    ''' named by strLanguageFile. The file is read into a DataSet, and each table name selects which
    ''' group of fields its rows supply. Unknown table names are ignored. If a table has several
    ''' rows, the last row's values win because every row overwrites the same fields. A column
    ''' missing from a matching row makes the DataRow indexer throw, which aborts the rest of the
    ''' load. This must run before any message field is shown, which is why IxnoRio_Load calls it
    ''' before showing the permission-denied box.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strLanguageFilePath As String = ""
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim iCount As Integer = 0

        ' The file is looked up beside the executable, so the language file must sit in the
        ' startup directory.
        strLanguageFilePath = Application.StartupPath + "/" + strLanguageFile
        ds = ReadXMLFile(strLanguageFilePath)
        ' The wait cursor is set only after the file has been read, and it is reset at the end of
        ' the loop.
        Cursor.Current = Cursors.WaitCursor

        With ds
            For Each dt In .Tables
                For Each dr As DataRow In dt.Rows
                    If dt.TableName = "DeviceMonitoringControlForm" Then
                        ' BeginUpdate/EndUpdate batch the caption changes so the layout is
                        ' recalculated once rather than after every assignment.
                        LayoutControlView.BeginUpdate()
                        lbViewTitle.Text = dr("lbViewTitle").ToString.Trim()
                        lkExit.Text = dr("lkExit").ToString.Trim()
                        lkLogout.Text = dr("lkLogout").ToString.Trim()
                        lkDataRefresh.Text = dr("lkDataRefresh").ToString.Trim()
                        grpDoorStatus.Text = dr("grpDoorStatus").ToString.Trim()
                        grpOutputStatus.Text = dr("grpOutputStatus").ToString.Trim()
                        grpInputStatus.Text = dr("grpInputStatus").ToString.Trim()
                        btDoorLock.Text = dr("btDoorLock").ToString.Trim()
                        btDoorUnlock.Text = dr("btDoorUnlock").ToString.Trim()
                        btDoorUnlock5Sec.Text = dr("btDoorUnlock5Sec").ToString.Trim()
                        btDoorUnlock1Min.Text = dr("btDoorUnlock1Min").ToString.Trim()
                        btDoorModeNormal.Text = dr("btDoorNormal").ToString.Trim()
                        btDoorModeClosure.Text = dr("btDoorClosure").ToString.Trim()
                        btDoorArm.Text = dr("btDoorArm").ToString.Trim()
                        btDoorDisarm.Text = dr("btDoorDisarm").ToString.Trim()
                        btOutputOFF.Text = dr("btOutputOFF").ToString.Trim()
                        btOutputON.Text = dr("btOutputON").ToString.Trim()
                        btOutputModeNormal.Text = dr("btOutputModeNormal").ToString.Trim()
                        btOutputModeClosure.Text = dr("btOutputModeClosure").ToString.Trim()
                        btInputModeClosure.Text = dr("btInputModeClosure").ToString.Trim()
                        btInputModeNormal.Text = dr("btInputModeNormal").ToString.Trim()
                        btFireRelease.Text = dr("btFireRelease").ToString.Trim()
                        btDrSelectAll.Text = dr("btDrSelectAll").ToString.Trim()
                        btOuSelectAll.Text = dr("btOuSelectAll").ToString.Trim()
                        LayoutControlView.EndUpdate()

                        'Grid
                        grdColCommunicationStatus(0) = dr("grd0100").ToString.Trim()
                        ' These arrays hold captions by column position: 10 for communication, 7
                        ' for doors, and 5 each for inputs and outputs. btFireRelease reuses
                        ' grdColDoorStatus(2) and grdColOutputStatus(2) as prompt prefixes.
                        grdColCommunicationStatus(1) = dr("grd0101").ToString.Trim()
                        grdColCommunicationStatus(2) = dr("grd0102").ToString.Trim()
                        grdColCommunicationStatus(3) = dr("grd0103").ToString.Trim()
                        grdColCommunicationStatus(4) = dr("grd0104").ToString.Trim()
                        grdColCommunicationStatus(5) = dr("grd0105").ToString.Trim()
                        grdColCommunicationStatus(6) = dr("grd0106").ToString.Trim()
                        grdColCommunicationStatus(7) = dr("grd0107").ToString.Trim()
                        grdColCommunicationStatus(8) = dr("grd0108").ToString.Trim()
                        grdColCommunicationStatus(9) = dr("grd0109").ToString.Trim()

                        grdColDoorStatus(0) = dr("grd0200").ToString.Trim()
                        grdColDoorStatus(1) = dr("grd0201").ToString.Trim()
                        grdColDoorStatus(2) = dr("grd0202").ToString.Trim()
                        grdColDoorStatus(3) = dr("grd0203").ToString.Trim()
                        grdColDoorStatus(4) = dr("grd0204").ToString.Trim()
                        grdColDoorStatus(5) = dr("grd0205").ToString.Trim()
                        grdColDoorStatus(6) = dr("grd0206").ToString.Trim()

                        grdColInputStatus(0) = dr("grd0300").ToString.Trim()
                        grdColInputStatus(1) = dr("grd0301").ToString.Trim()
                        grdColInputStatus(2) = dr("grd0302").ToString.Trim()
                        grdColInputStatus(3) = dr("grd0303").ToString.Trim()
                        grdColInputStatus(4) = dr("grd0304").ToString.Trim()

                        grdColOutputStatus(0) = dr("grd0400").ToString.Trim()
                        grdColOutputStatus(1) = dr("grd0401").ToString.Trim()
                        grdColOutputStatus(2) = dr("grd0402").ToString.Trim()
                        grdColOutputStatus(3) = dr("grd0403").ToString.Trim()
                        grdColOutputStatus(4) = dr("grd0404").ToString.Trim()

                        'Messages
                        itm0150 = dr("itm0150").ToString.Trim()
                        itm0151 = dr("itm0151").ToString.Trim()
                        itm0152 = dr("itm0152").ToString.Trim()
                        itm0153 = dr("itm0153").ToString.Trim()
                        itm0160 = dr("itm0160").ToString.Trim()
                        itm0161 = dr("itm0161").ToString.Trim()
                        itm0162 = dr("itm0162").ToString.Trim()
                        itm0163 = dr("itm0163").ToString.Trim()
                        itm0167 = dr("itm0167").ToString.Trim()
                        itm0168 = dr("itm0168").ToString.Trim()
                        itm0200 = dr("itm0200").ToString.Trim()
                        itm0201 = dr("itm0201").ToString.Trim()
                        itm0250 = dr("itm0250").ToString.Trim()
                        itm0251 = dr("itm0251").ToString.Trim()
                        itm0252 = dr("itm0252").ToString.Trim()
                        itm0253 = dr("itm0253").ToString.Trim()
                        itm0259 = dr("itm0259").ToString.Trim()
                        itm0260 = dr("itm0260").ToString.Trim()
                        itm0261 = dr("itm0261").ToString.Trim()
                        itm0262 = dr("itm0262").ToString.Trim()
                        itm0263 = dr("itm0263").ToString.Trim()
                        itm3001 = dr("itm3001").ToString.Trim() 'Input Status (Clear Tamper)
                        itm3002 = dr("itm3002").ToString.Trim() 'Input Status (Request to Enter/Exit)

                    ElseIf dt.TableName = "commonMessage" Then

                        'Common Messages
                        msgUserPermissionDeny = dr("msgUserPermissionDeny").ToString.Trim()

                        'Right-Click Item
                        msg0603 = dr("msg0603").ToString.Trim()

                        ' Depends on msg0603 having been assigned just above in the same row, so
                        ' the two assignments must stay in this order.
                        lblMultiSelection.Text = dr("msgSelectMultiple").ToString.Trim() + " " + msg0603

                    ElseIf dt.TableName = "CommonItem" Then

                        'Common Items
                        itmuc00 = dr("itmuc00").ToString.Trim()
                        itmuc01 = dr("itmuc01").ToString.Trim()
                        itmuc02 = dr("itmuc02").ToString.Trim()
                        itmuc03 = dr("itmuc03").ToString.Trim()

                        itmuc10 = dr("itmuc10").ToString.Trim()
                        itmuc11 = dr("itmuc11").ToString.Trim()

                        itmuc20 = dr("itmuc20").ToString.Trim()

                        itmucom0 = dr("itmucom0").ToString.Trim()
                        itmucom1 = dr("itmucom1").ToString.Trim()
                        itmucom2 = dr("itmucom2").ToString.Trim()

                        itmucim0 = dr("itmucim0").ToString.Trim()
                        itmucim1 = dr("itmucim1").ToString.Trim()
                        itmucim2 = dr("itmucim2").ToString.Trim()

                        itmSec = dr("itmSec").ToString.Trim()

                    ElseIf dt.TableName = "SetupFormItem" Then

                        'Setup Items
                        itm1003 = dr("itm1003").ToString.Trim()                                     'Option

                        itm0031 = dr("itm0031").ToString.Trim()
                        itm0032 = dr("itm0032").ToString.Trim()
                        itm0033 = dr("itm0033").ToString.Trim()
                        itm0034 = dr("itm0034").ToString.Trim()
                        itm0035 = dr("itm0035").ToString.Trim()
                        itm0036 = dr("itm0036").ToString.Trim()
                        itm0037 = dr("itm0037").ToString.Trim()
                        itm0038 = dr("itm0038").ToString.Trim()

                        'Grid Header Item
                        itm0051 = dr("itm0051").ToString.Trim()
                        itm0052 = dr("itm0052").ToString.Trim()
                        itm0053 = dr("itm0053").ToString.Trim()

                    ElseIf dt.TableName = "DeviceMonitoringControlMessage" Then

                        'Message
                        msg0001 = dr("msg0001").ToString.Trim() ' Are you sure to quit the System ?
                        msg0002 = dr("msg0002").ToString.Trim() ' Are you sure to logout and quit the System ?
                        msg0601 = dr("msg0601").ToString.Trim()
                        msg0602 = dr("msg0602").ToString.Trim()
                        msg1501 = dr("msg1501").ToString.Trim()
                        msg1502 = dr("msg1502").ToString.Trim()
                        msg1503 = dr("msg1503").ToString.Trim()
                        msg1504 = dr("msg1504").ToString.Trim()
                        msg1505 = dr("msg1505").ToString.Trim()
                        msg1506 = dr("msg1506").ToString.Trim()
                        msg1601 = dr("msg1601").ToString.Trim()
                        msg1602 = dr("msg1602").ToString.Trim()


                    End If
                Next
            Next
        End With
        ' Only reached when the whole load succeeds. An exception in the loop propagates to the
        ' caller with the wait cursor still set.
        Cursor.Current = Cursors.Default
    End Sub
#End Region

    ''' <summary>
    ''' Saves the layout first so the grids are still bound, then writes the Logout entry while the
    ''' connection is open, then disconnects.
    ''' </summary>
    Private Sub IxnoRio_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveGridLayout()
        ' This Logout entry pairs with the Login entry written in IxnoRio_Load. The grid
        ' layout is saved and the log written before the database connection is dropped.
        SaveConnectionLog(gLoginID, lbViewTitle.Text, "Logout", "")
        DisconnectDatabase()

    End Sub
    '---------------------------------------------------------------
    'Form Load Method
    '---------------------------------------------------------------
    Private Sub IxnoRio_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Registers the bonus skins before anything is drawn, so any skin chosen later can be
        ' applied.
        BonusSkins.Register() 'User Skin Control
        Me.Text = "Device Monitoring & Control :: VantagePoint"

        Dim loginID As String
        Dim password As String
        Dim bResult As Boolean

        Try
            ' Auto-login expects the login ID and password as the first two command-line
            ' arguments. With fewer arguments the index throws, and the Catch falls back to the
            ' interactive login dialog.
            loginID = My.Application.CommandLineArgs(0)
            password = My.Application.CommandLineArgs(1)

            ' The login form is shown and immediately hidden so that AutoLogin runs on a loaded
            ' form without appearing on screen.
            Dim AutoLogin As New CyteTecon.Login()
            AutoLogin.Show()
            AutoLogin.Visible = False

            bResult = AutoLogin.AutoLogin(loginID, password)
            If bResult = False Then
                ' The language file is loaded here only so the denial message has text. End then
                ' terminates the process without the normal closing path, so no Logout entry is
                ' written.
                LoadLanguageXml(gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If

        Catch
            Dim loginForm As New CyteTecon.Login()

            ' Modal dialog owned by this form. Execution continues after it closes, whatever its
            ' outcome.
            loginForm.ShowDialog(Me)

        End Try


        ' Loaded after login so that the language set during login is used.
        LoadLanguageXml(gLanguage)

        ' The database must be connected before the permission check and the list queries below,
        ' which all go through it.
        ConnectDatabase()

        ' Permission code "4" is required to use this form. On failure the connection is dropped
        ' before the message box and the process ends.
        If CheckUserAccountPermissioin(gLoginID, CStr(4)) = False Then
            DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        'user extra information load 
        UserAccountAuthorityList(gLoginID)

        ' The lists are filled before the timer starts, so the first status tick finds populated
        ' grids to update.
        ShowCommList()
        ShowDoorList()
        ShowInputDeviceList()
        ShowOutputDeviceList()


        tmrCommAndDeviceStatus.Enabled = True
        ' Written only after every earlier step has passed. It is paired with the Logout entry in
        ' IxnoRio_FormClosing.
        SaveConnectionLog(gLoginID, lbViewTitle.Text, "Login", "")

        Me.WindowState = FormWindowState.Maximized

    End Sub
    ''' <summary>
    ''' Not attached to any event by a Handles clause and has no body.
    ''' </summary>
    Private Sub IxnoRio_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds the four lists on demand. SetCommRefresh runs last, after the lists exist again.
    ''' </summary>
    Private Sub lkDataRefresh_Click(sender As System.Object, e As System.EventArgs) Handles lkDataRefresh.Click

        ' Authority is reloaded before the lists are rebuilt, as in IxnoRio_Load.
        UserAccountAuthorityList(gLoginID)


        ShowCommList()
        ShowDoorList()
        ShowInputDeviceList()
        ShowOutputDeviceList()
        SetCommRefresh()

    End Sub

    '---------------------------------------------------------------
    'Logout and Exit Control Method
    '---------------------------------------------------------------
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        ' Logs out on confirmation and asks for a new login in the same session.
        Dim dlgResult As MsgBoxResult

        ' The login dialog is shown, Logout and Login entries are written, and the new user's
        ' permission and authority are loaded. The lists are not reloaded.
        dlgResult = MsgBox(msg0002, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If dlgResult = MsgBoxResult.Yes Then
            SaveConnectionLog(gLoginID, lbViewTitle.Text, "Logout", "")
            Dim loginForm As New CyteTecon.Login()
            loginForm.ShowDialog(Me)

            ' The check uses gLoginID as it stands after the dialog closes. On failure the process
            ' ends with the Logout entry already written.
            If CheckUserAccountPermissioin(gLoginID, CStr(4)) = False Then
                DisconnectDatabase()
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If

            UserAccountAuthorityList(gLoginID)
            SaveConnectionLog(gLoginID, lbViewTitle.Text, "Login", "")
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation before closing; answering No leaves the form open.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Dim dlgResult As MsgBoxResult

        ' msg0001 comes from the DeviceMonitoringControlMessage table, so LoadLanguageXml must
        ' have run.
        dlgResult = MsgBox(msg0001, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If dlgResult = MsgBoxResult.Yes Then
            ' Close raises FormClosing, which calls SaveGridLayout again. Exiting through this
            ' link therefore saves the layouts twice; the second save writes the same files.
            SaveGridLayout()
            Close()
        End If
    End Sub

    '---------------------------------------------------------------
    '   Buttons Method (Door Control, Output Control and Input Control
    '---------------------------------------------------------------
    Private Sub cbPauseMonitoring_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Releases the fire alarm state and sends output command "0" to every door and output row the
    ''' user chooses to include. It then opens a status window tagged with this machine's address.
    ''' </summary>
    Private Sub btFireRelease_Click(sender As System.Object, e As System.EventArgs) Handles btFireRelease.Click
        Dim newCommStatus As CommunicationStatus
        Dim strIP As String = ""
        Dim ipHost As System.Net.IPHostEntry
        Dim MsgResult As MsgBoxResult

        Cursor.Current = Cursors.WaitCursor

        ' Takes the first IPv4 address of the local host. If the host has none, strIP stays an
        ' empty string and is passed on as is.
        ipHost = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        For i As Integer = 0 To ipHost.AddressList.Length - 1
            If ipHost.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                strIP = ipHost.AddressList(i).ToString()
                Exit For
            End If
        Next

        ' Selections are cleared first, so a view the user declines below contributes no rows to
        ' the upload.
        gvDoorStatus.ClearSelection()
        gvOutputStatus.ClearSelection()

        'Door selection
        MsgResult = MsgBox(grdColDoorStatus(2) + ": " + msg1502, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If MsgResult = MsgBoxResult.Yes Then
            Me.gvDoorStatus.ClearColumnsFilter()
            gvDoorStatus.ExpandAllGroups()
            gvDoorStatus.SelectAll()
        End If

        'Output selection
        MsgResult = MsgBox(grdColOutputStatus(2) + ": " + msg1504, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If MsgResult = MsgBoxResult.Yes Then
            Me.gvOutputStatus.ClearColumnsFilter()
            gvOutputStatus.ExpandAllGroups()
            gvOutputStatus.SelectAll()
        End If

        Dim strComType As String
        Dim strCommand As String

        ' The alarm release runs before the output commands are uploaded.
        ReleaseFireAlarm()

        strComType = "OUTPUT_CONTROL"
        strCommand = CStr(0)
        ' Both calls use the same command type and value. Each view supplies its own current
        ' selection as the target rows.
        UploadOutputOperationCommandToDevice(gvDoorStatus, strComType, strCommand, "", "", "", False)
        UploadOutputOperationCommandToDevice(gvOutputStatus, strComType, strCommand, "", "", "", False)

        ' Clears the selections so a later operation does not reuse the fire-release targets.
        gvDoorStatus.ClearSelection()
        gvOutputStatus.ClearSelection()


        ' Shown modeless with this form as owner, so the user can keep working while the status
        ' window is open.
        newCommStatus = New CommunicationStatus
        newCommStatus.gSenderIPAddress = strIP
        newCommStatus.gCommunicationType = "FIRE_RELEASE"
        newCommStatus.gCommunicationTypeName = lbViewTitle.Text
        newCommStatus.Show(Me)

    End Sub

    ''' <summary>
    ''' Selects every row in the door grid in one step.
    ''' </summary>
    Private Sub btDrSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles btDrSelectAll.Click
        gvDoorStatus.SelectAll()
    End Sub

    ''' <summary>
    ''' Selects every row in the output grid in one step.
    ''' </summary>
    Private Sub btOuSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles btOuSelectAll.Click
        gvOutputStatus.SelectAll()
    End Sub


    '---------------------------------------------------------------
    'Save Grid Layout Region
    '---------------------------------------------------------------
    Private Sub SaveGridLayout()

        'Check
        Try

            ' MkDir throws when the folder already exists, and the empty Catch ignores that so the
            ' saves below can proceed.
            MkDir(Application.StartupPath + "\GridLayout")
        Catch
        End Try

        ' A grid with no data rows is skipped, so an empty grid never overwrites a layout file
        ' saved earlier. Only the door, input and output grids are saved.
        If gvDoorStatus.DataRowCount > 0 Then
            Try
                ' StoreAllOptions makes the saved XML include all view options, not only column
                ' layout.
                gvDoorStatus.OptionsLayout.StoreAllOptions = True
                ' Any save error is swallowed per grid, so one failing file does not stop the
                ' other two.
                gvDoorStatus.SaveLayoutToXml(Application.StartupPath + "\GridLayout\IxnoRio_grdDoorStatus.xml")
            Catch
            End Try
        End If

        If gvInputStatus.DataRowCount > 0 Then
            Try
                gvInputStatus.OptionsLayout.StoreAllOptions = True
                gvInputStatus.SaveLayoutToXml(Application.StartupPath + "\GridLayout\IxnoRio_grdInputStatus.xml")
            Catch
            End Try
        End If

        If gvOutputStatus.DataRowCount > 0 Then
            Try
                gvOutputStatus.OptionsLayout.StoreAllOptions = True
                gvOutputStatus.SaveLayoutToXml(Application.StartupPath + "\GridLayout\IxnoRio_grdOutputStatus.xml")
            Catch
            End Try
        End If

    End Sub

    '---------------------------------------------------------------
    'Communication and Device status Region
    '---------------------------------------------------------------
    Private Sub InitCommDeviceStatus(ByVal strSystemWorkID As String, ByVal strDeviceID As String)
        ' Resets the stored status of one device, or of all devices, to all-zero strings. The
        ' string lengths are 16, 8 and 4 characters, the same lengths as the placeholders
        ' CheckCommStatus uses for disconnected devices.
        Dim strSql As String

        strSql = "UPDATE Comm_Device_Status"
        strSql += " SET"
        strSql += "     ConnectionStatus = N'0',"
        strSql += "     CommunicationStatus = N'0',"
        strSql += "     CommActivated = N'0',"
        strSql += "     Log4Status = N'0000000000000000',"
        strSql += "     Log2Status = N'0000',"
        strSql += "     LogOutputStatus = N'00000000',"
        strSql += "     LogArmStatus = N'0000',"
        strSql += "     LogExpAEInput4Status1 = N'0000000000000000',"
        strSql += "     LogExpAEInput4Status2 = N'0000000000000000',"
        strSql += "     LogExpREOutputStatus1 = N'0000000000000000',"
        strSql += "     LogExpREOutputStatus2 = N'0000000000000000',"
        strSql += "     LogExpAEInput2Status1 = N'0000',"
        strSql += "     LogExpAEInput2Status2 = N'0000',"
        strSql += "     LogExpREInput2Status1 = N'0000',"
        strSql += "     LogExpREInput2Status2 = N'0000'"

        ' The WHERE clause is added only when both IDs are not "0". If either is "0", every row of
        ' Comm_Device_Status is reset.
        If strSystemWorkID <> "0" And strDeviceID <> "0" Then
            ' Single quotes are doubled so the IDs stay inside their N'...' literals.
            strSql += " WHERE SystemWorkID = N'" + Replace(strSystemWorkID, "'", "''") + "'" + " AND DeviceID = N'" + Replace(strDeviceID, "'", "''") + "'"
        End If

        cmdExcuteNonQuery(strSql)

    End Sub

    ''' <summary>
    ''' The timer is turned off while one polling pass runs, so no further tick fires until this one
    ''' finishes.
    ''' </summary>
    Private Sub tmrCommAndDeviceStatus_Tick(sender As System.Object, e As System.EventArgs) Handles tmrCommAndDeviceStatus.Tick
        tmrCommAndDeviceStatus.Enabled = False
        CheckCommStatus()
        tmrCommAndDeviceStatus.Enabled = True

    End Sub

    ''' <summary>
    ''' One polling pass. It first checks whether the row count changed and, if so, rebuilds the
    ''' lists and clears the caches. It then reads every device row and calls the display routines
    ''' only for status strings that differ from the cached copy. Finally it stores the new strings
    ''' for the next comparison.
    ''' </summary>
    Private Sub CheckCommStatus()
        Dim sqlSelect As String = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"
        Dim sqlCount As String = "SELECT COUNT(*) AS DEVICECOUNT FROM Comm_Device_Status"

        Dim drSelect As OleDbDataReader
        Dim deviceCount As Integer = 0

        Dim iSystemWorkId As Integer
        Dim iDeviceID As Integer

        Dim strSystemWorkId As String
        Dim strDeviceID As String
        Dim strDeviceName As String
        Dim strDeviceIP As String
        Dim strDeviceType As String
        Dim strConnectionStatus As String
        Dim strCommunicationStatus As String
        Dim strCommActivated As String
        Dim strLogMainInput4Status As String
        Dim strLogMainInput2Status As String
        Dim strLogMainOutputStatus As String
        Dim strLogMainArmStatus As String
        Dim strLogExp1AEInput4Status As String
        Dim strLogExp2AEInput4Status As String
        Dim strLogExp1AEInput2Status As String
        Dim strLogExp2AEInput2Status As String
        Dim strLogExp1REOutputStatus As String
        Dim strLogExp2REOutputStatus As String
        Dim strLogExp1REInput2Status As String
        Dim strLogExp2REInput2Status As String

        'New Devices Register
        drSelect = cmdExcuteReader(sqlCount)
        If drSelect IsNot Nothing Then
            While drSelect.Read
                deviceCount = CInt(drSelect.Item("DEVICECOUNT").ToString())
            End While
            drSelect.Close()
        End If
        drSelect = Nothing

        ' A count of 0 never triggers a rebuild. For example, with mDeviceCount 12 and deviceCount
        ' 13, the door, input and output lists are rebuilt, the caches are cleared and
        ' mDeviceCount becomes 13.
        If (deviceCount <> mDeviceCount) And (deviceCount <> 0) Then
            ShowDoorList()
            ShowInputDeviceList()
            ShowOutputDeviceList()

            ' ReDim without Preserve discards every cached string, so on this same pass any
            ' freshly read status that differs from a cleared entry is redrawn. The bounds allow
            ' SystemWorkID 0 to 100 and DeviceID 0 to 255; IDs outside that range cannot be
            ' indexed.
            ReDim arConnectionStatus(100, 255)
            ReDim arCommunicationStatus(100, 255)
            ReDim arCommActivated(100, 255)
            ReDim arLogMainInput4Status(100, 255)
            ReDim arLogMainInput2Status(100, 255)
            ReDim arLogMainOutputStatus(100, 255)
            ReDim arLogMainArmStatus(100, 255)
            ReDim arLogExpAEInput4Status1(100, 255)
            ReDim arLogExpAEInput4Status2(100, 255)
            ReDim arLogExpAEInput2Status1(100, 255)
            ReDim arLogExpAEInput2Status2(100, 255)
            ReDim arLogExpREOutputStatus1(100, 255)
            ReDim arLogExpREOutputStatus2(100, 255)
            ReDim arLogExpREInput2Status1(100, 255)
            ReDim arLogExpREInput2Status2(100, 255)

            mDeviceCount = deviceCount
        End If

        With gDatabaseConnection
            drSelect = cmdExcuteReader(sqlSelect)

            If drSelect IsNot Nothing Then
                While drSelect.Read

                    ' Each ID is read twice: as an Integer for indexing the cache arrays, and as a
                    ' String for the display calls.
                    iSystemWorkId = CInt(drSelect("SystemWorkID"))
                    iDeviceID = CInt(drSelect("DeviceID"))

                    strSystemWorkId = CStr(drSelect("SystemWorkID").ToString())
                    strDeviceID = CStr(drSelect("DeviceID").ToString())
                    strDeviceName = CStr(drSelect("DeviceName").ToString())
                    strDeviceIP = CStr(drSelect("DeviceIP").ToString())
                    strDeviceType = CStr(drSelect("DeviceType").ToString())
                    strConnectionStatus = CStr(drSelect("ConnectionStatus").ToString())
                    strCommunicationStatus = CStr(drSelect("CommunicationStatus").ToString())
                    strCommActivated = CStr(drSelect("CommActivated").ToString())

                    strLogMainInput4Status = CStr(drSelect("Log4Status").ToString())
                    strLogMainInput2Status = CStr(drSelect("Log2Status").ToString())
                    strLogMainOutputStatus = CStr(drSelect("LogOutputStatus").ToString())
                    strLogMainArmStatus = CStr(drSelect("LogArmStatus").ToString())

                    strLogExp1AEInput4Status = CStr(drSelect("LogExpAEInput4Status1").ToString())
                    strLogExp2AEInput4Status = CStr(drSelect("LogExpAEInput4Status2").ToString())
                    strLogExp1AEInput2Status = CStr(drSelect("LogExpAEInput2Status1").ToString())
                    strLogExp2AEInput2Status = CStr(drSelect("LogExpAEInput2Status2").ToString())

                    strLogExp1REOutputStatus = CStr(drSelect("LogExpREOutputStatus1").ToString())
                    strLogExp2REOutputStatus = CStr(drSelect("LogExpREOutputStatus2").ToString())

                    strLogExp1REInput2Status = CStr(drSelect("LogExpREInput2Status1").ToString())
                    strLogExp2REInput2Status = CStr(drSelect("LogExpREInput2Status2").ToString())

                    ' For a disconnected device (ConnectionStatus "0"), the stored log strings are
                    ' replaced with same-length strings of 'a'. These differ from the zero-filled
                    ' values written by InitCommDeviceStatus, so the display routines see one
                    ' fixed value for any disconnected device.
                    If strConnectionStatus = "0" Then
                        strLogMainInput4Status = "aaaaaaaaaaaaaaaa"
                        strLogMainInput2Status = "aaaa"
                        strLogMainOutputStatus = "aaaaaaaa"
                        strLogMainArmStatus = "aaaa"
                        strLogExp1AEInput4Status = "aaaaaaaaaaaaaaaa"
                        strLogExp2AEInput4Status = "aaaaaaaaaaaaaaaa"
                        strLogExp1AEInput2Status = "aaaa"
                        strLogExp2AEInput2Status = "aaaa"
                        strLogExp1REOutputStatus = "aaaaaaaaaaaaaaaa"
                        strLogExp2REOutputStatus = "aaaaaaaaaaaaaaaa"
                        strLogExp1REInput2Status = "aaaa"
                        strLogExp2REInput2Status = "aaaa"

                    End If

                    ' Communication display changes when any of the three connection fields
                    ' differs from the cached copy.
                    If arConnectionStatus(iSystemWorkId, iDeviceID) <> strConnectionStatus _
                      Or arCommunicationStatus(iSystemWorkId, iDeviceID) <> strCommunicationStatus _
                      Or arCommActivated(iSystemWorkId, iDeviceID) <> strCommActivated Then
                        DisplayCommStatus(strSystemWorkId, strDeviceID, strConnectionStatus, strCommunicationStatus, strCommActivated)
                    End If

                    ' Door rows depend on the main 4-input, main output, arm and both RE output
                    ' strings, so a change in any of the five redraws the door status.
                    If arLogMainInput4Status(iSystemWorkId, iDeviceID) <> strLogMainInput4Status _
                      Or arLogMainOutputStatus(iSystemWorkId, iDeviceID) <> strLogMainOutputStatus _
                      Or arLogMainArmStatus(iSystemWorkId, iDeviceID) <> strLogMainArmStatus _
                      Or arLogExpREOutputStatus1(iSystemWorkId, iDeviceID) <> strLogExp1REOutputStatus _
                      Or arLogExpREOutputStatus2(iSystemWorkId, iDeviceID) <> strLogExp2REOutputStatus Then

                        DisplayDoorStatus(strSystemWorkId, strDeviceID, strLogMainInput4Status,
                                          strLogMainOutputStatus, strLogMainArmStatus, strLogExp1REOutputStatus, strLogExp2REOutputStatus)
                    End If

                    ' Both input checks pass the 4-input and 2-input strings together. When both
                    ' changed, DisplayInputStatus runs twice with the same arguments.
                    If arLogMainInput4Status(iSystemWorkId, iDeviceID) <> strLogMainInput4Status Then
                        DisplayInputStatus(strSystemWorkId, strDeviceID, strLogMainInput4Status, strLogMainInput2Status)
                    End If

                    If arLogMainInput2Status(iSystemWorkId, iDeviceID) <> strLogMainInput2Status Then
                        DisplayInputStatus(strSystemWorkId, strDeviceID, strLogMainInput4Status, strLogMainInput2Status)
                    End If

                    If arLogMainOutputStatus(iSystemWorkId, iDeviceID) <> strLogMainOutputStatus Then
                        DisplayOutputStatus(strSystemWorkId, strDeviceID, strLogMainOutputStatus)
                    End If


                    ' The six expansion-input calls differ only in their arguments. AE columns
                    ' pass "0" and RE columns pass "1"; suffix 1 passes "0" and suffix 2 passes
                    ' "1"; 4-input columns pass "10" and 2-input columns pass "20".
                    If arLogExpAEInput4Status1(iSystemWorkId, iDeviceID) <> strLogExp1AEInput4Status Then
                        DisplayExpansionInputStatus(strSystemWorkId, strDeviceID, "0", "0", "10", strLogExp1AEInput4Status)
                    End If

                    If arLogExpAEInput4Status2(iSystemWorkId, iDeviceID) <> strLogExp2AEInput4Status Then
                        DisplayExpansionInputStatus(strSystemWorkId, strDeviceID, "0", "1", "10", strLogExp2AEInput4Status)
                    End If

                    If arLogExpAEInput2Status1(iSystemWorkId, iDeviceID) <> strLogExp1AEInput2Status Then
                        DisplayExpansionInputStatus(strSystemWorkId, strDeviceID, "0", "0", "20", strLogExp1AEInput2Status)
                    End If

                    If arLogExpAEInput2Status2(iSystemWorkId, iDeviceID) <> strLogExp2AEInput2Status Then
                        DisplayExpansionInputStatus(strSystemWorkId, strDeviceID, "0", "1", "20", strLogExp2AEInput2Status)
                    End If

                    ' The expansion-output calls pass "1" with "0" or "1" by column suffix and
                    ' take only the matching RE output string.
                    If arLogExpREOutputStatus1(iSystemWorkId, iDeviceID) <> strLogExp1REOutputStatus Then
                        DisplayExpansionOutputStatus(strSystemWorkId, strDeviceID, "1", "0", strLogExp1REOutputStatus)
                    End If

                    If arLogExpREOutputStatus2(iSystemWorkId, iDeviceID) <> strLogExp2REOutputStatus Then
                        DisplayExpansionOutputStatus(strSystemWorkId, strDeviceID, "1", "1", strLogExp2REOutputStatus)
                    End If

                    If arLogExpREInput2Status1(iSystemWorkId, iDeviceID) <> strLogExp1REInput2Status Then
                        DisplayExpansionInputStatus(strSystemWorkId, strDeviceID, "1", "0", "20", strLogExp1REInput2Status)
                    End If

                    If arLogExpREInput2Status2(iSystemWorkId, iDeviceID) <> strLogExp2REInput2Status Then
                        DisplayExpansionInputStatus(strSystemWorkId, strDeviceID, "1", "1", "20", strLogExp2REInput2Status)
                    End If

                    ' The cache is updated only after all comparisons, so each comparison above
                    ' sees the value from the previous pass.
                    arConnectionStatus(iSystemWorkId, iDeviceID) = strConnectionStatus
                    arCommunicationStatus(iSystemWorkId, iDeviceID) = strCommunicationStatus
                    arCommActivated(iSystemWorkId, iDeviceID) = strCommActivated
                    arLogMainInput4Status(iSystemWorkId, iDeviceID) = strLogMainInput4Status
                    arLogMainInput2Status(iSystemWorkId, iDeviceID) = strLogMainInput2Status
                    arLogMainOutputStatus(iSystemWorkId, iDeviceID) = strLogMainOutputStatus
                    arLogMainArmStatus(iSystemWorkId, iDeviceID) = strLogMainArmStatus
                    arLogExpAEInput4Status1(iSystemWorkId, iDeviceID) = strLogExp1AEInput4Status
                    arLogExpAEInput4Status2(iSystemWorkId, iDeviceID) = strLogExp2AEInput4Status
                    arLogExpAEInput2Status1(iSystemWorkId, iDeviceID) = strLogExp1AEInput2Status
                    arLogExpAEInput2Status2(iSystemWorkId, iDeviceID) = strLogExp2AEInput2Status
                    arLogExpREOutputStatus1(iSystemWorkId, iDeviceID) = strLogExp1REOutputStatus
                    arLogExpREOutputStatus2(iSystemWorkId, iDeviceID) = strLogExp2REOutputStatus
                    arLogExpREInput2Status1(iSystemWorkId, iDeviceID) = strLogExp1REInput2Status
                    arLogExpREInput2Status2(iSystemWorkId, iDeviceID) = strLogExp2REInput2Status


                End While
                ' The reader is closed after the last row so the next command on the connection
                ' can run.
                drSelect.Close()
            End If

            drSelect = Nothing
        End With
    End Sub

End Class
