Imports System.Data.SqlClient
Imports CyteTecon.Common
Imports CyteTecon.Encrypt
Imports CyteTecon.Events
Imports CyteTecon.DatabaseHelper
Imports CyteTecon.CommonFunctions
Imports CyteTecon.SaveFileAction
Imports CyteTecon.CommunicationFunctions
Imports CyteTecon.ManageDevice
Imports CyteTecon.LogManagement
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Diagnostics
Imports CyteTecon.CommunicationFunctionsFingerprintUC
Imports CyteTecon.modLicense
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

Partial Public Class DrameZa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Startup handler for the main form: it sets titles and branding, performs a command-line or
    ''' interactive login, loads the language and database, and starts communication monitoring if
    ''' this is a server or free install. It then enables or disables the launch buttons according
    ''' to the user's permissions and records the login. Later steps read globals such as gLoginID
    ''' and gLanguage, which the login step fills, so the login block has to stay ahead of them.
    ''' </summary>
    Private Sub DrameZaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Bonus skins are registered before anything else so that a skin name from the loaded
        ' settings can resolve to one of them.
        DevExpress.UserSkins.BonusSkins.Register()

        ' Builds a 14-digit yyyyMMddHHmmss stamp from two Format calls. btClear_Click rebuilds it
        ' the same way, so both places must keep the same format.
        strDateTime = Format(Now, "yyyyMMdd") & Format(Now, "HHmmss")

        intLogCount = 0

        ' Only the first true flag among free, server and client sets the title bar, title label
        ' and tray texts. If none is set, the designer texts stay as they are.
        If gSWMain_Free = True Then

            Me.Text = "VantagePoint(Express)" & " :: v2.03.00." & ChrW(&H202D) & "2C318"

            lbTitle.Text = "VantagePoint(Express)"
            NotifyIcon.BalloonTipText = "VantagePoint(Express)"
            NotifyIcon.Text = "VantagePoint(Express)"

        ElseIf gSWMain_Server = True Then

            Me.Text = "VantagePoint(Enterprise-Server)" & " :: v2.03.00." & ChrW(&H202D) & "2C318"

            lbTitle.Text = "VantagePoint(Enterprise-Server)"
            NotifyIcon.BalloonTipText = "VantagePoint(Enterprise-Server)"
            NotifyIcon.Text = "VantagePoint(Enterprise-Server)"

        ElseIf gSWMain_Client = True Then

            Me.Text = "VantagePoint(Enterprise-Client)" & " :: v2.03.00." & ChrW(&H202D) & "2C318"

            lbTitle.Text = "VantagePoint(Enterprise-Client)"
            NotifyIcon.BalloonTipText = "VantagePoint(Enterprise-Client)"
            NotifyIcon.Text = "VantagePoint(Enterprise-Client)"

        End If

        lbCopyRight.Text = "Copyright © 2015 Contoso Systems Inc.. All rights reserved."

        ' These three layout items are hidden on every start, whatever the edition.
        LayoutControlItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItem18.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' The selector is a string literal, so only the matching first branch runs. The other
        ' branches keep a logo and icon pair ready for the other literals. In each branch the form
        ' and the tray icon get the same icon.
        Select Case "BRIROBEX"

            Case "BRIROBEX"
                picCompanyLogo.Image = My.Resources.BriroBex_CI

                Me.Icon = My.Resources.Vantagepoint_ICON
                NotifyIcon.Icon = My.Resources.Vantagepoint_ICON

            Case "RENLAVO"
                picCompanyLogo.Image = My.Resources.RenlaVo_CI

                Me.Icon = My.Resources.RenlaVo_ICON
                NotifyIcon.Icon = My.Resources.RenlaVo_ICON

            Case "FENVOLOR"
                picCompanyLogo.Image = My.Resources.FENVOLOR_CI

                Me.Icon = My.Resources.FENVOLOR_ICON
                NotifyIcon.Icon = My.Resources.FENVOLOR_ICON

            Case "JUNGBUSECURITY"
                picCompanyLogo.Image = My.Resources.OBLANOR_Security_CI

                Me.Icon = My.Resources.OBLANOR_Security_ICON
                NotifyIcon.Icon = My.Resources.OBLANOR_Security_ICON

            Case "WELRALIN"
                picCompanyLogo.Image = My.Resources.WELRALIN_CI

                Me.Icon = My.Resources.WELRALIN_ICON
                NotifyIcon.Icon = My.Resources.WELRALIN_ICON

            Case "SOLLAZA"
                picCompanyLogo.Image = My.Resources.SOLLAZA_CI

                Me.Icon = My.Resources.SOLLAZA_ICON
                NotifyIcon.Icon = My.Resources.SOLLAZA_ICON

            Case "ELDAVO"
                picCompanyLogo.Image = My.Resources.Eldavo_CI

                Me.Icon = My.Resources.BrivaDor_ICON
                NotifyIcon.Icon = My.Resources.BrivaDor_ICON

            ' Fallback pair for a selector that matches none of the listed literals.
            Case Else
                picCompanyLogo.Image = My.Resources.VALVIVEL_CI

                Me.Icon = My.Resources.VALVIVEL_ICON

                NotifyIcon.Icon = My.Resources.VALVIVEL_ICON

        End Select

        LayoutControl1.BestFit()

        'Command Line Login
        Dim bySWLogin As Boolean = False

        ' Any exception in this block falls through to the interactive login dialog. That includes
        ' having fewer than two command-line arguments and any failure inside AutoLogin.
        Try
            ' Item(0) and Item(1) throw when the arguments are missing. That exception is what
            ' sends a plain start to the Catch below.
            Dim paGetLoginID As String = My.Application.CommandLineArgs.Item(0)
            Dim paGetStartWinID As String = My.Application.CommandLineArgs.Item(1)

            ' The login form is shown and then hidden straight away, so AutoLogin runs on a form
            ' that is loaded but not visible.
            Dim myLogin As New CyteTecon.Login
            myLogin.Show()
            myLogin.Visible = False

            ' AutoLogin takes the login ID and the start window ID from the command line, and its
            ' Boolean result decides whether startup goes on.
            Dim bCommandLineLogin As Boolean = myLogin.AutoLogin(paGetLoginID, paGetStartWinID)

            If bCommandLineLogin = False Then
                'Load Language
                LoadLanguageXml(gLanguage)

                ' The language is loaded just before this message so the permission-denied text is
                ' in the user's language. End then stops the whole application at once, without
                ' the exit cleanup in lkExit_Click.
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")

                End
            End If

            ' Marks a successful command-line login.
            bySWLogin = True

        Catch ex As Exception

            ' Shown modally with this form as owner, so the load handler waits here until the
            ' dialog closes.
            Dim myLoginForm As New CyteTecon.Login
            myLoginForm.ShowDialog(Me)

        End Try

        'Load Language
        LoadLanguageXml(gLanguage)

        'Connect database
        ConnectDatabase()

        ' The skins listed here keep the designer button images. Every other skin gets the images
        ' prefixed with w_ below.
        If gSkinName = "Sharp Plus" Or gSkinName = "DevExpress Dark Style" Or _
            gSkinName = "Darkroom" Or gSkinName = "Metropolis Dark" Or _
            gSkinName = "Blueprint" Or gSkinName = "Office 2010 Blue" Or _
            gSkinName = "Office 2010 Silver" Or gSkinName = "Office 2007 Black" Or _
            gSkinName = "Office 2007 Silver" Or gSkinName = "VS2010" Or _
            gSkinName = "iMarginary" Or gSkinName = "Lilian" Or _
            gSkinName = "London Liquid Sky" Or gSkinName = "Money Twins" Or _
            gSkinName = "Black" Or gSkinName = "Blue" Or _
            gSkinName = "Seven Classic" Then

        Else

            ' Bitmap(Type, String) loads an image from the resources embedded in the assembly, in
            ' the namespace of this form's type, so each name must match an embedded resource.
            btEvtMo.Image = New System.Drawing.Bitmap(Me.GetType(), "w_EvtMo.png")
            btDeviceMoCon.Image = New System.Drawing.Bitmap(Me.GetType(), "w_DevMoCon.png")
            btGraphicMap.Image = New System.Drawing.Bitmap(Me.GetType(), "w_GraMap.png")
            btReport.Image = New System.Drawing.Bitmap(Me.GetType(), "w_Report.png")
            btCardHolderMngt.Image = New System.Drawing.Bitmap(Me.GetType(), "w_CardMngt.png")
            btTimeAtt.Image = New System.Drawing.Bitmap(Me.GetType(), "w_TimeAtt.png")

            btQckDvcInfo.Image = New System.Drawing.Bitmap(Me.GetType(), "w_QckDevSet.png")
            btDvcInfoMngt.Image = New System.Drawing.Bitmap(Me.GetType(), "w_DevInfoMngt.png")
            btMngtTool.Image = New System.Drawing.Bitmap(Me.GetType(), "w_MngtTool.png")

        End If

        'Display / Update Communication Status
        tmrCommStatus.Start()

        'Display / Update Communication Status
        If gSWMain_Server = True Or gSWMain_Free = True Then

            'Get information from comm module
            Using mySplashScreen As New DevExpress.Utils.WaitDialogForm(msg0102, msg0101, New System.Drawing.Size(1200, 80))

                'Kill all comm module
                KillCommModule()
                'Clear all data in comm status table
                DeleteCommDeviceStatus()
                'Get information from comm module
                GetDeviceInformation()

                'Update the device status and display on the screen
                DisplayCommStatus()

                'Kill all comm fingerprint module
                KillCommBioMetricsModule()
                'Get FP information from comm module
                GetBioMetricsDeviceInformation()

            End Using

            'Update device date and time
            tmrDateTimeSync.Interval = 72 * 60 * 1000
            ' The interval is 72 × 60 × 1000 = 4,320,000 ms, so the sync timer fires every 72
            ' minutes. The fire-unlock and input-relation timers below start only on server and
            ' free installs.
            tmrDateTimeSync.Enabled = True

            tmrFireUnlock.Enabled = True
            tmrInputRelationOP.Enabled = True

        ElseIf (gSWMain_Client = True) Then
            'Update the device status and display on the screen
            DisplayCommStatus()
        End If

        ' Each permission index guards one button: 0 quick device info, 1 device info management,
        ' 2 card holders, 3 event monitor, 4 device monitor and control, 5 report, 6 management
        ' tool, 8 graphic map, 9 time attendance. A False result only disables the control; it
        ' stays visible.
        If CheckUserAccountPermissioin(gLoginID, CStr(0)) = False Then
            btQckDvcInfo.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(1)) = False Then
            btDvcInfoMngt.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(2)) = False Then
            btCardHolderMngt.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(3)) = False Then
            btEvtMo.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(4)) = False Then
            btDeviceMoCon.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(5)) = False Then
            btReport.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(6)) = False Then
            btMngtTool.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(8)) = False Then
            btGraphicMap.Enabled = False
        End If

        If CheckUserAccountPermissioin(gLoginID, CStr(9)) = False Then
            btTimeAtt.Enabled = False
        End If

        ' Index 7 disables the whole communication tab, not a single button.
        If CheckUserAccountPermissioin(gLoginID, CStr(7)) = False Then
            tabCommunication.Enabled = False
        End If

        ' Only the server edition loads the fingerprint communication control and starts the
        ' background process below.
        If gSWMain_Server = True Then

            'Check and Load Fingerprint UC for server application
            CheckAndLoadFingerprintCommServerUC(itm2021)

            'DNX Database Autobackup
            'Private variable
            Const strProcessFileName As String = "TalroTo.exe"
            ' The executable is looked for beside this application's own executable, so it must be
            ' installed in the same folder.
            Dim psiTalroTo As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            ' The login ID and password are passed as two arguments separated by a space. The
            ' launch handlers below pass them the same way.
            psiTalroTo.Arguments = gLoginID & " " & gLoginPassword
            psiTalroTo.WindowStyle = ProcessWindowStyle.Hidden

            Process.Start(psiTalroTo)

        End If

        If gSWMain_Server = True And gSIIntegEnable = 1 Then
        End If

        ' Cleared here and set to True only in lkExit_Click.
        gExit = False

        ' Logged after the login step, so gLoginID holds the user who just signed in.
        SaveConnectionLog(gLoginID, lbTitle.Text, "Login", "")

        'Sub Registry Key
        Try
            ' Each registry step has its own Try, so a failure in one does not stop the next. The
            ' last step writes the startup folder as the Path value under the current user.
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
        Catch ex As Exception

        End Try

        Try
            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\VantagePoint")
        Catch ex As Exception

        End Try

        Try
            ' Registry.SetValue creates the key if it does not exist, so this write does not rely
            ' on the two CreateSubKey calls above having worked.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\VantagePoint", "Path", Application.StartupPath)
        Catch ex As Exception

        End Try

        If bySWLogin = True Then

        End If

    End Sub

    ''' <summary>
    ''' Exit runs only after the user confirms. It then stops the communication modules, resets
    ''' their status rows and kills the child programs, in that order, before closing the form.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click

        Dim msgIfSure = MsgBox(msg0001, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "VantagePoint")

        ' 6 is the value MsgBox returns for Yes; any other answer leaves the application running.
        If msgIfSure = 6 Then

            ' Set before teardown begins, so code that checks gExit sees that the exit is under
            ' way.
            gExit = True

            'Stop all comm module
            KillCommModule()
            'Set all comm status to '0'
            CloseCommDeviceStatus()
            'Close All Modules
            KillAllModules()

            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Colours each row of the communication status grid from two display texts. A matching
    ''' connection status turns the row orange-red. Otherwise the communication status chooses
    ''' orange, red or the title label's colour. Any exception leaves the row's default look.
    ''' </summary>
    Private Sub gvCommStatus_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles gvCommStatus.RowStyle

        Try

            Dim view As GridView = CType(sender, GridView)

            ' Negative row handles are grid-internal rows, such as group rows, and have no cell
            ' data to test.
            If e.RowHandle >= 0 Then

                ' The texts are compared as displayed, so they must match the localized strings in
                ' grdColCommunicationStatus exactly.
                Dim Status As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("ConnectionStatus"))

                Dim Result As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns("CommunicationStatus"))

                ' Element 6 takes precedence: when it matches, the communication status is not
                ' checked at all.
                If Status = grdColCommunicationStatus(6) Then
                    e.Appearance.ForeColor = Color.OrangeRed
                Else

                    e.Appearance.ForeColor = lbTitle.ForeColor

                    ' Element 13 gives orange and element 14 gives red. Any other text falls back
                    ' to the title colour, so the row follows the current skin.
                    If Result = grdColCommunicationStatus(13) Then

                        'Set Color to Orange
                        e.Appearance.ForeColor = Color.Orange

                    ElseIf Result = grdColCommunicationStatus(14) Then

                        'Set Color to Red
                        e.Appearance.ForeColor = Color.Red

                    Else

                        e.Appearance.ForeColor = lbTitle.ForeColor

                    End If

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub btRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestart.Click

        ' The statement is built from constants only; no user input goes into it.
        Dim strInsertRadReqCmd As String = "INSERT INTO Comm_Send_Packet"

        strInsertRadReqCmd = strInsertRadReqCmd & _
                    "(SenderIPAddress, DestIPAddress, SystemWorkID, DeviceID, PacketCommand)"

        strInsertRadReqCmd = strInsertRadReqCmd & _
                                " VALUES ("

        strInsertRadReqCmd = strInsertRadReqCmd & _
                            "N'0.0.0.0',"

        strInsertRadReqCmd = strInsertRadReqCmd & _
                            "N'0.0.0.0',"

        strInsertRadReqCmd = strInsertRadReqCmd & _
                            "N'" & "0" & "',"

        'DeviceID
        strInsertRadReqCmd = strInsertRadReqCmd & _
                            "N'" & "0" & "',"

        'Packet Command
        strInsertRadReqCmd = strInsertRadReqCmd & _
                                "N'" & "RST0" & "')"

        ' A closed connection silently skips the insert, so no request is queued and no message is
        ' shown.
        If gDatabaseConnection.State = ConnectionState.Closed Then
            Exit Sub
        End If

        cmdExcuteNonQuery(strInsertRadReqCmd)

    End Sub

    ''' <summary>
    ''' Clears the communication log grid and resets the stamp to the current moment.
    ''' </summary>
    Private Sub btClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClear.Click

        ' Same yyyyMMddHHmmss format as at startup.
        strDateTime = Format(Now, "yyyyMMdd") & Format(Now, "HHmmss")
        gdCommLog.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Records a logout, shows the login dialog modally, then records a login. gLoginID is read
    ''' again after the dialog closes, so the second entry carries whatever ID it holds at that
    ''' point.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click

        SaveConnectionLog(gLoginID, lbTitle.Text, "Logout", "")
        Dim myLogin As New CyteTecon.Login
        myLogin.ShowDialog(Me)
        ' Written even if the dialog was closed without signing in again.
        SaveConnectionLog(gLoginID, lbTitle.Text, "Login", "")

    End Sub

    ''' <summary>
    ''' Launches the child program without checking whether it is already running, so each click
    ''' starts another instance. The device monitor and graphic map buttons behave the same way.
    ''' </summary>
    Private Sub btEvtMo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEvtMo.Click

        'Private variable
        Const strProcessFileName As String = "CalvaLix.exe"
        Dim psiCalvaLix As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

        psiCalvaLix.WindowStyle = ProcessWindowStyle.Normal
        psiCalvaLix.Arguments = gLoginID & " " & gLoginPassword

        Process.Start(psiCalvaLix)

    End Sub

    ''' <summary>
    ''' Single-instance launch: if a process with this name already runs, a message is shown and
    ''' nothing starts. The report, card holder, time attendance, device info and management tool
    ''' buttons follow the same pattern.
    ''' </summary>
    Private Sub btQckDvcInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQckDvcInfo.Click

        ' GetProcessesByName takes the name without the .exe extension and sees processes of any
        ' user on this machine.
        Dim myProcessCount() As Process = Process.GetProcessesByName("EvteTro")

        ' Any running instance, even one started outside this form, blocks a new launch.
        If myProcessCount.Count > 0 Then

            MsgBox(msg1001, MsgBoxStyle.Exclamation, "VantagePoint")

        Else

            'Private variable
            Const strProcessFileName As String = "EvteTro.exe"
            Dim psiCalvaLix As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            psiCalvaLix.WindowStyle = ProcessWindowStyle.Normal
            psiCalvaLix.Arguments = gLoginID & " " & gLoginPassword

            Process.Start(psiCalvaLix)

        End If

    End Sub

    ''' <summary>
    ''' Single-instance launch for the management tool, passing the same login arguments.
    ''' </summary>
    Private Sub btMngtTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMngtTool.Click

        Dim myProcessCount() As Process = Process.GetProcessesByName("SyriTec")

        If myProcessCount.Count > 0 Then

            MsgBox(msg1001, MsgBoxStyle.Exclamation, "VantagePoint")

        Else

            'Private variable
            Const strProcessFileName As String = "SyriTec.exe"
            Dim psiSyriTec As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            psiSyriTec.WindowStyle = ProcessWindowStyle.Normal
            psiSyriTec.Arguments = gLoginID & " " & gLoginPassword
            Process.Start(psiSyriTec)

        End If

    End Sub

    ''' <summary>
    ''' Opens the device monitor and control program each time; there is no running-instance check.
    ''' </summary>
    Private Sub btDeviceMoCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeviceMoCon.Click

        'Private variable
        Const strProcessFileName As String = "IxnoRio.exe"
        Dim psiIxnoRio As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

        psiIxnoRio.WindowStyle = ProcessWindowStyle.Normal
        'Arguments 
        psiIxnoRio.Arguments = gLoginID & " " & gLoginPassword
        Process.Start(psiIxnoRio)

    End Sub

    ''' <summary>
    ''' Opens the graphic map program each time; there is no running-instance check.
    ''' </summary>
    Private Sub btGraphicMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGraphicMap.Click

        Const strProcessFileName As String = "ZalmeVio.exe"
        Dim psiStartProcess As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

        psiStartProcess.WindowStyle = ProcessWindowStyle.Normal
        psiStartProcess.Arguments = gLoginID & " " & gLoginPassword

        Process.Start(psiStartProcess)

    End Sub

    ''' <summary>
    ''' Single-instance launch for the report program.
    ''' </summary>
    Private Sub btReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReport.Click

        Dim myProcessCount() As Process = Process.GetProcessesByName("RenviTo")

        If myProcessCount.Count > 0 Then

            MsgBox(msg1001, MsgBoxStyle.Exclamation, "VantagePoint")

        Else

            'Private variable
            Const strProcessFileName As String = "RenviTo.exe"
            Dim psiRenviTo As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            psiRenviTo.WindowStyle = ProcessWindowStyle.Normal
            'Arguments
            psiRenviTo.Arguments = gLoginID & " " & gLoginPassword
            Process.Start(psiRenviTo)

        End If

    End Sub

    ''' <summary>
    ''' Single-instance launch for the card holder management program.
    ''' </summary>
    Private Sub btCardHolderMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCardHolderMngt.Click

        Dim myProcessCount() As Process = Process.GetProcessesByName("ZenneVio")

        If myProcessCount.Count > 0 Then

            MsgBox(msg1001, MsgBoxStyle.Exclamation, "VantagePoint")

        Else


            Const strProcessFileName As String = "ZenneVio.exe"
            Dim psiStartProcess As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            psiStartProcess.WindowStyle = ProcessWindowStyle.Normal
            'Arguments 
            psiStartProcess.Arguments = gLoginID & " " & gLoginPassword
            Process.Start(psiStartProcess)

        End If

    End Sub


    ''' <summary>
    ''' Single-instance launch for the time attendance program.
    ''' </summary>
    Private Sub btTimeAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimeAtt.Click

        Dim myProcessCount() As Process = Process.GetProcessesByName("BrabeLix")

        If myProcessCount.Count > 0 Then

            MsgBox(msg1001, MsgBoxStyle.Exclamation, "VantagePoint")

        Else

            'Private variable
            Const strProcessFileName As String = "BrabeLix.exe"
            Dim psiDNXTimeAtt As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            psiDNXTimeAtt.WindowStyle = ProcessWindowStyle.Normal
            'Argument Setting
            psiDNXTimeAtt.Arguments = gLoginID & " " & gLoginPassword
            Process.Start(psiDNXTimeAtt)

        End If

    End Sub

    ''' <summary>
    ''' Single-instance launch for the device information management program.
    ''' </summary>
    Private Sub btDvcInfoMngt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDvcInfoMngt.Click

        Dim myProcessCount() As Process = Process.GetProcessesByName("ZalviRel")

        If myProcessCount.Count > 0 Then

            MsgBox(msg1001, MsgBoxStyle.Exclamation, "VantagePoint")

        Else

            'Private variable
            Const strProcessFileName As String = "ZalviRel.exe"
            Dim psiZalviRel As New ProcessStartInfo(System.IO.Path.Combine(Application.StartupPath, strProcessFileName))

            psiZalviRel.WindowStyle = ProcessWindowStyle.Normal
            psiZalviRel.Arguments = gLoginID & " " & gLoginPassword
            Process.Start(psiZalviRel)

        End If

    End Sub

    ''' <summary>
    ''' Resets the connection, communication and activation flags to '0' for all rows in
    ''' Comm_Device_Status. The statement has no WHERE clause, so every device row is changed.
    ''' </summary>
    Public Sub CloseCommDeviceStatus()

        Dim strUpdateDeviceCommStatus As String

        strUpdateDeviceCommStatus = "UPDATE Comm_Device_Status"
        strUpdateDeviceCommStatus = strUpdateDeviceCommStatus & " SET ConnectionStatus = N'0',"
        strUpdateDeviceCommStatus = strUpdateDeviceCommStatus & " CommunicationStatus =  N'0',"
        strUpdateDeviceCommStatus = strUpdateDeviceCommStatus & " CommActivated =  N'0'"

        cmdExcuteNonQuery(strUpdateDeviceCommStatus)

    End Sub

    ''' <summary>
    ''' Kills each child program by process name in a fixed order. A name with no running process is
    ''' simply skipped.
    ''' </summary>
    Private Shared Sub KillAllModules()

        KillModule("CalvaLix")
        KillModule("IxnoRio")
        KillModule("ZalmeVio")
        KillModule("RenviTo")
        KillModule("ZenneVio")
        KillModule("BrabeLix")
        KillModule("EvteTro")
        KillModule("ZalviRel")
        KillModule("SyriTec")
        KillModule("DNXMeal")
        KillModule("TalroTo")

    End Sub

    ''' <summary>
    ''' Kills every process with the given name. Each kill has its own Try, so one that fails, for
    ''' example because the process has already exited, does not stop the rest.
    ''' </summary>
    Private Shared Sub KillModule(ByVal paModule As String)

        Dim ps() As Process = Process.GetProcessesByName(paModule)

        For Each p As Process In ps

            Try

                p.Kill()
                ' Close releases this form's handle to the process object once the kill has been
                ' requested.
                p.Close()

            Catch ex As Exception
            End Try

        Next

    End Sub

End Class
