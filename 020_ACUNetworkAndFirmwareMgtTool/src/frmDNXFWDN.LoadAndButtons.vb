' Sets up and drives the main form for finding controllers on the network, choosing one,
' connecting to it and sending it firmware. The Load handler builds a DataSet of controllers and
' their extension boards, joined on MAC address, and binds it to the grid. It also opens the UDP
' client and starts the receive thread before choosing which setup buttons to show. A click on a
' grid row copies that controller's settings into the edit boxes and sets m_DestMac, m_DestIP and
' m_DeviceType. The connect button needs those fields and calls ConnectDnX, while a timer keeps
' polling aSocket to repaint the connection status and buttons.
Imports DevExpress.UserSkins
Imports DevExpress.Skins

Imports System
Imports DevExpress.LookAndFeel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.IO.File

Imports System.Threading
Imports System.Runtime.InteropServices

Imports Import = System.Runtime.InteropServices.DllImportAttribute

Imports System.Net.Sockets
Partial Public Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmDNXFWDN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the bonus skin library so the skin names set below and offered in
        ' ComboBoxEdit1 can be found by name.
        BonusSkins.Register()
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = "Metropolis Dark"
        AddHandler ComboBoxEdit1.SelectedIndexChanged, AddressOf ComboBoxEdit1_SelectedIndexChanged
        LoadgvControllerCaption()
        ' The list sources and both tables are created fresh on each load, and both tables must
        ' have their columns before they are added to the DataSet and related.
        ListDataSource = New System.Collections.ArrayList
        ListDataSourceExtBoard = New System.Collections.ArrayList
        mtController = New DataTable
        mtExtensionBoard = New DataTable
        SetDataTableController(mtController)
        SetDataTableExtensionBoard(mtExtensionBoard)
        msController = New DataSet
        msController.Tables.Add(mtController)
        msController.Tables.Add(mtExtensionBoard)
        ' The relation name is the grid's detail level; boards may be listed before their controller.
        msController.Relations.Add("ExtensionBoard", mtController.Columns("MACAddress"), mtExtensionBoard.Columns("MACAddress"), False)
        ' Binding happens after the relation exists, and the extension board captions are loaded
        ' only after this.
        setGridDataSource(msController)
        LoadgvExtensionBoardCaption()
        strSWType = "INTERNAL"
        ' strSWType ends up empty here, so the INTERNAL check further down falls to its Else
        ' branch at load.
        strSWType = ""
        Me.ComboBoxEdit1.Properties.Items.Add("Sharp Plus")
        Me.ComboBoxEdit1.Properties.Items.Add("Metropolis Dark")
        Me.ComboBoxEdit1.Properties.Items.Add("Darkroom")
        Me.ComboBoxEdit1.Properties.Items.Add("DevExpress Dark Style")
        ' The UDP client is bound to server_port before Start_Receive runs on its own thread; the
        ' UdpClient constructor throws a SocketException if that port is already taken.
        myUDPClient = New System.Net.Sockets.UdpClient(server_port)
        btnClose.Focus()

        startReceive = New System.Threading.Thread(AddressOf Start_Receive)
        startReceive.Start()

        ' INTERNAL makes the device type and MAC fields editable and shows only the combined
        ' MAC/OEM setup group; any other value makes them read-only and shows only the network
        ' info group.
        If (strSWType = "INTERNAL") Then
            txtDeviceType.Properties.ReadOnly = False
            txtMacAddress.Properties.ReadOnly = False
            lcMACSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcIPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            lcNewSetNetMacOem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lcNewSetNetworkInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Else
            txtDeviceType.Properties.ReadOnly = True
            txtMacAddress.Properties.ReadOnly = True
            btnMACSetup.Visible = False
            btnNewSetNetMacOem.Visible = False
            btnIPSetup.Visible = True
            btnNewSetNetworkInfo.Visible = True
            txtOEMCode.Visible = False

            lcMACSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcIPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcNewSetNetMacOem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcNewSetNetworkInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' The form is pinned to the top-left corner and made 30 pixels shorter than the primary
        ' screen, so a 1080-pixel-high screen gives a 1050-pixel form.
        Me.Location = New Point(0, 0)
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The empty Catch covers aSocket being Nothing or already closed, so shutdown goes ahead
        ' either way.
        Try
            If (aSocket.Connected) Then
                aSocket.Close()
            End If
        Catch
        End Try
        aSocket = Nothing
        ' End stops the whole process right after the form closes, which also ends the receive
        ' thread started in Load.
        Me.Close()
        End
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        OpenFileDialog.ShowDialog()
    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Dim strResult As Boolean

        ' All seven fields must be filled, normally by a grid row click; if any is blank after
        ' trimming, the click does nothing and shows no message.
        If (txtIP.Text.Trim() = "") Or _
        (txtGateway.Text.Trim() = "") Or _
        (txtSubnetMask.Text.Trim() = "") Or _
        (txtMacAddress.Text.Trim() = "") Or _
        (txtPort.Text.Trim() = "") Or _
        (txtWebPort.Text.Trim() = "") Or _
        (txtWebPassword.Text.Trim() = "") Then
            Exit Sub
        End If
        ' ConnectDnX returns a Boolean, despite the variable's name, and it picks which of the two
        ' button layouts below is applied.
        strResult = ConnectDnX()
        Select Case strResult
            Case True
                lcbtnConnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lcbtnDisconnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                btnDisconnect.Enabled = True
                btnDownload.Enabled = True
                btnNewSetNetworkInfo.Enabled = False
                btnMACSetup.Enabled = False
                btnNewSetNetMacOem.Enabled = False
                btnOpen.Enabled = True
                btnConnect.ForeColor = Color.Gray
                btnDisconnect.ForeColor = Color.Gold
                btnDownload.ForeColor = Color.Gold
                btnOpen.ForeColor = Color.Gold
                btnNewSetNetworkInfo.ForeColor = Color.Gray
                btnMACSetup.ForeColor = Color.Gray
                ' The grid is disabled while connected so the chosen controller and the m_Dest
                ' values cannot change under an open connection.
                grdSrchControllers.Enabled = False
                btnDownload.Focus()

            Case False
                lcbtnDisconnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lcbtnConnect.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                btnConnect.Enabled = True
                btnDownload.Enabled = False
                btnNewSetNetworkInfo.Enabled = True
                btnMACSetup.Enabled = False
                btnNewSetNetMacOem.Enabled = False
                btnOpen.Enabled = False
                btnConnect.ForeColor = Color.Gold
                btnDisconnect.ForeColor = Color.Gray
                btnDownload.ForeColor = Color.Gray
                btnOpen.ForeColor = Color.White
                btnNewSetNetworkInfo.ForeColor = Color.Gold
                btnMACSetup.ForeColor = Color.Red
                ' After a failed connection the grid is re-enabled so another controller can be
                ' picked, and the open and download buttons stay disabled.
                grdSrchControllers.Enabled = True
                btnSearchDevice.Focus()
        End Select
    End Sub

    Private Sub chkIPSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIPSearch.CheckedChanged
        If (chkIPSearch.Checked) Then
            txtIPSearch.Enabled = True
        Else
            txtIPSearch.Enabled = False
        End If
    End Sub

    Private Sub cboDestOffset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDestOffset.SelectedIndexChanged

        ' Only the fifth choice, index 4, lets the user type a destination offset; every other
        ' choice disables the box and hides its label.
        Select Case Me.cboDestOffset.SelectedIndex
            Case 4
                Me.txtDestOffset.Enabled = True
                Me.lblDestOffset.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case Else
                Me.txtDestOffset.Enabled = False
                Me.lblDestOffset.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select

    End Sub

    Private Sub GrdSrchControllers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdSrchControllers.Click
        ' With no rows, only the network info button is disabled, and the edit boxes keep what
        ' they held before.
        If (gvControllerList.DataRowCount > 0) Then
            Try
                ' Column 9 of the focused row is blanked before any other field is read.
                gvControllerList.SetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(9), " ")
                ' Grid columns are read by position: 0 MAC, 1 device type, 2 IP, 3 gateway, 4
                ' subnet mask, 5 port, 6 web port, 7 web password, 10 OEM code, 11 protocol.
                ' Reordering the grid columns would break this mapping.
                txtDeviceType.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(1)).ToString()
                cbFWDeviceType.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(1)).ToString()
                txtFWIPAddress.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(2)).ToString()
                ' A CD2S controller takes CD4X as its firmware device type, while txtDeviceType
                ' keeps CD2S.
                If (txtDeviceType.Text = "CD2S") Then
                    cbFWDeviceType.Text = "CD4X"
                End If
                txtMacAddress.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(0)).ToString()
                txtIP.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(2)).ToString()
                txtPort.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(5)).ToString()
                txtGateway.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(3)).ToString()
                txtSubnetMask.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(4)).ToString()
                txtWebPort.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(6)).ToString()
                txtWebPassword.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(7)).ToString()
                txtOEMCode.Text = Trim(gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(10)).ToString())
                txtNewProtocol.Text = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(11)).ToString()
                ' These three fields keep the selected controller for later commands, no matter
                ' what the user then types into the text boxes.
                m_DestMac = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(0)).ToString()
                m_DestIP = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(2)).ToString()
                m_DeviceType = gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(1)).ToString()
                btnNewSetNetworkInfo.Enabled = True
                btnNewSetNetworkInfo.ForeColor = Color.Gold
                btnNewSetNetMacOem.Enabled = True
                btnNewSetNetMacOem.ForeColor = Color.Gold
                btnIPSetup.Enabled = True
                btnIPSetup.ForeColor = Color.Gold
                btnMACSetup.Enabled = True
                btnMACSetup.ForeColor = Color.Gold
                btnConnect.Enabled = True
                btnConnect.ForeColor = Color.Green
                btnDisconnect.Enabled = False
                btnDisconnect.ForeColor = Color.Gray
                lblCommStatus.Visible = True

                Dim nuIPPortNum As Integer
                ' Takes the last seven characters of column 8, removes the dots and converts the
                ' rest to an Integer: "6.17.11" gives 61711 and "2.00.15" gives 20015. Text that
                ' is not numeric makes CInt throw, and the empty Catch then leaves the fields and
                ' button states set above.
                nuIPPortNum = CInt((Strings.Replace(Strings.Right(gvControllerList.GetRowCellValue(gvControllerList.FocusedRowHandle, gvControllerList.Columns(8)).ToString, 7), ".", "")))
                ' VB's And binds tighter than Or, so the new-style setup is chosen when the device
                ' is CD4X or CD2S with a number from 1999 to 61000, or the number is above 61711
                ' for any device, or the device is CD2X or CD8X. For example, a CD4X reading 61500
                ' falls to the Else branch, while a CD4X reading 62000 takes this one.
                If (txtDeviceType.Text = "CD4X" Or txtDeviceType.Text = "CD2S") And (nuIPPortNum >= 1999 And nuIPPortNum <= 61000) Or _
                (nuIPPortNum > 61711) Or (txtDeviceType.Text = "CD2X") Or (txtDeviceType.Text = "CD8X") Then
                    ' In the new-style branch, INTERNAL shows both new setup groups; otherwise
                    ' only the network info group is shown.
                    If (strSWType = "INTERNAL") Then
                        lcNewSetNetMacOem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcNewSetNetworkInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcMACSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lcIPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Else
                        lcNewSetNetworkInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcNewSetNetMacOem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lcIPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lcMACSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    End If
                    btnNewSetNetworkInfo.Enabled = True
                    btnNewSetNetMacOem.Enabled = True
                    btnIPSetup.Enabled = False
                    btnMACSetup.Enabled = False
                    btnIPSetup.ForeColor = Color.Gray
                    btnMACSetup.ForeColor = Color.Gray
                Else
                    ' For older devices, INTERNAL shows both the MAC and IP setup groups;
                    ' otherwise only the IP setup group is shown, and the new-style buttons are
                    ' disabled.
                    If (strSWType = "INTERNAL") Then
                        lcMACSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcIPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcNewSetNetMacOem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lcNewSetNetworkInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Else
                        lcIPSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcMACSetup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lcNewSetNetMacOem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        lcNewSetNetworkInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If

                    btnNewSetNetworkInfo.Enabled = False
                    btnNewSetNetMacOem.Enabled = False
                    btnIPSetup.Enabled = True
                    btnMACSetup.Enabled = True
                    btnNewSetNetworkInfo.ForeColor = Color.Gray
                    btnNewSetNetMacOem.ForeColor = Color.Gray
                End If
                If (gvControllerList.RowCount > 1) Then
                End If
            Catch
            End Try
        Else
            btnNewSetNetworkInfo.Enabled = False
        End If
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        ' Applies whatever skin name is shown in the combo box as the application-wide default, so
        ' every DevExpress form repaints with it.
        Dim combo As DevExpress.XtraEditors.ComboBoxEdit = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        Dim item As String = combo.Text
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = item
    End Sub

    ''' <summary>
    ''' Called on each timer tick; it repaints the connection state from aSocket and closes the
    ''' socket once it is no longer connected.
    ''' </summary>
    Private Sub chkSocketStatus()
        Try
            ' If aSocket is Nothing, reading Connected throws, and the Catch block paints the
            ' disconnected state.
            If aSocket.Connected Then
                lblCommStatus.Text = "Connected"
                lblCommStatus.ForeColor = Color.LawnGreen
                btnConnect.ForeColor = Color.DarkGray
                btnDisconnect.ForeColor = Color.Red
                btnConnect.Visible = False
                btnDisconnect.Visible = True
            Else
                ' If Shutdown throws on a socket that is not connected, Close is skipped and the
                ' Catch block applies the same disconnected display.
                aSocket.Shutdown(SocketShutdown.Both)
                aSocket.Close()

                lblCommStatus.Text = "Disconnected"
                lblCommStatus.ForeColor = Color.Red
                ' The connect button shows green only when it is enabled, so a disabled connect
                ' button stays grey on this status display.
                btnConnect.ForeColor = IIf(btnConnect.Enabled, Color.LawnGreen, Color.DarkGray)
                btnDisconnect.ForeColor = Color.DarkGray
                btnOpen.Enabled = False
                btnDownload.Enabled = False
                btnOpen.ForeColor = Color.White
                btnDownload.ForeColor = Color.White

                btnConnect.Visible = True
                btnDisconnect.Visible = False
            End If
        Catch
            ' Mirrors the Else branch's display changes, so a missing or failing socket looks the
            ' same as a dropped connection.
            lblCommStatus.Text = "Disconnected"
            lblCommStatus.ForeColor = Color.Red
            btnConnect.ForeColor = IIf(btnConnect.Enabled, Color.LawnGreen, Color.DarkGray)
            btnDisconnect.ForeColor = Color.DarkGray
            btnOpen.Enabled = False
            btnDownload.Enabled = False
            btnOpen.ForeColor = Color.White
            btnDownload.ForeColor = Color.White

            btnConnect.Visible = True
            btnDisconnect.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' The status display only refreshes on this tick, so a dropped connection shows up at the next
    ''' tick, not at once.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        chkSocketStatus()

    End Sub

End Class
