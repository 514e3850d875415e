' Sets up the map form and its area and floor lists. At load, the user is logged in either from
' two command-line arguments through a hidden Login form or through the interactive login dialog.
' The form then loads localized text from an XML language file into controls and string fields,
' connects to the database and checks a permission before starting timers and filling the lists.
' The language strings must load first, because itmAll, itmEnable and itm1003 later become list
' entries or query values and the msg fields become message box text. Choosing an area reloads the
' matching floor list, and choosing a definition floor checks the user's allowed areas before
' drawing the lists, map image and items. Closing or logging out writes a connection log entry.
Imports CyteTecon
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Scrolling
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class ZalmeVio
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Initial Setting"

    '/// load Language--------------------------------------------------------------------
    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)
        ' The XML file is read into a DataSet, with each table acting as a section and each row
        ' giving strings by column name. The table name decides which controls or fields are
        ' filled. Every row of a matching table is applied in turn, so if a table has several rows
        ' the last one wins. A column missing from a row's table makes the DataRow indexer throw.
        Dim dsLanguage As New DataSet
        Dim dtLanguage As New DataTable
        Dim intTable As Integer = 0
        Dim strFilePath As String = ""

        ' The file name is joined to the startup folder with a forward slash, which Windows path
        ' APIs accept as a separator.
        strFilePath = Application.StartupPath & "/" & strLanguageFile
        dsLanguage = XmlHelper.ReadXMLFile(strFilePath)

        ' Cursor
        Cursor.Current = Cursors.WaitCursor
        ' BeginUpdate holds back relayout while many captions change. It is paired with the
        ' EndUpdate after the loops, so an exception inside the loops would leave the group
        ' suspended.
        LayoutControlGroup.BeginUpdate()

        For Each dtLanguage In dsLanguage.Tables
            For Each drLanguage As DataRow In dtLanguage.Rows
                If dtLanguage.TableName = "GraphicMapForm" Then
                    lbMapViewTitle.Text = drLanguage("lbMapViewTitle").ToString.Trim
                    lkExit.Text = drLanguage("lkExit").ToString.Trim
                    lkLogout.Text = drLanguage("lkLogout").ToString.Trim
                    tabMapMonitoring.Text = drLanguage("tabMapMonitoring").ToString.Trim
                    grpMapMoInfo.Text = drLanguage("grpMapMoInfo").ToString.Trim
                    lblMapMoArea.Text = drLanguage("lblMapMoArea").ToString.Trim
                    lblMapMoFloor.Text = drLanguage("lblMapMoFloor").ToString.Trim
                    lblMapMoFix.Text = drLanguage("lblMapMoFix").ToString.Trim
                    grpMapMoEventStatus.Text = drLanguage("grpMapMoEventStatus").ToString.Trim
                    lblMapMoStatus.Text = drLanguage("lblMapMoStatus").ToString.Trim
                    lblMapMoDateTime.Text = drLanguage("lblMapMoDateTime").ToString.Trim
                    lblMapMoDevice.Text = drLanguage("lblMapMoDevice").ToString.Trim
                    lblMapMoName.Text = drLanguage("lblMapMoName").ToString.Trim
                    lblMapMoCoDept.Text = drLanguage("lblMapMoCoDept").ToString.Trim
                    grpMapMoContents.Text = drLanguage("grpMapMoContents").ToString.Trim
                    tabMapMoDoor.Text = drLanguage("MapDoor").ToString.Trim
                    tabMapMoDoorLock.Text = drLanguage("MapDoorLock").ToString.Trim
                    tabMapMoOutputDevice.Text = drLanguage("MapOutput").ToString.Trim
                    tabMapMoInputDevice.Text = drLanguage("MapInput").ToString.Trim
                    lblMapMoDesc.Text = drLanguage("lblMapMoDesc").ToString.Trim
                    tabMapDefinition.Text = drLanguage("tabMapDefinition").ToString.Trim
                    grpMapDefInfo.Text = drLanguage("grpMapDefInfo").ToString.Trim
                    lblMapDefArea.Text = drLanguage("lblMapDefArea").ToString.Trim
                    lblMapDefFloor.Text = drLanguage("lblMapDefFloor").ToString.Trim
                    btMapDefOpenImage.Text = drLanguage("btMapDefOpenImage").ToString.Trim
                    btMapDefSave.Text = drLanguage("btMapDefSave").ToString.Trim
                    grpMapDefMapOption.Text = drLanguage("grpMapDefMapOption").ToString.Trim
                    lblMapDefEnable.Text = drLanguage("lblMapDefEnable").ToString.Trim
                    lblMapDefIconSize.Text = drLanguage("lblMapDefIconSize").ToString.Trim
                    lblMapDefSizeMode.Text = drLanguage("lblMapDefSizeMode").ToString.Trim
                    grpMapDefItemList.Text = drLanguage("grpMapDefItemList").ToString.Trim
                    tabMapDefDoor.Text = drLanguage("MapDoor").ToString.Trim
                    tabMapDefDoorLock.Text = drLanguage("MapDoorLock").ToString.Trim
                    tabMapDefOutputDevice.Text = drLanguage("MapOutput").ToString.Trim
                    tabMapDefInputDevice.Text = drLanguage("MapInput").ToString.Trim
                    lblMapDefDesc.Text = drLanguage("lblMapDefDesc").ToString.Trim

                    ' The status arrays are written at fixed indices, so grdColDoorStatus needs at
                    ' least six slots and the other three arrays at least five each, or the
                    ' assignment throws.
                    grdColDoorStatus(0) = drLanguage("grd0200").ToString.Trim
                    grdColDoorStatus(1) = drLanguage("grd0201").ToString.Trim
                    grdColDoorStatus(2) = drLanguage("grd0202").ToString.Trim
                    grdColDoorStatus(3) = drLanguage("grd0203").ToString.Trim
                    grdColDoorStatus(4) = drLanguage("grd0204").ToString.Trim
                    grdColDoorStatus(5) = drLanguage("grd0205").ToString.Trim
                    grdColInputStatus(0) = drLanguage("grd0300").ToString.Trim
                    grdColInputStatus(1) = drLanguage("grd0301").ToString.Trim
                    grdColInputStatus(2) = drLanguage("grd0302").ToString.Trim
                    grdColInputStatus(3) = drLanguage("grd0303").ToString.Trim
                    grdColInputStatus(4) = drLanguage("grd0304").ToString.Trim
                    grdColOutputStatus(0) = drLanguage("grd0400").ToString.Trim
                    grdColOutputStatus(1) = drLanguage("grd0401").ToString.Trim
                    grdColOutputStatus(2) = drLanguage("grd0402").ToString.Trim
                    grdColOutputStatus(3) = drLanguage("grd0403").ToString.Trim
                    grdColOutputStatus(4) = drLanguage("grd0404").ToString.Trim
                    grdColDoorLockStatus(0) = drLanguage("grd0500").ToString.Trim
                    grdColDoorLockStatus(1) = drLanguage("grd0501").ToString.Trim
                    grdColDoorLockStatus(2) = drLanguage("grd0502").ToString.Trim
                    grdColDoorLockStatus(3) = drLanguage("grd0503").ToString.Trim
                    grdColDoorLockStatus(4) = drLanguage("grd0504").ToString.Trim

                    ' From here on, strings are kept in fields rather than put on a control, so
                    ' they only take effect when other code reads them later.
                    itm0150 = drLanguage("itm0150").ToString.Trim
                    itm0151 = drLanguage("itm0151").ToString.Trim
                    itm0152 = drLanguage("itm0152").ToString.Trim
                    itm0153 = drLanguage("itm0153").ToString.Trim
                    itm0160 = drLanguage("itm0160").ToString.Trim
                    itm0161 = drLanguage("itm0161").ToString.Trim
                    itm0200 = drLanguage("itm0200").ToString.Trim
                    itm0201 = drLanguage("itm0201").ToString.Trim
                    itm0250 = drLanguage("itm0250").ToString.Trim
                    itm0251 = drLanguage("itm0251").ToString.Trim
                    itm0252 = drLanguage("itm0252").ToString.Trim
                    itm0253 = drLanguage("itm0253").ToString.Trim
                    itm0260 = drLanguage("itm0260").ToString.Trim
                    itm0261 = drLanguage("itm0261").ToString.Trim
                    itm0270 = drLanguage("itm0270").ToString.Trim
                    itm0271 = drLanguage("itm0271").ToString.Trim
                ElseIf dtLanguage.TableName = "GraphicMapMessage" Then
                    msg0001 = drLanguage("msg0001").ToString.Trim
                    msg0002 = drLanguage("msg0002").ToString.Trim
                    msg0004 = drLanguage("msg0004").ToString.Trim
                ElseIf dtLanguage.TableName = "CommonItem" Then
                    itmuc00 = drLanguage("itmuc00").ToString.Trim
                    itmuc01 = drLanguage("itmuc01").ToString.Trim
                    itmuc02 = drLanguage("itmuc02").ToString.Trim
                    itmuc03 = drLanguage("itmuc03").ToString.Trim
                    itmuc10 = drLanguage("itmuc10").ToString.Trim
                    itmuc11 = drLanguage("itmuc11").ToString.Trim
                    itmuc20 = drLanguage("itmuc20").ToString.Trim
                    itmucom0 = drLanguage("itmucom0").ToString.Trim
                    itmucom1 = drLanguage("itmucom1").ToString.Trim
                    itmucom2 = drLanguage("itmucom2").ToString.Trim
                    itmucim0 = drLanguage("itmucim0").ToString.Trim
                    itmucim1 = drLanguage("itmucim1").ToString.Trim
                    itmucim2 = drLanguage("itmucim2").ToString.Trim
                    ' itmEnable and itmDisable fill the enable combo in LoadComboList. itmAll
                    ' becomes the "all" entry of the area and floor lists, and LoadFloorList and
                    ' the floor handler compare combo text against it, so those checks depend on
                    ' this exact trimmed string.
                    itmEnable = drLanguage("Enable").ToString.Trim
                    itmDisable = drLanguage("Disable").ToString.Trim
                    itmAll = drLanguage("All").ToString.Trim
                    ' itmSec is the seconds suffix added to the timed menu captions below. Those
                    ' captions only get it if this table is processed before
                    ' DeviceMonitoringControlForm, in the order the DataSet lists its tables.
                    itmSec = drLanguage("itmSec").ToString.Trim
                ElseIf dtLanguage.TableName = "SetupFormItem" Then
                    ' itm1003 is later used as the excluded name in the area and floor queries.
                    itm1003 = drLanguage("itm1003").ToString.Trim
                    itm0031 = drLanguage("itm0031").ToString.Trim
                    itm0032 = drLanguage("itm0032").ToString.Trim
                    itm0033 = drLanguage("itm0033").ToString.Trim
                    itm0034 = drLanguage("itm0034").ToString.Trim
                    itm0035 = drLanguage("itm0035").ToString.Trim
                    itm0036 = drLanguage("itm0036").ToString.Trim
                    itm0037 = drLanguage("itm0037").ToString.Trim
                    itm0038 = drLanguage("itm0038").ToString.Trim
                    itm0051 = drLanguage("itm0051").ToString.Trim
                    itm0052 = drLanguage("itm0052").ToString.Trim
                    itm0053 = drLanguage("itm0053").ToString.Trim
                ElseIf dtLanguage.TableName = "commonMessage" Then
                    msgUserPermissionDeny = drLanguage("msgUserPermissionDeny").ToString.Trim
                    msg0901 = drLanguage("msg0901").ToString.Trim
                    msg0902 = drLanguage("msg0902").ToString.Trim
                    msg0903 = drLanguage("msg0903").ToString.Trim
                    msg0904 = drLanguage("msg0904").ToString.Trim
                    msg0905 = drLanguage("msg0905").ToString.Trim
                Else
                    ' For each menu, item 0 gets a fixed English caption and item 1 is left
                    ' untouched. Items 2 to 6 get the action, three timed versions and the
                    ' opposite action. For example, with btDoorUnlock "Unlock" and itmSec "s",
                    ' item 4 reads "Unlock (10s)".
                    If dtLanguage.TableName = "DeviceMonitoringControlForm" Then
                        DoorMenuStrip.Items(0).Text = "Door Name"
                        DoorMenuStrip.Items(2).Text = drLanguage("btDoorUnlock").ToString.Trim
                        DoorMenuStrip.Items(3).Text = drLanguage("btDoorUnlock").ToString.Trim & " (3" & itmSec & ")"
                        DoorMenuStrip.Items(4).Text = drLanguage("btDoorUnlock").ToString.Trim & " (10" & itmSec & ")"
                        DoorMenuStrip.Items(5).Text = drLanguage("btDoorUnlock").ToString.Trim & " (60" & itmSec & ")"
                        DoorMenuStrip.Items(6).Text = drLanguage("btDoorLock").ToString.Trim

                        ' The door lock menu reuses the door keys btDoorUnlock and btDoorLock item
                        ' for item, so both menus always show the same action text.
                        DoorLockMenuStrip.Items(0).Text = "Door Lock Name"
                        DoorLockMenuStrip.Items(2).Text = drLanguage("btDoorUnlock").ToString.Trim
                        DoorLockMenuStrip.Items(3).Text = drLanguage("btDoorUnlock").ToString.Trim & " (3" & itmSec & ")"
                        DoorLockMenuStrip.Items(4).Text = drLanguage("btDoorUnlock").ToString.Trim & " (10" & itmSec & ")"
                        DoorLockMenuStrip.Items(5).Text = drLanguage("btDoorUnlock").ToString.Trim & " (60" & itmSec & ")"
                        DoorLockMenuStrip.Items(6).Text = drLanguage("btDoorLock").ToString.Trim
                        ' OutputMenuStrip
                        OutputMenuStrip.Items(0).Text = "Output Name"
                        ' The output menu follows the same layout with btOutputON for items 2 to 5
                        ' and btOutputOFF for item 6.
                        OutputMenuStrip.Items(2).Text = drLanguage("btOutputON").ToString.Trim
                        OutputMenuStrip.Items(3).Text = drLanguage("btOutputON").ToString.Trim & " (3" & itmSec & ")"
                        OutputMenuStrip.Items(4).Text = drLanguage("btOutputON").ToString.Trim & " (10" & itmSec & ")"
                        OutputMenuStrip.Items(5).Text = drLanguage("btOutputON").ToString.Trim & " (60" & itmSec & ")"
                        OutputMenuStrip.Items(6).Text = drLanguage("btOutputOFF").ToString.Trim
                    ElseIf dtLanguage.TableName = "DeviceMonitoringControlMessage" Then
                        msg0601 = drLanguage("msg0601").ToString.Trim
                        msg0602 = drLanguage("msg0602").ToString.Trim
                        msg1501 = drLanguage("msg1501").ToString.Trim
                        msg1502 = drLanguage("msg1502").ToString.Trim
                        msg1503 = drLanguage("msg1503").ToString.Trim
                        msg1504 = drLanguage("msg1504").ToString.Trim
                        msg1505 = drLanguage("msg1505").ToString.Trim
                        msg1506 = drLanguage("msg1506").ToString.Trim
                    End If
                End If
            Next
        Next
        ' Ends the update begun before the loops and restores the cursor.
        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub ZalmeVio_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    End Sub

    ''' <summary>
    ''' Every normal close, including the one started from lkExit, logs the logout and disconnects.
    ''' Paths that stop the program with End do not raise this event, which is why they disconnect
    ''' on their own before ending.
    ''' </summary>
    Private Sub ZalmeVio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveConnectionLog(gLoginID, lbMapViewTitle.Text, "Logout", "")
        DatabaseHelper.DisconnectDatabase()
    End Sub


    ''' <summary>
    ''' The login comes first, then the language, connection and permission check. Timers, the map
    ''' size and the lists come after that, and the login log entry is written last, once all setup
    ''' has succeeded.
    ''' </summary>
    Private Sub ZENMELINMap_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        DevExpress.UserSkins.BonusSkins.Register()
        Me.Text = "Graphic Map :: VantagePoint"
        Dim strUserName As String = ""
        Dim strUserPwd As String = ""
        Dim bolAutoLoginPass As Boolean = False
        Try

            ' If fewer than two arguments are given, indexing CommandLineArgs throws. Control then
            ' drops into the Catch, which shows the interactive login, so a plain start without
            ' arguments always takes that path.
            strUserName = My.Application.CommandLineArgs(0)
            strUserPwd = My.Application.CommandLineArgs(1)
            Dim Login As New Login
            ' The Login form is shown and then hidden, so AutoLogin runs on a created but
            ' invisible form.
            Login.Show()
            Login.Visible = False
            bolAutoLoginPass = Login.AutoLogin(strUserName, strUserPwd)
            If bolAutoLoginPass = False Then
                ' The language is loaded here so that the denial message has text. End then stops
                ' the process at once, without FormClosing.
                LoadLanguageXml(gLanguage)
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End

            End If
        Catch
            ' Any exception in the Try block also lands here, including one from AutoLogin itself,
            ' and the user logs in through a modal dialog.
            Dim frmLogin As New Login()
            frmLogin.ShowDialog(Me)
        End Try
        '//Load Language File
        LoadLanguageXml(gLanguage)

        ' Connection Database
        DatabaseHelper.ConnectDatabase()

        ' user permission limit
        If CheckUserAccountPermissioin(gLoginID, "8") = False Then
            ' The database is closed here because End skips the FormClosing handler that would
            ' normally disconnect.
            DatabaseHelper.DisconnectDatabase()
            MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
            End
        End If

        ' The event query start is stamped as yyyyMMddHHmmss just before the event timer is
        ' enabled. For example, a time of 14:05:09 ends the string in 140509.
        datEventQueryDate = Format(Date.Now, "yyyyMMddHHmmss")
        tmrEventStatus.Enabled = True

        tmrCommAndDeviceStatus.Enabled = True
        tmrViewEventMngt.Enabled = True

        ' The map size is captured before the window is maximized. It therefore holds the
        ' picture's size at this moment, not a size after any resize that maximizing may cause.
        mMapWidth = peMapMo.Width
        mMapHeight = peMapMo.Height
        Me.WindowState = FormWindowState.Maximized


        ' User access Authority
        UserAccountAuthorityList(gLoginID)

        'Area list
        LoadAreaList()

        ' Combo
        LoadComboList()

        ' save log
        SaveConnectionLog(gLoginID, lbMapViewTitle.Text, "Login", "")
    End Sub


    ''' <summary>
    ''' Close raises FormClosing, which writes the logout log entry and disconnects, so no extra
    ''' cleanup is needed here.
    ''' </summary>
    Private Sub lkExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkExit.Click
        Dim rs As MsgBoxResult = MsgBox(msg0001, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If rs = vbYes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' After confirming, the logout is logged and the login dialog is shown modally. Then gLoginID,
    ''' now the newly logged-in user, is checked again for the same permission. A refused user ends
    ''' the program after a disconnect. An accepted one gets a new login entry, and the lists
    ''' already filled stay as they are.
    ''' </summary>
    Private Sub lkLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lkLogout.Click
        Dim rs As MsgBoxResult = MsgBox(msg0002, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VantagePoint")
        If rs = vbYes Then
            SaveConnectionLog(gLoginID, lbMapViewTitle.Text, "Logout", "")
            Dim frmLogin As New Login()
            frmLogin.ShowDialog(Me)
            If CheckUserAccountPermissioin(gLoginID, "8") = False Then
                DatabaseHelper.DisconnectDatabase()
                MsgBox(msgUserPermissionDeny, MsgBoxStyle.Exclamation, "VantagePoint")
                End
            End If
            SaveConnectionLog(gLoginID, lbMapViewTitle.Text, "Login", "")
        End If
    End Sub

#End Region


#Region "List Value"

    ''' <summary>
    ''' Clears and refills the enable combo so repeated calls do not add duplicates. Index 0 is the
    ''' enable entry, so the combo starts on enable.
    ''' </summary>
    Private Sub LoadComboList()
        cbeMapDefEnable.Properties.Items.Clear()
        cbeMapDefEnable.Properties.Items.Add(itmEnable)
        cbeMapDefEnable.Properties.Items.Add(itmDisable)
        cbeMapDefEnable.SelectedIndex = 0
    End Sub

    '/// 구역 List
    Private Sub LoadAreaList()
        ' Both area combos get the same items: a blank entry at index 0, itmAll at index 1, then
        ' the area names in sorted order. The one area whose name equals itm1003 is left out.
        ' Index 0 is selected at the end, which can raise the combos' SelectedIndexChanged
        ' handlers and so trigger a floor list reload.
        Dim rdData As OleDbDataReader
        Dim strQuery As String = ""
        Cursor.Current = Cursors.WaitCursor
        LayoutControlGroup.BeginUpdate()

        cbeMapDefArea.Properties.Items.Clear()
        cbeMapMoArea.Properties.Items.Clear()
        cbeMapDefArea.Properties.Items.Add("")
        cbeMapMoArea.Properties.Items.Add("")
        cbeMapDefArea.Properties.Items.Add(itmAll)
        cbeMapMoArea.Properties.Items.Add(itmAll)
        ' Apostrophes are doubled so the localized name stays inside the N'' literal. For example,
        ' a'b is sent as a''b.
        strQuery = "SELECT AreaName FROM Data_Area WHERE AreaName <> N'" & Replace(CStr(itm1003), "'", "''") & "' ORDER  BY AreaName"
        rdData = DatabaseHelper.cmdExcuteReader(strQuery)
        ' If the reader is Nothing, both combos keep only the blank and itmAll entries.
        If Not (rdData Is Nothing) Then
            Do While rdData.Read()
                cbeMapDefArea.Properties.Items.Add(Trim(rdData("AreaName").ToString))
                cbeMapMoArea.Properties.Items.Add(Trim(rdData("AreaName").ToString))
            Loop
            rdData.Close()
        End If

        cbeMapDefArea.SelectedIndex = 0
        cbeMapMoArea.SelectedIndex = 0

        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' "Definition" picks the definition combos, and any other value picks the monitoring combos.
    ''' There are three outcomes by area text. A blank area leaves only a blank floor entry. itmAll
    ''' replaces the floor list with one itmAll entry. A named area gives a blank entry plus the
    ''' sorted floor names except itm1003, and clears that tab's map image.
    ''' </summary>
    Private Sub LoadFloorList(ByVal paMapType As String)
        Dim rdData As OleDbDataReader
        Dim strQuery As String = ""
        Dim strArea As String

        If paMapType = "Definition" Then
            strArea = cbeMapDefArea.Text.Trim
        Else
            strArea = cbeMapMoArea.Text.Trim
        End If

        Cursor.Current = Cursors.WaitCursor
        LayoutControlGroup.BeginUpdate()
        If paMapType = "Definition" Then
            cbeMapDefFloor.Properties.Items.Clear()
            cbeMapDefFloor.Properties.Items.Add("")
        Else
            cbeMapMoFloor.Properties.Items.Clear()
            cbeMapMoFloor.Properties.Items.Add("")
        End If

        ' The area text is compared exactly after trimming, so an area named like itmAll with
        ' extra inner spaces would count as a named area.
        If strArea <> itmAll Then
            If strArea = "" Then
                If paMapType = "Definition" Then
                    cbeMapDefFloor.SelectedIndex = 0
                Else
                    cbeMapMoFloor.SelectedIndex = 0
                End If
            Else
                strQuery = "SELECT Floor FROM Data_AreaFloor WHERE Floor <> N'" & Replace(CStr(itm1003), "'", "''") & "' ORDER BY Floor"
                rdData = DatabaseHelper.cmdExcuteReader(strQuery)
                If Not (rdData Is Nothing) Then
                    Do While rdData.Read()
                        If paMapType = "Definition" Then
                            cbeMapDefFloor.Properties.Items.Add(Trim(rdData("Floor").ToString))
                        Else
                            cbeMapMoFloor.Properties.Items.Add(Trim(rdData("Floor").ToString))
                        End If
                    Loop
                    rdData.Close()
                End If

                ' After a reload the blank floor is selected and the old map image is removed, so
                ' no floor's image stays visible once the area changes.
                If paMapType = "Definition" Then
                    cbeMapDefFloor.SelectedIndex = 0
                    peMapDef.Image = Nothing
                Else
                    cbeMapMoFloor.SelectedIndex = 0
                    peMapMo.Image = Nothing
                End If
            End If

        Else
            If strArea = itmAll Then
                If paMapType = "Definition" Then
                    cbeMapDefFloor.Properties.Items.Clear()
                    cbeMapDefFloor.Properties.Items.Add(itmAll)
                    cbeMapDefFloor.SelectedIndex = 0
                Else
                    cbeMapMoFloor.Properties.Items.Clear()
                    cbeMapMoFloor.Properties.Items.Add(itmAll)
                    cbeMapMoFloor.SelectedIndex = 0
                End If
            End If

        End If
        LayoutControlGroup.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Map View"

    ''' <summary>
    ''' The buttons are set from the floor text as it is before LoadFloorList resets the floor to
    ''' its first entry. The floor handler that this reset can raise then sets the buttons again.
    ''' </summary>
    Private Sub cbeMapDefArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeMapDefArea.SelectedIndexChanged

        If (cbeMapDefArea.Text.Trim <> "") And (cbeMapDefFloor.Text.Trim <> "") Then
            btMapDefOpenImage.Enabled = True
            btMapDefSave.Enabled = True
        Else
            btMapDefOpenImage.Enabled = False
            btMapDefSave.Enabled = False
        End If

        LoadFloorList("Definition")

    End Sub

    ''' <summary>
    ''' The map picture is cleared and its child controls removed first, so items from the previous
    ''' floor never stay on the new one.
    ''' </summary>
    Private Sub cbeMapDefFloor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeMapDefFloor.SelectedIndexChanged
        Dim bolArea As Boolean = False

        peMapDef.Image = Nothing

        ' Choosing itmAll as the floor forces the area text to itmAll as well, keeping the pair
        ' consistent for the permission check and the loaders.
        If cbeMapDefFloor.Text = itmAll Then
            cbeMapDefArea.Text = itmAll
        End If

        If (cbeMapDefArea.Text.Trim <> "") And (cbeMapDefFloor.Text.Trim <> "") Then
            grpMapDefDetail.Text = cbeMapDefArea.Text & " - " & cbeMapDefFloor.Text
        Else
            grpMapDefDetail.Text = " "
        End If

        peMapDef.Controls.Clear()

        ' Access is granted if the first entry of gUserAuthAreaList equals MapLocationAll, or if
        ' either combo is blank. Otherwise an entry must match "area || floor" exactly. For area
        ' B1 and floor 2F, the list must hold "B1 || 2F". Index 0 is read here, so the list must
        ' not be empty.
        If (gUserAuthAreaList(0) = MapLocationAll) Or (cbeMapDefArea.Text.Trim = "") Or (cbeMapDefFloor.Text.Trim = "") Then
            bolArea = True
        Else
            For i As Integer = 0 To gUserAuthAreaList.Count - 1
                If gUserAuthAreaList(i) = cbeMapDefArea.Text.Trim & " || " & cbeMapDefFloor.Text.Trim Then
                    bolArea = True
                End If
            Next i
        End If

        If bolArea = False Then
            btMapDefOpenImage.Enabled = False
            btMapDefSave.Enabled = False
        Else
            btMapDefOpenImage.Enabled = True
            btMapDefSave.Enabled = True
            ' The lists are filled first, then the background image, then the placed items on top
            ' of it. SyncMapDefItem runs last, after both the lists and the items exist.
            ShowDoorList(cbeMapDefArea.Text, cbeMapDefFloor.Text, "Definition")
            ShowDoorLockList(cbeMapDefArea.Text, cbeMapDefFloor.Text, "Definition")
            ShowOutputList(cbeMapDefArea.Text, cbeMapDefFloor.Text, "Definition")
            ShowInputList(cbeMapDefArea.Text, cbeMapDefFloor.Text, "Definition")

            ShowMapImage(cbeMapDefArea.Text, cbeMapDefFloor.Text, "Definition")

            ShowMapItem(cbeMapDefArea.Text, cbeMapDefFloor.Text, "Definition")

            SyncMapDefItem()

            ' A blank area or floor passes the check above, so the buttons are tested again here
            ' and stay disabled until both are chosen.
            If (cbeMapDefArea.Text.Trim <> "") And (cbeMapDefFloor.Text.Trim <> "") Then
                btMapDefOpenImage.Enabled = True
                btMapDefSave.Enabled = True
            Else
                btMapDefOpenImage.Enabled = False
                btMapDefSave.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The floors are reloaded first, then the chosen area is stored in mCrtArea.
    ''' </summary>
    Private Sub cbeMapMoArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeMapMoArea.SelectedIndexChanged
        LoadFloorList("Monitoring")
        mCrtArea = cbeMapMoArea.Text

    End Sub

    ''' <summary>
    ''' TextChanged also updates mCrtArea, so text set in code or typed without a change of
    ''' selection is still recorded.
    ''' </summary>
    Private Sub cbeMapMoArea_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeMapMoArea.TextChanged
        mCrtArea = cbeMapMoArea.Text
    End Sub


#End Region

End Class
