' Main monitoring form: on load it signs the user in, loads its captions and messages from a
' language XML file, opens the database and checks permission code "3" before showing the door
' list and starting three timers. Sign-in takes one of two paths: an automatic login from the
' first two command-line arguments, or an interactive login dialog when those arguments are
' missing or anything in that path throws. The string fields filled by LoadLanguageXml are shared
' with the click handlers' message boxes and the pause button, so the language file must be loaded
' before any of them is shown. Closing saves the grid layout, writes a logout entry to the
' connection log and disconnects the database.
Partial Class CalvaLix
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem8 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Its caption comes from the "grpDeviceStatus" key, not a key named after the group.
    ''' </summary>
    Friend WithEvents grpDoorStatus As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Check button whose checked state drives PauseEventMonitoring; its caption switches between
    ''' itm3001 and itm3002.
    ''' </summary>
    Friend WithEvents cbPauseMonitoring As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdDoorStatus As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDoorStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    
    ''' <summary>
    ''' Reads the language file into a DataSet and walks every row of every table, copying columns
    ''' into captions and string fields according to the table name. A table with several rows
    ''' leaves the last row's values in place, and tables with any other name are skipped. Every
    ''' listed column must exist in its table, because indexing a DataRow by an unknown column name
    ''' throws.
    ''' </summary>
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        Dim strAppPath As String = ""
        Dim dtsLanguage As New DataSet
        Dim dttLanguage As New DataTable
        Dim dtrLanguage As DataRow
        Dim iRowNo As Integer = 0
        ' The file name is joined to the startup folder, so a name such as "English.xml" resolves
        ' to that file beside the executable.
        strAppPath = Application.StartupPath() & "/" & strLanguageFile
        dtsLanguage = CyteTecon.XmlHelper.ReadXMLFile(strAppPath)
        Cursor.Current = Cursors.WaitCursor
        For Each dttLanguage In dtsLanguage.Tables
            For Each dtrLanguage In dttLanguage.Rows
                If dttLanguage.TableName = "MonitoringForm" Then
                    ' BeginUpdate and EndUpdate batch the caption changes so the layout is
                    ' recalculated once for the whole group rather than once per caption.
                    Me.LayoutControlView.BeginUpdate()
                    lbViewTitle.Text = dtrLanguage("lbViewTitle").ToString.Trim
                    lkExit.Text = dtrLanguage("lkExit").ToString.Trim
                    lkLogout.Text = dtrLanguage("lkLogout").ToString.Trim
                    lkDataRefresh.Text = dtrLanguage("lkDataRefresh").ToString.Trim
                    lkViewDetailsOff.Text = dtrLanguage("lkViewDetailsOff").ToString.Trim
                    lkViewDetailsOn.Text = dtrLanguage("lkViewDetailsOn").ToString.Trim
                    grpDetail.Text = dtrLanguage("grpDetail").ToString.Trim
                    grpEvent.Text = dtrLanguage("grpEvent").ToString.Trim
                    grpDoorStatus.Text = dtrLanguage("grpDeviceStatus").ToString.Trim
                    Me.LayoutControlView.EndUpdate()

                ElseIf dttLanguage.TableName = "MonitoringItem" Then
                    ' Array slot n takes key grd00nn, so indices 0 to 20 need an array of at least
                    ' 21 entries.
                    grdColEventStatus(0) = dtrLanguage("grd0000").ToString.Trim
                    grdColEventStatus(1) = dtrLanguage("grd0001").ToString.Trim
                    grdColEventStatus(2) = dtrLanguage("grd0002").ToString.Trim
                    grdColEventStatus(3) = dtrLanguage("grd0003").ToString.Trim
                    grdColEventStatus(4) = dtrLanguage("grd0004").ToString.Trim
                    grdColEventStatus(5) = dtrLanguage("grd0005").ToString.Trim
                    grdColEventStatus(6) = dtrLanguage("grd0006").ToString.Trim
                    grdColEventStatus(7) = dtrLanguage("grd0007").ToString.Trim
                    grdColEventStatus(8) = dtrLanguage("grd0008").ToString.Trim
                    grdColEventStatus(9) = dtrLanguage("grd0009").ToString.Trim
                    grdColEventStatus(10) = dtrLanguage("grd0010").ToString.Trim
                    grdColEventStatus(11) = dtrLanguage("grd0011").ToString.Trim
                    grdColEventStatus(12) = dtrLanguage("grd0012").ToString.Trim
                    grdColEventStatus(13) = dtrLanguage("grd0013").ToString.Trim
                    grdColEventStatus(14) = dtrLanguage("grd0014").ToString.Trim
                    grdColEventStatus(15) = dtrLanguage("grd0015").ToString.Trim
                    grdColEventStatus(16) = dtrLanguage("grd0016").ToString.Trim
                    grdColEventStatus(17) = dtrLanguage("grd0017").ToString.Trim
                    grdColEventStatus(18) = dtrLanguage("grd0018").ToString.Trim
                    grdColEventStatus(19) = dtrLanguage("grd0019").ToString.Trim
                    grdColEventStatus(20) = dtrLanguage("grd0020").ToString.Trim

                    ' Same pattern with the grd01nn keys: slots 0 to 9, so at least 10 entries.
                    grdColCommunicationStatus(0) = dtrLanguage("grd0100").ToString.Trim
                    grdColCommunicationStatus(1) = dtrLanguage("grd0101").ToString.Trim
                    grdColCommunicationStatus(2) = dtrLanguage("grd0102").ToString.Trim
                    grdColCommunicationStatus(3) = dtrLanguage("grd0103").ToString.Trim
                    grdColCommunicationStatus(4) = dtrLanguage("grd0104").ToString.Trim
                    grdColCommunicationStatus(5) = dtrLanguage("grd0105").ToString.Trim
                    grdColCommunicationStatus(6) = dtrLanguage("grd0106").ToString.Trim
                    grdColCommunicationStatus(7) = dtrLanguage("grd0107").ToString.Trim
                    grdColCommunicationStatus(8) = dtrLanguage("grd0108").ToString.Trim
                    grdColCommunicationStatus(9) = dtrLanguage("grd0109").ToString.Trim

                    ' The grd02nn keys fill slots 0 to 6 and need at least 7 entries.
                    grdColDoorStatus(0) = dtrLanguage("grd0200").ToString.Trim
                    grdColDoorStatus(1) = dtrLanguage("grd0201").ToString.Trim
                    grdColDoorStatus(2) = dtrLanguage("grd0202").ToString.Trim
                    grdColDoorStatus(3) = dtrLanguage("grd0203").ToString.Trim
                    grdColDoorStatus(4) = dtrLanguage("grd0204").ToString.Trim
                    grdColDoorStatus(5) = dtrLanguage("grd0205").ToString.Trim
                    grdColDoorStatus(6) = dtrLanguage("grd0206").ToString.Trim


                    itm0100 = dtrLanguage("itm0100").ToString.Trim
                    itm0101 = dtrLanguage("itm0101").ToString.Trim
                    itm0110 = dtrLanguage("itm0110").ToString.Trim
                    itm0111 = dtrLanguage("itm0111").ToString.Trim
                    itm0150 = dtrLanguage("itm0150").ToString.Trim
                    itm0151 = dtrLanguage("itm0151").ToString.Trim
                    itm0152 = dtrLanguage("itm0152").ToString.Trim
                    itm0153 = dtrLanguage("itm0153").ToString.Trim
                    itm0160 = dtrLanguage("itm0160").ToString.Trim
                    itm0161 = dtrLanguage("itm0161").ToString.Trim
                    itm0200 = dtrLanguage("itm0200").ToString.Trim
                    itm0201 = dtrLanguage("itm0201").ToString.Trim
                    itm3001 = dtrLanguage("itm3001").ToString.Trim
                    itm3002 = dtrLanguage("itm3002").ToString.Trim
                    ' The button starts with the unpaused caption, matching the unchecked branch
                    ' of cbPauseMonitoring_CheckedChanged.
                    cbPauseMonitoring.Text = itm3001

                ElseIf dttLanguage.TableName = "MonitoringMessage" Then
                    msg0001 = dtrLanguage("msg0001").ToString.Trim
                    msg0002 = dtrLanguage("msg0002").ToString.Trim
                ElseIf dttLanguage.TableName = "commonMessage" Then
                    ' msgUserPermissionDeny is the text shown by Load and by logout when the
                    ' permission check fails.
                    msgUserPermissionDeny = dtrLanguage("msgUserPermissionDeny").ToString.Trim
                    msg0901 = dtrLanguage("msg0901").ToString.Trim
                    msg0902 = dtrLanguage("msg0902").ToString.Trim
                    msg0903 = dtrLanguage("msg0903").ToString.Trim
                    msg0904 = dtrLanguage("msg0904").ToString.Trim
                    msg0905 = dtrLanguage("msg0905").ToString.Trim
                ElseIf dttLanguage.TableName = "CommonItem" Then
                    itmucom0 = dtrLanguage("itmucom0").ToString.Trim
                    itmucom1 = dtrLanguage("itmucom1").ToString.Trim
                    itmucom2 = dtrLanguage("itmucom2").ToString.Trim
                    itmucim0 = dtrLanguage("itmucim0").ToString.Trim
                    itmucim1 = dtrLanguage("itmucim1").ToString.Trim
                    itmucim2 = dtrLanguage("itmucim2").ToString.Trim
                ElseIf dttLanguage.TableName = "CardHolderFormItem" Then
                    itm0050 = dtrLanguage("itm0050").ToString.Trim
                    itm0051 = dtrLanguage("itm0051").ToString.Trim
                    itm0052 = dtrLanguage("itm0052").ToString.Trim
                    itm0053 = dtrLanguage("itm0053").ToString.Trim
                    itm0054 = dtrLanguage("itm0054").ToString.Trim
                    itm0055 = dtrLanguage("itm0055").ToString.Trim
                    itm0056 = dtrLanguage("itm0056").ToString.Trim
                    itm0057 = dtrLanguage("itm0057").ToString.Trim
                    itm0058 = dtrLanguage("itm0058").ToString.Trim

                Else
                    ' Setup tables are matched in a nested If; every other table name falls
                    ' through with no effect.
                    If dttLanguage.TableName = "SetupFormItem" Then
                        itm1003 = dtrLanguage("itm1003").ToString.Trim
                    ElseIf dttLanguage.TableName = "SetupFormMessage" Then
                        msg0202 = dtrLanguage("msg0202").ToString.Trim
                    End If
                End If
            Next
        Next
        ' Restores the cursor that was set to the wait cursor once the file had been read.
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every close, including the one started by lkExit, so that path calls SaveGridLayout
    ''' twice. The logout entry uses the localized title as the screen name.
    ''' </summary>
    Private Sub CalvaLix_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveGridLayout()
        CyteTecon.LogManagement.SaveConnectionLog(CyteTecon.Common.gLoginID, Me.lbViewTitle.Text, "Logout", "")
        CyteTecon.DatabaseHelper.DisconnectDatabase()
    End Sub

    ''' <summary>
    ''' Both login paths end with the same steps: load the language, connect, check permission "3",
    ''' load the authority list, then start monitoring.
    ''' </summary>
    Private Sub CalvaLix_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Registers the bonus skin set before the form is shown, so skins from that set can be
        ' applied.
        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Monitoring :: VantagePoint"
        Dim strUser As String = ""
        Dim strPWD As String = ""
        Try
            ' Argument 0 is the user and argument 1 the password. With no arguments, or only one,
            ' the index throws and the Catch block falls back to the login dialog.
            strUser = My.Application.CommandLineArgs(0)
            strPWD = My.Application.CommandLineArgs(1)
            Dim blnAutoLogin As Boolean = False
            Dim FrmLogin As CyteTecon.Login
            FrmLogin = New CyteTecon.Login
            ' The login form is shown and then hidden, so it is created without staying on screen
            ' while AutoLogin runs.
            FrmLogin.Show()
            FrmLogin.Visible = False
            blnAutoLogin = FrmLogin.AutoLogin(strUser, strPWD)
            If Not blnAutoLogin Then
                ' The language is loaded here only so that the denial message has text before the
                ' process ends.
                LoadLanguageXml(CyteTecon.Common.gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
        Catch ex As Exception
            ' Reached on any exception in the auto-login path, not only when arguments are
            ' missing. The modal dialog blocks until the user signs in or closes it.
            Dim FrmLogin As CyteTecon.Login
            FrmLogin = New CyteTecon.Login
            FrmLogin.ShowDialog(Me)
        End Try
        ' gLanguage is read only after either login path has finished.
        LoadLanguageXml(CyteTecon.Common.gLanguage)
        CyteTecon.DatabaseHelper.ConnectDatabase()
        ' Permission code "3" is passed as a string. On failure the database is disconnected
        ' before the process ends.
        If CyteTecon.CommonFunctions.CheckUserAccountPermissioin(CyteTecon.Common.gLoginID, CStr(3)) = False Then
            CyteTecon.DatabaseHelper.DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If
        ' Loads the account's authorities before the door list is built, so the list reflects
        ' them.
        CyteTecon.UserAdministrativeAuthority.UserAccountAuthorityList(CyteTecon.Common.gLoginID)
        ' 24-hour timestamp with no separators. For example, 14:05:09 gives a 14-character string
        ' ending in "140509", marking when monitoring began.
        datEventQueryDate = Format(DateTime.Now, "yyyyMMddHHmmss")
        ShowDoorList()
        ' The timers start only after the door list exists and permissions are loaded.
        Me.tmrEventStatus.Enabled = True
        Me.tmrCommAndDeviceStatus.Enabled = True
        Me.tmrViewEventMngt.Enabled = True
        Me.WindowState = FormWindowState.Maximized

        ' The login entry reuses the localized title as the screen name, which matches the logout
        ' entry written on close.
        CyteTecon.LogManagement.SaveConnectionLog(CyteTecon.Common.gLoginID, Me.lbViewTitle.Text, "Login", "")

    End Sub

    Private Sub CalvaLix_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    End Sub

    ''' <summary>
    ''' Enabled in Load, together with tmrEventStatus and tmrViewEventMngt.
    ''' </summary>
    Friend WithEvents tmrCommAndDeviceStatus As System.Windows.Forms.Timer
    Friend WithEvents lkDataRefresh As DevExpress.XtraEditors.LabelControl


    ''' <summary>
    ''' Reloads the authority list first so that the communication and door lists are rebuilt under
    ''' current permissions, then calls SetCommRefresh.
    ''' </summary>
    Private Sub lkDataRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkDataRefresh.Click
        CyteTecon.UserAdministrativeAuthority.UserAccountAuthorityList(CyteTecon.Common.gLoginID)
        ShowCommList()
        ShowDoorList()
        SetCommRefresh()
    End Sub

    ''' <summary>
    ''' After confirmation, logs the current user out and shows the login dialog modally on this
    ''' form. It then re-checks permission "3" for whatever gLoginID the dialog left. The database
    ''' connection stays open across the switch of users.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click

        Dim iResultCancelData As MsgBoxResult = MsgBox(msg0002, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint")

        If iResultCancelData = MsgBoxResult.Yes Then
            CyteTecon.LogManagement.SaveConnectionLog(CyteTecon.Common.gLoginID, Me.lbViewTitle.Text, "Logout", "")
            Dim FrmLogin As CyteTecon.Login
            FrmLogin = New CyteTecon.Login
            FrmLogin.ShowDialog(Me)
            ' A user without permission "3" ends the process after the database is disconnected.
            ' Otherwise a login entry is written for the new user.
            If CyteTecon.CommonFunctions.CheckUserAccountPermissioin(CyteTecon.Common.gLoginID, CStr(3)) = False Then
                CyteTecon.DatabaseHelper.DisconnectDatabase()
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
            CyteTecon.LogManagement.SaveConnectionLog(CyteTecon.Common.gLoginID, Me.lbViewTitle.Text, "Login", "")
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with msg0001. Close then raises FormClosing, which saves the layout
    ''' again and disconnects.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkExit.Click

        Dim iResultCancelData As MsgBoxResult = MsgBox(msg0001, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "VantagePoint")

        If iResultCancelData = MsgBoxResult.Yes Then
            SaveGridLayout()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Hides the detail group together with its splitter, and swaps which of the two links is
    ''' visible so that exactly one is shown.
    ''' </summary>
    Private Sub lkShowDetailOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkViewDetailsOff.Click
        Me.grpDetail.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.SplitterItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.lkViewDetailsOff.Visible = False
        Me.lkViewDetailsOn.Visible = True
    End Sub

    ''' <summary>
    ''' Reverses lkShowDetailOff_Click, showing the detail group, its splitter and the "off" link.
    ''' </summary>
    Private Sub lkShowDetailOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkViewDetailsOn.Click
        Me.grpDetail.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Me.SplitterItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Me.lkViewDetailsOff.Visible = True
        Me.lkViewDetailsOn.Visible = False

    End Sub

    ''' <summary>
    ''' Sets the PauseEventMonitoring flag and marks the paused state with the itm3002 caption in
    ''' red. Unpausing restores itm3001 and takes the colour from the title label, so the button
    ''' matches the current skin.
    ''' </summary>
    Private Sub cbPauseMonitoring_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPauseMonitoring.CheckedChanged

        If Me.cbPauseMonitoring.Checked Then
            PauseEventMonitoring = True
            cbPauseMonitoring.Text = itm3002
            cbPauseMonitoring.ForeColor = Color.Red
        Else
            PauseEventMonitoring = False
            cbPauseMonitoring.Text = itm3001
            cbPauseMonitoring.ForeColor = lbViewTitle.ForeColor
        End If
    End Sub
    Friend WithEvents lkViewDetailsOff As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lkViewDetailsOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Started in Load along with the other two timers.
    ''' </summary>
    Friend WithEvents tmrViewEventMngt As System.Windows.Forms.Timer

End Class
