' Fills the main communication window's captions, message texts and grid column headings from a
' language XML file, and turns closing into hiding in the system tray. The message and heading
' fields hold Nothing until LoadLanguageXml fills them. Closing depends on gExit and the close
' reason. In the usual case the form minimizes, Resize shows the tray icon and a balloon, and a
' double-click on that icon restores the window. Only a real close kills the communication
' modules, saves the logout record and disconnects the database.
#Region "Imports"
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Threading

Imports CyteTecon.XmlHelper
#End Region

Partial Public Class DrameZa
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btDeviceMoCon As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents picCompanyLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lbCopyRight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrUDP As System.Windows.Forms.Timer
    Friend WithEvents tmrDateTimeSync As System.Windows.Forms.Timer
    Friend WithEvents tmrSIIntegration As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents tmrFireUnlock As System.Windows.Forms.Timer
    Friend WithEvents tmrInputRelationOP As System.Windows.Forms.Timer
    Friend WithEvents btVideoManagement As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem

    ' Language Resource Section
    '****************************************
    Private gExit As Boolean
    ''' <summary>
    ''' Filled by LoadLanguageXml from the CommunicationMainMessage table; they hold Nothing until
    ''' it runs.
    ''' </summary>
    Private msg0001, msg0002, msg0101 As String
    Private msg0102, msg0103 As String
    ''' <summary>
    ''' These two, msgUserPermissionDeny and msgNeedFWUpgrade are all taken from the commonMessage
    ''' table.
    ''' </summary>
    Private msg0901, msg1001 As String
    Private msgUserPermissionDeny As String
    Private msgNeedFWUpgrade As String
    ''' <summary>
    ''' Taken from the SetupFormItem table, which supplies only this one value here.
    ''' </summary>
    Private itm2021 As String
    ''' <summary>
    ''' An upper bound of 14 gives 15 slots, one per key grd0100 through grd0114. The last two
    ''' digits of each key are its index, so grd0107 lands in slot 7.
    ''' </summary>
    Private grdColCommunicationStatus(14) As String
    '****************************************

    Private Sub LoadLanguageXml(ByVal strLanguageFile As String)

        Dim xmlPath As String = ""
        Dim xmlDataset As New DataSet
        Dim xmlTable As New DataTable
        Dim intCnt As Integer = 0
        Dim xmlRow As DataRow
        ' The file name is resolved relative to the folder of the running executable, not the
        ' current working directory.
        xmlPath = Application.StartupPath + "/" + strLanguageFile

        xmlDataset = ReadXMLFile(xmlPath)

        ' The wait cursor is set after the file has been read, so it covers only the caption
        ' updates.
        Cursor.Current = Cursors.WaitCursor

        ' BeginUpdate holds back layout recalculation while many captions change, and the matching
        ' EndUpdate below applies it once.
        Me.LayoutControlGroup.BeginUpdate()

        ' Tables are matched by name, and any other table is ignored. Each row of a matching table
        ' writes to the same targets, so with several rows the last one wins.
        For Each xmlTable In xmlDataset.Tables
            For Each xmlRow In xmlTable.Rows
                If xmlTable.TableName = "CommunicationMainForm" Then
                    ' Indexing a DataRow by a column name it does not have throws, so every key
                    ' read in a branch must exist in that table.
                    Me.lkExit.Text = xmlRow("lkExit").ToString.Trim()
                    Me.lkLogout.Text = xmlRow("lkLogout").ToString.Trim()

                    Me.tabFunction.Text = xmlRow("tabFunction").ToString.Trim()
                    Me.btEvtMo.Text = xmlRow("btEvtMo").ToString.Trim()
                    Me.btDeviceMoCon.Text = xmlRow("btDeviceMoCon").ToString.Trim()
                    Me.btGraphicMap.Text = xmlRow("btGraphicMap").ToString.Trim()
                    Me.btReport.Text = xmlRow("btReport").ToString.Trim()
                    Me.btCardHolderMngt.Text = xmlRow("btCardHolderMngt").ToString.Trim()
                    Me.btTimeAtt.Text = xmlRow("btTimeAtt").ToString.Trim()
                    Me.btQckDvcInfo.Text = xmlRow("btQckDvcInfo").ToString.Trim()
                    Me.btDvcInfoMngt.Text = xmlRow("btDvcInfoMngt").ToString.Trim()
                    Me.btMngtTool.Text = xmlRow("btMngtTool").ToString.Trim()

                    Me.tabCommunication.Text = xmlRow("tabCommunication").ToString.Trim()
                    Me.grpConnectionStatus.Text = xmlRow("grpConnectionStatus").ToString.Trim()
                    Me.grpCommunicationLog.Text = xmlRow("grpCommunicationLog").ToString.Trim()
                    Me.btRestart.Text = xmlRow("btRestart").ToString.Trim()
                    Me.btClear.Text = xmlRow("btClear").ToString.Trim()
                ElseIf xmlTable.TableName = "CommunicationMainMessage" Then
                    msg0001 = xmlRow("msg0001").ToString.Trim()
                    msg0002 = xmlRow("msg0002").ToString.Trim()

                    msg0101 = xmlRow("msg0101").ToString.Trim()
                    msg0102 = xmlRow("msg0102").ToString.Trim()
                    msg0103 = xmlRow("msg0103").ToString.Trim()
                ElseIf xmlTable.TableName = "CommunicationMainItem" Then
                    ' The grid header texts are stored by position, so the column order depends on
                    ' these key numbers.
                    grdColCommunicationStatus(0) = xmlRow("grd0100").ToString.Trim()
                    grdColCommunicationStatus(1) = xmlRow("grd0101").ToString.Trim()
                    grdColCommunicationStatus(2) = xmlRow("grd0102").ToString.Trim()
                    grdColCommunicationStatus(3) = xmlRow("grd0103").ToString.Trim()
                    grdColCommunicationStatus(4) = xmlRow("grd0104").ToString.Trim()
                    grdColCommunicationStatus(5) = xmlRow("grd0105").ToString.Trim()
                    grdColCommunicationStatus(6) = xmlRow("grd0106").ToString.Trim()
                    grdColCommunicationStatus(7) = xmlRow("grd0107").ToString.Trim()
                    grdColCommunicationStatus(8) = xmlRow("grd0108").ToString.Trim()
                    grdColCommunicationStatus(9) = xmlRow("grd0109").ToString.Trim()
                    grdColCommunicationStatus(10) = xmlRow("grd0110").ToString.Trim()
                    grdColCommunicationStatus(11) = xmlRow("grd0111").ToString.Trim()
                    grdColCommunicationStatus(12) = xmlRow("grd0112").ToString.Trim()
                    grdColCommunicationStatus(13) = xmlRow("grd0113").ToString.Trim()
                    grdColCommunicationStatus(14) = xmlRow("grd0114").ToString.Trim()


                ElseIf xmlTable.TableName = "commonMessage" Then
                    msgUserPermissionDeny = xmlRow("msgUserPermissionDeny").ToString.Trim()
                    msgNeedFWUpgrade = xmlRow("msgNeedFWUpgrade").ToString.Trim()
                    msg0901 = xmlRow("msg0901").ToString.Trim()
                    msg1001 = xmlRow("msg1001").ToString.Trim()
                ElseIf xmlTable.TableName = "SetupFormItem" Then
                    itm2021 = xmlRow("itm2021").ToString.Trim()
                End If
            Next

        Next

        Me.LayoutControlGroup.EndUpdate()

        Cursor.Current = Cursors.Default

    End Sub

    '****************************************

    Private Sub DrameZa_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Closing only really ends the program when gExit is True or Windows is shutting down or
    ''' logging off. Otherwise the close is cancelled
    ''' and the window drops to the tray, so the communication modules keep running.
    ''' </summary>
    Private Sub DrameZa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' gExit defaults to False, and only the WindowsShutDown reason bypasses it. Any other
        ' reason, including the user clicking the close box or Close being called, takes this tray
        ' branch.
        If Not gExit AndAlso e.CloseReason <> System.Windows.Forms.CloseReason.WindowsShutDown Then
            NotifyIcon.Visible = True

            ' The selector is a fixed literal, so the branch taken is the one that loads
            ' Zalvefen_ICON. The other branches only pick other branded icons.
            Select Case "BRIROBEX"
                Case "BRIROBEX"
                    NotifyIcon.Icon = My.Resources.Zalvefen_ICON
                Case "RENLAVO"
                    NotifyIcon.Icon = My.Resources.RenlaVo_ICON
                Case "FENVOLOR"
                    NotifyIcon.Icon = My.Resources.FENVOLOR_ICON
                Case "JUNGBUSECURITY"
                    NotifyIcon.Icon = My.Resources.OBLANOR_Security_ICON
                Case "WELRALIN"
                    NotifyIcon.Icon = My.Resources.WELRALIN_ICON
                Case "SOLLAZA"
                    NotifyIcon.Icon = My.Resources.SOLLAZA_ICON
                Case "ELDAVO"
                    NotifyIcon.Icon = My.Resources.BrivaDor_ICON
                Case Else
                    NotifyIcon.Icon = My.Resources.VALVIVEL_ICON
            End Select
            NotifyIcon.BalloonTipText = "Access Control System"
            NotifyIcon.BalloonTipTitle = "ZalveFen"
            ' The balloon timeout is given in milliseconds.
            NotifyIcon.ShowBalloonTip(2000)
            ' Minimizing a window that was not already minimized raises Resize, whose handler
            ' repeats the tray setup. Setting e.Cancel keeps the form open.
            Me.WindowState = FormWindowState.Minimized
            e.Cancel = True
        Else
            '******
            'Kill CommModule
            '******
            CyteTecon.CommunicationFunctionsFingerprintUC.KillCommModule_FingerprintUC()
            ' The fingerprint, general and biometrics modules are killed first.
            ' CloseCommDeviceStatus and KillAllModules follow.
            CyteTecon.CommunicationFunctions.KillCommModule()
            CyteTecon.CommunicationFunctions.KillCommBioMetricsModule()

            CloseCommDeviceStatus()

            KillAllModules()

            ' Save Log
            CyteTecon.LogManagement.SaveConnectionLog(CyteTecon.Common.gLoginID, lbTitle.Text, "Logout", "")
            ' Disconnecting comes last, after the logout record has been saved with the current
            ' login ID and the window title.
            CyteTecon.DatabaseHelper.DisconnectDatabase()
        End If
    End Sub

    Private Sub DrameZa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Any minimize, whether by the user or by FormClosing, shows the tray icon. The window is
        ' only minimized here, not hidden.
        If Me.WindowState = FormWindowState.Minimized Then
            NotifyIcon.Visible = True

            ' Uses the same fixed selector as FormClosing, so both paths show Zalvefen_ICON.
            Select Case "BRIROBEX"
                Case "BRIROBEX"
                    NotifyIcon.Icon = My.Resources.Zalvefen_ICON
                Case "RENLAVO"
                    NotifyIcon.Icon = My.Resources.RenlaVo_ICON
                Case "FENVOLOR"
                    NotifyIcon.Icon = My.Resources.FENVOLOR_ICON
                Case "JUNGBUSECURITY"
                    NotifyIcon.Icon = My.Resources.OBLANOR_Security_ICON
                Case "WELRALIN"
                    NotifyIcon.Icon = My.Resources.WELRALIN_ICON
                Case "SOLLAZA"
                    NotifyIcon.Icon = My.Resources.SOLLAZA_ICON
                Case "ELDAVO"
                    NotifyIcon.Icon = My.Resources.BrivaDor_ICON
                Case Else
                    NotifyIcon.Icon = My.Resources.VALVIVEL_ICON
            End Select

            ' These balloon texts are literals and are not taken from the language file.
            NotifyIcon.BalloonTipText = "Access Control System"
            NotifyIcon.BalloonTipTitle = "ZalveFen"
            NotifyIcon.ShowBalloonTip(2000)
        End If
    End Sub

    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        ' Restores the window from the tray. The tray icon stays visible because its Visible flag
        ' is not reset here.
        Me.Show()
        Me.Focus()
        Me.WindowState = FormWindowState.Normal
    End Sub

End Class
