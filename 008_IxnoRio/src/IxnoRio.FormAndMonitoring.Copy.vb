' ********************************************************************************************************
' Device Name      : IxnoRio.vb
' Module Name      : IxnoRio
' Date Created     : 31/03/2011
' Date Changed	   : 
'
' Description      : Device Monitoring form
'
' Related Document : 
' ********************************************************************************************************
Imports System.IO
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports DevExpress.UserSkins
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports System.Net
Imports System.Net.Sockets
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports CyteTecon

Partial Public Class IxnoRio
    Inherits XtraForm

#Region "Language Setting"
    ''' <summary>
    ''' Reads the language XML file from the application folder and walks every table and row,
    ''' filling captions, grid column titles and message texts by column name. Tables with other
    ''' names are skipped, and a later row in the same table overwrites what an earlier row set. A
    ''' column missing from a matched table makes the DataRow indexer throw, so each listed name
    ''' must exist in the XML.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strFileName As String = "" 'Specific language xml filename
        Dim dsViewLanguage As New DataSet 'Contain specific language
        Dim dtLanguage As New DataTable 'Contain Language used in this form only
        Dim i As Integer = 0

        '  Read the Language xml file 
        strFileName = Application.StartupPath & "/" & strLanguageFile
        ' The file path is the startup folder plus the passed file name, so strLanguageFile must
        ' be a path relative to the application folder.
        dsViewLanguage = XmlHelper.ReadXMLFile(strFileName)

        Cursor.Current = Cursors.WaitCursor
        Dim drLanguage As DataRow
        ' The DataTable created above is only a placeholder. The loop variable is reassigned to
        ' each table in the DataSet in turn.
        For Each dtLanguage In dsViewLanguage.Tables
            For Each drLanguage In dtLanguage.Rows
                If dtLanguage.TableName = "DeviceMonitoringControlForm" Then
                    ' BeginUpdate and EndUpdate bracket the caption changes so the layout is
                    ' recalculated once after all texts are set, not once per control.
                    LayoutControlView.BeginUpdate()
                    lbViewTitle.Text = CStr(drLanguage("lbViewTitle").ToString).Trim
                    lkExit.Text = CStr(drLanguage("lkExit").ToString).Trim
                    lkLogout.Text = CStr(drLanguage("lkLogout").ToString).Trim
                    lkDataRefresh.Text = CStr(drLanguage("lkDataRefresh").ToString).Trim
                    grpDoorStatus.Text = CStr(drLanguage("grpDoorStatus").ToString).Trim
                    grpOutputStatus.Text = CStr(drLanguage("grpOutputStatus").ToString).Trim
                    grpInputStatus.Text = CStr(drLanguage("grpInputStatus").ToString).Trim
                    btDoorLock.Text = CStr(drLanguage("btDoorLock").ToString).Trim
                    btDoorUnlock.Text = CStr(drLanguage("btDoorUnlock").ToString).Trim
                    btDoorUnlock5Sec.Text = CStr(drLanguage("btDoorUnlock5Sec").ToString).Trim
                    btDoorUnlock1Min.Text = CStr(drLanguage("btDoorUnlock1Min").ToString).Trim
                    btDoorModeNormal.Text = CStr(drLanguage("btDoorNormal").ToString).Trim
                    btDoorModeClosure.Text = CStr(drLanguage("btDoorClosure").ToString).Trim
                    btDoorArm.Text = CStr(drLanguage("btDoorArm").ToString).Trim
                    btDoorDisarm.Text = CStr(drLanguage("btDoorDisarm").ToString).Trim
                    btOutputOFF.Text = CStr(drLanguage("btOutputOFF").ToString).Trim
                    btOutputON.Text = CStr(drLanguage("btOutputON").ToString).Trim
                    btOutputModeNormal.Text = CStr(drLanguage("btOutputModeNormal").ToString).Trim
                    btOutputModeClosure.Text = CStr(drLanguage("btOutputModeClosure").ToString).Trim
                    btInputModeClosure.Text = CStr(drLanguage("btInputModeClosure").ToString).Trim
                    btInputModeNormal.Text = CStr(drLanguage("btInputModeNormal").ToString).Trim
                    btFireRelease.Text = CStr(drLanguage("btFireRelease").ToString).Trim
                    btDrSelectAll.Text = CStr(drLanguage("btDrSelectAll").ToString).Trim
                    btOuSelectAll.Text = CStr(drLanguage("btOuSelectAll").ToString).Trim
                    LayoutControlView.EndUpdate()

                    ' The grid column titles go into fixed-index arrays rather than onto grid
                    ' columns. Index 2 of the door and output arrays is later used as the prefix
                    ' of the fire-release confirmation prompts.
                    grdColCommunicationStatus(0) = CStr(drLanguage("grd0100").ToString).Trim
                    grdColCommunicationStatus(1) = CStr(drLanguage("grd0101").ToString).Trim
                    grdColCommunicationStatus(2) = CStr(drLanguage("grd0102").ToString).Trim
                    grdColCommunicationStatus(3) = CStr(drLanguage("grd0103").ToString).Trim
                    grdColCommunicationStatus(4) = CStr(drLanguage("grd0104").ToString).Trim
                    grdColCommunicationStatus(5) = CStr(drLanguage("grd0105").ToString).Trim
                    grdColCommunicationStatus(6) = CStr(drLanguage("grd0106").ToString).Trim
                    grdColCommunicationStatus(7) = CStr(drLanguage("grd0107").ToString).Trim
                    grdColCommunicationStatus(8) = CStr(drLanguage("grd0108").ToString).Trim
                    grdColCommunicationStatus(9) = CStr(drLanguage("grd0109").ToString).Trim

                    grdColDoorStatus(0) = CStr(drLanguage("grd0200").ToString).Trim
                    grdColDoorStatus(1) = CStr(drLanguage("grd0201").ToString).Trim
                    grdColDoorStatus(2) = CStr(drLanguage("grd0202").ToString).Trim
                    grdColDoorStatus(3) = CStr(drLanguage("grd0203").ToString).Trim
                    grdColDoorStatus(4) = CStr(drLanguage("grd0204").ToString).Trim
                    grdColDoorStatus(5) = CStr(drLanguage("grd0205").ToString).Trim
                    grdColDoorStatus(6) = CStr(drLanguage("grd0206").ToString).Trim

                    grdColInputStatus(0) = CStr(drLanguage("grd0300").ToString).Trim
                    grdColInputStatus(1) = CStr(drLanguage("grd0301").ToString).Trim
                    grdColInputStatus(2) = CStr(drLanguage("grd0302").ToString).Trim
                    grdColInputStatus(3) = CStr(drLanguage("grd0303").ToString).Trim
                    grdColInputStatus(4) = CStr(drLanguage("grd0304").ToString).Trim

                    grdColOutputStatus(0) = CStr(drLanguage("grd0400").ToString).Trim
                    grdColOutputStatus(1) = CStr(drLanguage("grd0401").ToString).Trim
                    grdColOutputStatus(2) = CStr(drLanguage("grd0402").ToString).Trim
                    grdColOutputStatus(3) = CStr(drLanguage("grd0403").ToString).Trim
                    grdColOutputStatus(4) = CStr(drLanguage("grd0404").ToString).Trim

                    ' These item texts are stored in form-level fields for use by other members of
                    ' the form. Nothing in this method displays them.
                    itm0150 = CStr(drLanguage("itm0150").ToString).Trim
                    itm0151 = CStr(drLanguage("itm0151").ToString).Trim
                    itm0152 = CStr(drLanguage("itm0152").ToString).Trim
                    itm0153 = CStr(drLanguage("itm0153").ToString).Trim
                    itm0160 = CStr(drLanguage("itm0160").ToString).Trim
                    itm0161 = CStr(drLanguage("itm0161").ToString).Trim
                    itm0162 = CStr(drLanguage("itm0162").ToString).Trim
                    itm0163 = CStr(drLanguage("itm0163").ToString).Trim
                    itm0167 = CStr(drLanguage("itm0167").ToString).Trim
                    itm0168 = CStr(drLanguage("itm0168").ToString).Trim
                    itm0200 = CStr(drLanguage("itm0200").ToString).Trim
                    itm0201 = CStr(drLanguage("itm0201").ToString).Trim
                    itm0250 = CStr(drLanguage("itm0250").ToString).Trim
                    itm0251 = CStr(drLanguage("itm0251").ToString).Trim
                    itm0252 = CStr(drLanguage("itm0252").ToString).Trim
                    itm0253 = CStr(drLanguage("itm0253").ToString).Trim
                    itm0259 = CStr(drLanguage("itm0259").ToString).Trim
                    itm0260 = CStr(drLanguage("itm0260").ToString).Trim
                    itm0261 = CStr(drLanguage("itm0261").ToString).Trim
                    itm0262 = CStr(drLanguage("itm0262").ToString).Trim
                    itm0263 = CStr(drLanguage("itm0263").ToString).Trim
                    itm3001 = CStr(drLanguage("itm3001").ToString).Trim
                    itm3002 = CStr(drLanguage("itm3002").ToString).Trim
                ElseIf dtLanguage.TableName = "commonMessage" Then
                    msgUserPermissionDeny = CStr(drLanguage("msgUserPermissionDeny").ToString).Trim
                    msg0603 = CStr(drLanguage("msg0603").ToString).Trim
                    ' msg0603 is assigned on the line above from the same row, so the label joins
                    ' the multi-select text and msg0603 with a single space.
                    lblMultiSelection.Text = CStr(drLanguage("msgSelectMultiple").ToString).Trim & " " & msg0603
                ElseIf dtLanguage.TableName = "CommonItem" Then
                    ' Common item texts are shared labels read from the CommonItem table. They are
                    ' kept only in fields and are not applied to any control here.
                    itmuc00 = CStr(drLanguage("itmuc00").ToString).Trim
                    itmuc01 = CStr(drLanguage("itmuc01").ToString).Trim
                    itmuc02 = CStr(drLanguage("itmuc02").ToString).Trim
                    itmuc03 = CStr(drLanguage("itmuc03").ToString).Trim
                    itmuc10 = CStr(drLanguage("itmuc10").ToString).Trim
                    itmuc11 = CStr(drLanguage("itmuc11").ToString).Trim
                    itmuc20 = CStr(drLanguage("itmuc20").ToString).Trim
                    itmucom0 = CStr(drLanguage("itmucom0").ToString).Trim
                    itmucom1 = CStr(drLanguage("itmucom1").ToString).Trim
                    itmucom2 = CStr(drLanguage("itmucom2").ToString).Trim
                    itmucim0 = CStr(drLanguage("itmucim0").ToString).Trim
                    itmucim1 = CStr(drLanguage("itmucim1").ToString).Trim
                    itmucim2 = CStr(drLanguage("itmucim2").ToString).Trim
                    itmSec = CStr(drLanguage("itmSec").ToString).Trim
                ElseIf dtLanguage.TableName = "SetupFormItem" Then
                    itm1003 = CStr(drLanguage("itm1003").ToString).Trim
                    itm0031 = CStr(drLanguage("itm0031").ToString).Trim
                    itm0032 = CStr(drLanguage("itm0032").ToString).Trim
                    itm0033 = CStr(drLanguage("itm0033").ToString).Trim
                    itm0034 = CStr(drLanguage("itm0034").ToString).Trim
                    itm0035 = CStr(drLanguage("itm0035").ToString).Trim
                    itm0036 = CStr(drLanguage("itm0036").ToString).Trim
                    itm0037 = CStr(drLanguage("itm0037").ToString).Trim
                    itm0038 = CStr(drLanguage("itm0038").ToString).Trim
                    itm0051 = CStr(drLanguage("itm0051").ToString).Trim
                    itm0052 = CStr(drLanguage("itm0052").ToString).Trim
                    itm0053 = CStr(drLanguage("itm0053").ToString).Trim
                ElseIf dtLanguage.TableName = "DeviceMonitoringControlMessage" Then
                    ' msg0001 and msg0002 are the exit and logout confirmation prompts. msg1502
                    ' and msg1504 are used in the fire-release confirmations.
                    msg0001 = CStr(drLanguage("msg0001").ToString).Trim
                    msg0002 = CStr(drLanguage("msg0002").ToString).Trim
                    msg0601 = CStr(drLanguage("msg0601").ToString).Trim
                    msg0602 = CStr(drLanguage("msg0602").ToString).Trim
                    msg1501 = CStr(drLanguage("msg1501").ToString).Trim
                    msg1502 = CStr(drLanguage("msg1502").ToString).Trim
                    msg1503 = CStr(drLanguage("msg1503").ToString).Trim
                    msg1504 = CStr(drLanguage("msg1504").ToString).Trim
                    msg1505 = CStr(drLanguage("msg1505").ToString).Trim
                    msg1506 = CStr(drLanguage("msg1506").ToString).Trim
                    msg1601 = CStr(drLanguage("msg1601").ToString).Trim
                    msg1602 = CStr(drLanguage("msg1602").ToString).Trim
                End If
            Next
        Next

        ' The wait cursor set before the loop is restored only when the loop finishes normally.
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Form/Control Event"
    ''' <summary>
    ''' Shutdown sequence: the grid layouts are saved while the grids still hold rows, a Logout
    ''' entry is written, and then the database connection is closed. The log entry has to be
    ''' written before the disconnect.
    ''' </summary>
    Private Sub IxnoRio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        SaveGridLayout()
        'Save Logout Log
        LogManagement.SaveConnectionLog(Common.gLoginID, lbViewTitle.Text, "Logout", "")
        'Close Database
        DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Startup runs in this order: log in (automatically or through a dialog), load the language,
    ''' connect to the database, check permission 4, load the account authority list, build the four
    ''' lists, start the status timer, write the Login log entry, and maximize.
    ''' </summary>
    Private Sub IxnoRio_Load(ByVal sender As Object, ByVal e As EventArgs)
        BonusSkins.Register()
        Text = "Device Monitoring & Control :: VantagePoint"

        Dim strLoginName As String = Nothing
        Dim strLoginPassword As String = Nothing
        Dim bolAutoLogin As Boolean = False

        'If user entry apllication directly(Not via MainForm->Login), automatically write login ID/password to Common.gLoginID and Common.gLoginPassword
        'Then, load languagexml based on Common.gLoginID
        Try
            ' With no command-line arguments, reading index 0 throws, and the Catch below shows
            ' the interactive login dialog instead. With a name and a password, the automatic
            ' login path is taken.
            strLoginName = My.Application.CommandLineArgs(0)
            strLoginPassword = My.Application.CommandLineArgs(1)
            Dim frmLogin As New Login
            ' The login form is shown and then immediately hidden, so AutoLogin runs on a loaded
            ' form that the user never sees.
            frmLogin.Show()
            frmLogin.Visible = False
            bolAutoLogin = frmLogin.AutoLogin(strLoginName, strLoginPassword)
            If bolAutoLogin = False Then
                ' The language is loaded here only so that msgUserPermissionDeny holds text before
                ' the denial box appears. End then stops the process without running the rest of
                ' Load.
                LoadLanguageXml(Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation)
                End
            End If
        Catch ex As Exception
            ' Any exception in the automatic-login block, including a missing second argument,
            ' falls back to the modal login dialog owned by this form.
            Dim frmLogin As New Login
            frmLogin.ShowDialog(Me)
        End Try

        ' The language is loaded after the login step, so it uses whatever Common.gLanguage holds
        ' once login has completed.
        LoadLanguageXml(Common.gLanguage)

        ' connect database
        DatabaseHelper.ConnectDatabase()

        'authorize permission
        If CommonFunctions.CheckUserAccountPermissioin(Common.gLoginID, 4) = False Then
            ' The connection is closed explicitly before End, because End terminates at once and
            ' the FormClosing cleanup does not get a chance to run.
            DatabaseHelper.DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation)
            End
        End If

        ' The authority list is refreshed for the logged-in user before the lists are built, and
        ' the same call repeats on every manual refresh.
        UserAdministrativeAuthority.UserAccountAuthorityList(Common.gLoginID)

        ' The lists are filled before the timer is enabled, so the first tick compares device
        ' states against grids that already have their rows.
        ShowCommList()
        ShowDoorList()
        ShowInputDeviceList()
        ShowOutputDeviceList()
        tmrCommAndDeviceStatus.Enabled = True

        'Save Login Log
        LogManagement.SaveConnectionLog(Common.gLoginID, lbViewTitle.Text, "Login", "")

        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub IxnoRio_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    End Sub

    ''' <summary>
    ''' A manual refresh repeats the startup list-building sequence and then calls SetCommRefresh.
    ''' The status caches are not cleared here, so CheckCommStatus still redraws only rows whose
    ''' stored strings change.
    ''' </summary>
    Private Sub lkDataRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkDataRefresh.Click
        UserAdministrativeAuthority.UserAccountAuthorityList(Common.gLoginID)
        ShowCommList()
        ShowDoorList()
        ShowInputDeviceList()
        ShowOutputDeviceList()
        SetCommRefresh()
    End Sub

    ''' <summary>
    ''' Only a Yes answer opens the login dialog, and it opens modally over this form, which stays
    ''' open underneath.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mbResult As MsgBoxResult
        mbResult = MsgBox(msg0002, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "")
        If mbResult = MsgBoxResult.Yes Then
            Dim frmLogin As New Login
            frmLogin.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' On Yes the layouts are saved before Close. The FormClosing handler also calls
    ''' SaveGridLayout, so the layout files are written again during closing if that handler is
    ''' attached.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mbResult As MsgBoxResult
        mbResult = MsgBox(msg0001, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "")
        If mbResult = MsgBoxResult.Yes Then
            SaveGridLayout()
            Me.Close()
        End If
    End Sub

    Private Sub cbPauseMonitoring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Fire release: find the local IPv4 address, optionally select every door and output row,
    ''' record the release through ReleaseFireAlarm, send OUTPUT_CONTROL for the selected rows of
    ''' both grids, clear the selections, and open a status window tagged FIRE_RELEASE.
    ''' </summary>
    Private Sub btFireRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFireRelease.Click
        Dim mbResult As MsgBoxResult
        Dim strIPAddress As String = ""
        Dim frmCS As CommunicationStatus
        Dim i As Integer

        ' Get ip address
        Cursor.Current = Cursors.WaitCursor
        ' The first address whose family is InterNetwork (IPv4) is taken. If the host has only
        ' IPv6 addresses, strIPAddress stays empty and is passed on as an empty string.
        Dim ipHostInfo As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
        For i = 0 To ipHostInfo.AddressList.Length - 1
            If ipHostInfo.AddressList(i).AddressFamily = AddressFamily.InterNetwork Then
                strIPAddress = ipHostInfo.AddressList(i).ToString()
                Exit For
            End If
        Next

        ' The selections are cleared first. If the user answers No to a prompt, that grid keeps an
        ' empty selection instead of any rows picked earlier.
        gvDoorStatus.ClearSelection()
        gvOutputStatus.ClearSelection()

        mbResult = MsgBox(grdColDoorStatus(2) & ": " & msg1502, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "")
        If mbResult = MsgBoxResult.Yes Then
            ' Filters are removed and groups expanded before SelectAll, so rows hidden by a filter
            ' or inside a collapsed group also become part of the selection.
            gvDoorStatus.ClearColumnsFilter()
            gvDoorStatus.ExpandAllGroups()
            gvDoorStatus.SelectAll()
        End If

        mbResult = MsgBox(grdColOutputStatus(2) & ": " & msg1504, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "")
        If mbResult = MsgBoxResult.Yes Then
            gvOutputStatus.ClearColumnsFilter()
            gvOutputStatus.ExpandAllGroups()
            gvOutputStatus.SelectAll()
        End If

        ' update and add log to 'Release_Fire_Alarm'
        ReleaseFireAlarm()

        ' upload to device too.
        UploadOutputOperationCommandToDevice(gvDoorStatus, "OUTPUT_CONTROL", 0, "", "", "", False)
        ' The same command with value 0 and empty optional strings goes to the door grid first and
        ' then to the output grid. Each call is given its own grid view as the row source.
        UploadOutputOperationCommandToDevice(gvOutputStatus, "OUTPUT_CONTROL", 0, "", "", "", False)

        'close selection
        gvDoorStatus.ClearSelection()
        ' Clearing both selections afterwards means a later manual command does not silently reuse
        ' the fire-release selection.
        gvOutputStatus.ClearSelection()

        ' Show detail communication status in detail
        frmCS = New CommunicationStatus
        ' The status window receives the sender address and the FIRE_RELEASE type before Show. It
        ' is modeless with this form as owner, so this handler returns without waiting for it.
        frmCS.gSenderIPAddress = strIPAddress
        frmCS.gCommunicationType = "FIRE_RELEASE"
        frmCS.gCommunicationTypeName = lbViewTitle.Text
        frmCS.Show(Me)
    End Sub

    Private Sub btDrSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDrSelectAll.Click
        ' Selects every row in the door grid's current view, as a shortcut before a door command
        ' is issued.
        gvDoorStatus.SelectAll()
    End Sub

    Private Sub btOuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOuSelectAll.Click
        gvOutputStatus.SelectAll()
    End Sub

    ''' <summary>
    ''' Writes each grid's layout to its own XML file under GridLayout in the startup folder. Every
    ''' failure is swallowed, so closing never stops because a layout could not be written.
    ''' </summary>
    Private Sub SaveGridLayout()
        Try
            ' MkDir throws when the folder already exists. The empty Catch turns that into a
            ' no-op, so only the first run actually creates the folder.
            MkDir(Application.StartupPath & "\GridLayout")
        Catch
        End Try

        ' A grid is saved only when it has data rows. An empty grid therefore leaves the layout
        ' file from an earlier session untouched instead of overwriting it.
        If gvDoorStatus.DataRowCount > 0 Then
            Try
                ' StoreAllOptions is set just before each save so that the XML holds every layout
                ' option, not only the default subset.
                gvDoorStatus.OptionsLayout.StoreAllOptions = True
                gvDoorStatus.SaveLayoutToXml(Application.StartupPath & "\GridLayout\IxnoRio_grdDoorStatus.xml")
            Catch
            End Try
        End If

        If gvInputStatus.DataRowCount > 0 Then
            Try
                gvInputStatus.OptionsLayout.StoreAllOptions = True
                gvInputStatus.SaveLayoutToXml(Application.StartupPath & "\GridLayout\IxnoRio_grdInputStatus.xml")
            Catch
            End Try
        End If

        If gvOutputStatus.DataRowCount > 0 Then
            Try
                gvOutputStatus.OptionsLayout.StoreAllOptions = True
                gvOutputStatus.SaveLayoutToXml(Application.StartupPath & "\GridLayout\IxnoRio_grdOutputStatus.xml")
            Catch
            End Try
        End If
    End Sub

#End Region

#Region "Monitoring"
    ''' <summary>
    ''' Resets every status column of Comm_Device_Status to zero strings. The string lengths (16, 4,
    ''' 8 and 4 characters) match the status strings CheckCommStatus reads, so the zeros fill each
    ''' position of each field.
    ''' </summary>
    Private Sub InitCommDeviceStatus(ByVal strSystemWorkID As String, ByVal strDeviceID As String)
        Dim strQuery As String = ""
        strQuery = "UPDATE Comm_Device_Status" & _
                   " SET" & _
                   "     ConnectionStatus = N'0'," & _
                   "     CommunicationStatus = N'0'," & _
                   "     CommActivated = N'0'," & _
                   "     Log4Status = N'0000000000000000'," & _
                   "     Log2Status = N'0000'," & _
                   "     LogOutputStatus = N'00000000'," & _
                   "     LogArmStatus = N'0000'," & _
                   "     LogExpAEInput4Status1 = N'0000000000000000'," & _
                   "     LogExpAEInput4Status2 = N'0000000000000000'," & _
                   "     LogExpREOutputStatus1 = N'0000000000000000'," & _
                   "     LogExpREOutputStatus2 = N'0000000000000000'," & _
                   "     LogExpAEInput2Status1 = N'0000'," & _
                   "     LogExpAEInput2Status2 = N'0000'," & _
                   "     LogExpREInput2Status1 = N'0000'," & _
                   "     LogExpREInput2Status2 = N'0000'"
        ' The WHERE clause is added only when both IDs differ from "0". For example, ("3", "0") or
        ' ("0", "0") resets every row in the table, while ("3", "7") resets only that device.
        If strSystemWorkID <> "0" And strDeviceID <> "0" Then
            ' Single quotes inside the IDs are doubled so that the values stay inside the N'...'
            ' literals.
            strQuery = strQuery & " WHERE SystemWorkID = N'" & Replace(strSystemWorkID, "'", "''") & "'" & _
                               " AND DeviceID = N'" & Replace(strDeviceID, "'", "''") & "'"
        End If
        DatabaseHelper.cmdExcuteNonQuery(strQuery)
    End Sub

    ''' <summary>
    ''' The timer is disabled while CheckCommStatus runs and re-enabled afterwards, so no tick fires
    ''' during a check. If the check throws, the timer is left disabled.
    ''' </summary>
    Private Sub tmrCommAndDeviceStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tmrCommAndDeviceStatus.Enabled = False
        CheckCommStatus()
        tmrCommAndDeviceStatus.Enabled = True
    End Sub

    ''' <summary>
    ''' Polls Comm_Device_Status and compares each device's strings with the values cached in
    ''' per-device arrays indexed by SystemWorkID and DeviceID. Only changed parts are redrawn,
    ''' through the Display methods. Every row is then written back into the caches.
    ''' </summary>
    Private Sub CheckCommStatus()

        Dim readerCS As OleDbDataReader
        Dim readerDevCount As OleDbDataReader
        Dim intSystemWorkID As Integer
        Dim intDeviceID As Integer
        Dim strSystemWorkID As String
        Dim strDeviceID As String
        Dim strDeviceIP As String
        Dim strDeviceName As String
        Dim strDeviceType As String
        Dim strConnectionStatus As String
        Dim strCommunicationStatus As String
        Dim strCommActivated As String
        Dim strLogMainInput4Status As String
        Dim strLogMainInput2Status As String
        Dim strLogMainOutputStatus As String
        Dim strLogMainArmStatus As String
        Dim strLogExpAEInput4Status1 As String
        Dim strLogExpAEInput4Status2 As String
        Dim strLogExpAEInput2Status1 As String
        Dim strLogExpAEInput2Status2 As String
        Dim strLogExpREOutputStatus1 As String
        Dim strLogExpREOutputStatus2 As String
        Dim strLogExpREInput2Status1 As String
        Dim strLogExpREInput2Status2 As String
        Dim strCSQuery As String
        Dim strDevCountQuery As String
        Dim intDeviceCount As Integer
        Dim cnDB As OleDbConnection

        strCSQuery = "SELECT * FROM Comm_Device_Status ORDER BY SystemWorkID, DeviceID"
        strDevCountQuery = "SELECT COUNT(*) AS DEVICECOUNT FROM Comm_Device_Status"

        intDeviceCount = 0
        ' If the reader comes back as Nothing, intDeviceCount stays 0 and the list rebuild below
        ' is skipped for this tick.
        readerDevCount = DatabaseHelper.cmdExcuteReader(strDevCountQuery)
        If Not readerDevCount Is Nothing Then
            While readerDevCount.Read
                intDeviceCount = CInt(readerDevCount("DEVICECOUNT").ToString)
            End While
            readerDevCount.Close()
        End If
        readerDevCount = Nothing

        ' The lists are rebuilt and the caches cleared only when the row count changed and is not
        ' zero. For example, a stored count of 5 and a current count of 6 rebuild everything,
        ' while a current count of 0 keeps both the grids and the caches.
        If intDeviceCount <> mDeviceCount And intDeviceCount <> 0 Then
            ShowDoorList()
            ShowInputDeviceList()
            ShowOutputDeviceList()

            ' ReDim without Preserve discards every cached value. All entries become Nothing, so
            ' on this tick every row whose database value is not empty compares as changed and is
            ' redrawn. The bounds allow SystemWorkID 0 to 100 and DeviceID 0 to 255.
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

            ' The new count is stored only after the rebuild, so the next tick rebuilds again only
            ' if the count changes once more.
            mDeviceCount = intDeviceCount


        End If

        cnDB = DatabaseHelper.gDatabaseConnection()
        readerCS = DatabaseHelper.cmdExcuteReader(strCSQuery)

        If Not readerCS Is Nothing Then
            While readerCS.Read
                ' The numeric IDs index the cache arrays, and the string forms are passed to the
                ' Display methods. Both come from the same two columns of this row.
                intSystemWorkID = CInt(readerCS("SystemWorkID"))
                intDeviceID = CInt(readerCS("DeviceID"))
                strSystemWorkID = readerCS("SystemWorkID").ToString
                strDeviceID = readerCS("DeviceID").ToString
                strDeviceName = readerCS("DeviceName").ToString
                strDeviceIP = readerCS("DeviceIP").ToString
                strDeviceType = readerCS("DeviceType").ToString
                strConnectionStatus = readerCS("ConnectionStatus").ToString
                strCommunicationStatus = readerCS("CommunicationStatus").ToString
                strCommActivated = readerCS("CommActivated").ToString
                strLogMainInput4Status = readerCS("Log4Status").ToString
                strLogMainInput2Status = readerCS("Log2Status").ToString
                strLogMainOutputStatus = readerCS("LogOutputStatus").ToString
                strLogMainArmStatus = readerCS("LogArmStatus").ToString
                strLogExpAEInput4Status1 = readerCS("LogExpAEInput4Status1").ToString
                strLogExpAEInput4Status2 = readerCS("LogExpAEInput4Status2").ToString
                strLogExpAEInput2Status1 = readerCS("LogExpAEInput2Status1").ToString
                strLogExpAEInput2Status2 = readerCS("LogExpAEInput2Status2").ToString
                strLogExpREOutputStatus1 = readerCS("LogExpREOutputStatus1").ToString
                strLogExpREOutputStatus2 = readerCS("LogExpREOutputStatus2").ToString
                strLogExpREInput2Status1 = readerCS("LogExpREInput2Status1").ToString
                strLogExpREInput2Status2 = readerCS("LogExpREInput2Status2").ToString

                ' If device is disconnected, all satuses must be changed to unknown.
                If strConnectionStatus = "0" Then
                    ' For a disconnected device, each status string is replaced by a constant
                    ' string of the same length. Because these replacements are also cached,
                    ' reconnection changes the strings again, and that forces a redraw of the real
                    ' values.
                    strLogMainInput4Status = "aaaaaaaaaaaaaaaa"
                    strLogMainInput2Status = "aaaa"
                    strLogMainOutputStatus = "aaaaaaaa"
                    strLogMainArmStatus = "aaaa"
                    strLogExpAEInput4Status1 = "aaaaaaaaaaaaaaaa"
                    strLogExpAEInput4Status2 = "aaaaaaaaaaaaaaaa"
                    strLogExpAEInput2Status1 = "aaaa"
                    strLogExpAEInput2Status2 = "aaaa"
                    strLogExpREOutputStatus1 = "aaaaaaaaaaaaaaaa"
                    strLogExpREOutputStatus2 = "aaaaaaaaaaaaaaaa"
                    strLogExpREInput2Status1 = "aaaa"
                    strLogExpREInput2Status2 = "aaaa"
                End If

                'connection and commnunication display
                If arConnectionStatus(intSystemWorkID, intDeviceID) <> strConnectionStatus Or _
                    arCommunicationStatus(intSystemWorkID, intDeviceID) <> strCommunicationStatus Or _
                    arCommActivated(intSystemWorkID, intDeviceID) <> strCommActivated Then
                    ' read communication status to show
                    DisplayCommStatus(strSystemWorkID, strDeviceID, strConnectionStatus, strCommunicationStatus, strCommActivated)

                End If

                'door display
                If arLogMainInput4Status(intSystemWorkID, intDeviceID) <> strLogMainInput4Status Or _
                    arLogMainOutputStatus(intSystemWorkID, intDeviceID) <> strLogMainOutputStatus Or _
                    arLogMainArmStatus(intSystemWorkID, intDeviceID) <> strLogMainArmStatus Or _
                    arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus1 Or _
                    arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus2 Then
                    ' A door row is redrawn when the main input, main output or arm string
                    ' changes, or when either of the two expansion output strings changes.
                    DisplayDoorStatus(strSystemWorkID, strDeviceID, strLogMainInput4Status, strLogMainOutputStatus, strLogMainArmStatus, _
                                      strLogExpREOutputStatus1, strLogExpREOutputStatus2)
                End If

                'input display
                If arLogMainInput4Status(intSystemWorkID, intDeviceID) <> strLogMainInput4Status Then
                    ' The input grid takes both main input strings, so a change in either one
                    ' triggers this call. When both change on the same tick, DisplayInputStatus
                    ' runs twice with identical arguments.
                    DisplayInputStatus(strSystemWorkID, strDeviceID, strLogMainInput4Status, strLogMainInput2Status)
                End If

                If arLogMainInput2Status(intSystemWorkID, intDeviceID) <> strLogMainInput2Status Then
                    DisplayInputStatus(strSystemWorkID, strDeviceID, strLogMainInput4Status, strLogMainInput2Status)
                End If

                If arLogMainOutputStatus(intSystemWorkID, intDeviceID) <> strLogMainOutputStatus Then
                    DisplayOutputStatus(strSystemWorkID, strDeviceID, strLogMainOutputStatus)
                End If

                If arLogExpAEInput4Status1(intSystemWorkID, intDeviceID) <> strLogExpAEInput4Status1 Then
                    ' Expansion inputs are told apart by the arguments. "0" is passed for the
                    ' inputs read from the AE fields and "1" for those read from the RE fields.
                    ' The next argument is "0" for a Status1 field and "1" for a Status2 field.
                    ' The last is "10" for the 16-character fields and "20" for the 4-character
                    ' ones.
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "0", "10", strLogExpAEInput4Status1)
                End If

                If arLogExpAEInput4Status2(intSystemWorkID, intDeviceID) <> strLogExpAEInput4Status2 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "1", "10", strLogExpAEInput4Status2)
                End If

                If arLogExpAEInput2Status1(intSystemWorkID, intDeviceID) <> strLogExpAEInput2Status1 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "0", "20", strLogExpAEInput2Status1)
                End If

                If arLogExpAEInput2Status2(intSystemWorkID, intDeviceID) <> strLogExpAEInput2Status2 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "0", "1", "20", strLogExpAEInput2Status2)
                End If

                If arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus1 Then
                    ' Expansion outputs come only from the RE fields, passed as "1", with "0" or
                    ' "1" selecting the Status1 or Status2 string.
                    DisplayExpansionOutputStatus(strSystemWorkID, strDeviceID, "1", "0", strLogExpREOutputStatus1)
                End If

                If arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) <> strLogExpREOutputStatus2 Then
                    DisplayExpansionOutputStatus(strSystemWorkID, strDeviceID, "1", "1", strLogExpREOutputStatus2)
                End If

                If arLogExpREInput2Status1(intSystemWorkID, intDeviceID) <> strLogExpREInput2Status1 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "1", "0", "20", strLogExpREInput2Status1)
                End If

                If arLogExpREInput2Status2(intSystemWorkID, intDeviceID) <> strLogExpREInput2Status2 Then
                    DisplayExpansionInputStatus(strSystemWorkID, strDeviceID, "1", "1", "20", strLogExpREInput2Status2)
                End If

                ' keep the last status
                arConnectionStatus(intSystemWorkID, intDeviceID) = strConnectionStatus
                ' The caches are written only after every comparison for this row has run. Moving
                ' these assignments above the checks would make each comparison see no change, and
                ' nothing would be redrawn.
                arCommunicationStatus(intSystemWorkID, intDeviceID) = strCommunicationStatus
                arCommActivated(intSystemWorkID, intDeviceID) = strCommActivated
                arLogMainInput4Status(intSystemWorkID, intDeviceID) = strLogMainInput4Status
                arLogMainInput2Status(intSystemWorkID, intDeviceID) = strLogMainInput2Status
                arLogMainOutputStatus(intSystemWorkID, intDeviceID) = strLogMainOutputStatus
                arLogMainArmStatus(intSystemWorkID, intDeviceID) = strLogMainArmStatus
                arLogExpAEInput4Status1(intSystemWorkID, intDeviceID) = strLogExpAEInput4Status1
                arLogExpAEInput4Status2(intSystemWorkID, intDeviceID) = strLogExpAEInput4Status2
                arLogExpAEInput2Status1(intSystemWorkID, intDeviceID) = strLogExpAEInput2Status1
                arLogExpAEInput2Status2(intSystemWorkID, intDeviceID) = strLogExpAEInput2Status2
                arLogExpREOutputStatus1(intSystemWorkID, intDeviceID) = strLogExpREOutputStatus1
                arLogExpREOutputStatus2(intSystemWorkID, intDeviceID) = strLogExpREOutputStatus2
                arLogExpREInput2Status1(intSystemWorkID, intDeviceID) = strLogExpREInput2Status1
                arLogExpREInput2Status2(intSystemWorkID, intDeviceID) = strLogExpREInput2Status2

            End While ' End of while.
            ' The reader is closed only after the last row has been processed, so it stays open
            ' for the whole comparison loop.
            readerCS.Close()
        End If
        readerCS = Nothing

    End Sub
#End Region

End Class

'End namespace
