' Sends UDP datagrams that configure and find controllers on the network, folds the replies into
' the controller and extension-board tables, and sets a few rules between combo boxes. The two
' setup buttons pack the IP, gateway, mask, MAC, ports, device type and an 8-character password
' into a fixed byte layout behind an ASCII command. They also record the new values in the
' m_Modified* fields and start tmrModifiedView. On each tick, once m_ModifiedMacAddress holds a
' value, that timer writes the recorded values into the matching grid row and marks it "v", which
' GridView_RowStyle paints red. tmrGridShow_Tick copies ListDataSource and ListDataSourceExtBoard
' entries into mtController and mtExtensionBoard and skips entries already present.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System
Imports System.Data
Imports System.Text
Imports System.Collections
Imports System.Windows.Forms
Imports System.Threading
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmDNXFWDN
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Network management region"
#End Region

    Private Sub btnIPSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIPSetup.Click
        ' All seven fields are required, the password with 8 characters. A blank or short one
        ' returns without a message.
        If txtIP.Text.Trim = "" Or txtGateway.Text.Trim = "" Or txtSubnetMask.Text.Trim = "" Or txtMacAddress.Text.Trim = "" Or txtPort.Text.Trim = "" Or txtWebPort.Text.Trim = "" Or txtWebPassword.Text.Trim.Length < 8 Then Return
        ' sendBytes is replaced in the Try by the encoded command, so the size given here is not
        ' used.
        Dim sendBytes(13) As Byte
        ' Payload layout: 0–3 IP, 4–7 gateway, 8–11 mask, 12–17 MAC, 18–21 a fixed host address,
        ' 22–29 four 16-bit ports, 30–33 device type, 34–41 password.
        Dim sendBytesExt(41) As Byte
        Dim j As Integer
        ' Split yields the octet strings. Fewer than four parts makes the copy loop throw an
        ' out-of-range error, which the Catch reports.
        Dim iIPBytes() As String = Split(txtIP.Text, ".")
        Dim iGatewayBytes() As String = Split(txtGateway.Text, ".")
        Dim iSubnetBytes() As String = Split(txtSubnetMask.Text, ".")
        ' The MAC is expected as six hex pairs joined by hyphens, such as 00-1A-2B-3C-4D-5E.
        Dim iMacAddrBytes() As String = Split(txtMacAddress.Text, "-")
        ' The host address in the payload is always this literal and is never taken from an input
        ' box.
        Dim iHostBytes() As String = Split("192.168.100.150", ".")
        ' Valid input is 0 to 65535, and other text throws. This line runs before the Try
        ' below, outside its handler.
        Dim port As UInt16 = CUShort(txtPort.Text)
        Dim WebPort As UInt16 = CUShort(txtWebPort.Text)
        Dim DeviceType() As Char = "CD4X".ToCharArray
        Dim WebPassword() As Char = txtWebPassword.Text.ToCharArray
        Dim DestMacAddress As String

        ' The m_Modified* fields hold what tmrModifiedView_Tick later writes into the grid. False
        ' here makes that tick match rows on the stored MAC alone.
        m_bChangeMACAddr = False
        mCompMACAddress = txtMacAddress.Text
        m_ModifiedIPAddress = txtIP.Text
        m_ModifiedSubnetmask = txtSubnetMask.Text
        m_ModifiedGateway = txtGateway.Text
        m_ModifiedPort = txtPort.Text
        m_ModifiedWebPort = txtWebPort.Text
        m_ModifiedPassword = txtWebPassword.Text

        ' Clears the Modified mark (column 9) on the row that already shows this MAC, so the row
        ' loses its red colour until the tick marks it again.
        If gvControllerList.DataRowCount > 0 Then
            For i As Integer = 0 To gvControllerList.DataRowCount - 1
                DestMacAddress = gvControllerList.GetRowCellValue(i, gvControllerList.Columns(0))
                If txtMacAddress.Text = DestMacAddress Then
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(9), "")
                    Exit For
                End If
            Next
        End If

        ' The tick does nothing while this is empty, so the grid update waits until a nonempty MAC
        ' is stored here.
        m_ModifiedMacAddress = ""
        ' The buttons are disabled and the polling timer is started before the send is attempted.
        btnIPSetup.Enabled = False
        btnNewSetNetworkInfo.Enabled = False
        btnConnect.Enabled = False
        tmrModifiedView.Enabled = True
        Try
            bGetSet = False
            ' The payload is copied in at offset 14, so a 14-character setDeviceInfo command gives
            ' a 56-byte datagram. The length of sendData follows the real command length.
            sendBytes = System.Text.Encoding.ASCII.GetBytes(setDeviceInfo.ToCharArray)
            For j = 0 To 3
                ' Each octet string converts implicitly to Byte, so "192" becomes 192. Text
                ' outside 0–255, or text that is not numeric, throws into the Catch.
                sendBytesExt(j) = iIPBytes(j)
                sendBytesExt(j + 4) = iGatewayBytes(j)
                sendBytesExt(j + 8) = iSubnetBytes(j)
            Next
            For j = 0 To 5
                ' "1A" becomes "&H1A", which CDec reads as hex, giving 26. A value above FF fails
                ' in Convert.ToByte.
                sendBytesExt(j + 12) = Convert.ToByte(CDec("&H" & iMacAddrBytes(j)))
            Next
            For j = 0 To 3
                sendBytesExt(j + 18) = iHostBytes(j)
            Next

            ' BitConverter uses the machine's byte order. On a little-endian PC, port 5000
            ' (0x1388) gives 0x88 then 0x13, so each port lands low byte first.
            Dim PORT1 As Byte() = BitConverter.GetBytes(CType(server_port, UInt16))
            Dim PORT2 As Byte() = BitConverter.GetBytes(CType(1976, UInt16))
            Dim PORT3 As Byte() = BitConverter.GetBytes(CType(port, UInt16))
            Dim PORT4 As Byte() = BitConverter.GetBytes(CType(WebPort, UInt16))
            sendBytesExt(22) = PORT1(0)
            sendBytesExt(23) = PORT1(1)
            sendBytesExt(24) = PORT2(0)
            sendBytesExt(25) = PORT2(1)
            sendBytesExt(26) = PORT3(0)
            sendBytesExt(27) = PORT3(1)
            sendBytesExt(28) = PORT4(0)
            sendBytesExt(29) = PORT4(1)

            ' Bytes 30–33 take the character codes of the four device-type characters.
            For j = 0 To 3
                sendBytesExt(j + 30) = Asc(DeviceType(j))
            Next
            For j = 0 To 7
                ' Exactly eight password characters are sent. A longer password is cut to
                ' eight, and a shorter one is refused above.
                sendBytesExt(j + 34) = Asc(WebPassword(j))
            Next

            Dim sendData(sendBytes.Length + sendBytesExt.Length - 1) As Byte
            For j = 0 To sendBytes.Length - 1
                sendData(j) = sendBytes(j)
            Next
            For j = 0 To sendBytesExt.Length - 1
                sendData(j + 14) = sendBytesExt(j)
            Next

            ' Goes to the limited broadcast address at server_port. The input boxes are cleared
            ' only when the send returns without an exception.
            myUDPClient.Send(sendData, sendData.Length, "255.255.255.255", server_port)
            ClearNetworkInfoInput()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This builds the same 56-byte datagram as btnIPSetup_Click, but with "Mac_istControl"
    ''' and the device type from strDeviceType. It is sent straight to the typed IP, not
    ''' broadcast.
    ''' </summary>
    Private Sub btnMACSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMACSetup.Click

        ' Same required fields and 8-character password minimum as btnIPSetup_Click, and it also
        ' returns silently.
        If txtIP.Text.Trim = "" Or txtGateway.Text.Trim = "" Or txtSubnetMask.Text.Trim = "" Or txtMacAddress.Text.Trim = "" Or txtPort.Text.Trim = "" Or txtWebPort.Text.Trim = "" Or txtWebPassword.Text.Trim.Length < 8 Then Return
        Dim sendBytes(13) As Byte
        Dim sendBytesExt(41) As Byte
        Dim j As Integer
        Dim iIPBytes() As String = Split(txtIP.Text, ".")
        Dim iGatewayBytes() As String = Split(txtGateway.Text, ".")
        Dim iSubnetBytes() As String = Split(txtSubnetMask.Text, ".")
        Dim iMacAddrBytes() As String = Split(txtMacAddress.Text, "-")
        Dim iHostBytes() As String = Split("192.168.100.150", ".")
        ' Like btnIPSetup_Click, these conversions run outside the Try, so non-numeric or
        ' out-of-range port text throws here.
        Dim port As UInt16 = CUShort(txtPort.Text)
        Dim WebPort As UInt16 = CUShort(txtWebPort.Text)
        ' strDeviceType needs at least four characters. With fewer, the device-type loop throws
        ' inside the Try.
        Dim DeviceType() As Char = strDeviceType.ToCharArray
        Dim WebPassword() As Char = txtWebPassword.Text.ToCharArray

        ' True lets tmrModifiedView_Tick also match the row whose MAC equals m_DestMac, so the row
        ' can be found under its old MAC.
        m_bChangeMACAddr = True
        mCompMACAddress = txtMacAddress.Text
        m_ModifiedIPAddress = txtIP.Text
        m_ModifiedSubnetmask = txtSubnetMask.Text
        m_ModifiedGateway = txtGateway.Text
        m_ModifiedPort = txtPort.Text
        m_ModifiedWebPort = txtWebPort.Text
        m_ModifiedPassword = txtWebPassword.Text

        ' Unlike the IP setup, no grid mark is cleared and m_ModifiedMacAddress keeps whatever
        ' value it has.
        btnMACSetup.Enabled = False
        btnNewSetNetMacOem.Enabled = False
        btnConnect.Enabled = False
        Try
            bGetSet = False
            sendBytes = System.Text.Encoding.ASCII.GetBytes(setMACAddress.ToCharArray)
            For j = 0 To 3
                sendBytesExt(j) = iIPBytes(j)
                sendBytesExt(j + 4) = iGatewayBytes(j)
                sendBytesExt(j + 8) = iSubnetBytes(j)

            Next
            For j = 0 To 5
                sendBytesExt(j + 12) = Convert.ToByte(CDec("&H" & iMacAddrBytes(j)))
            Next
            For j = 0 To 3
                sendBytesExt(j + 18) = iHostBytes(j)
            Next

            Dim PORT1 As Byte() = BitConverter.GetBytes(CType(server_port, UInt16))
            Dim PORT2 As Byte() = BitConverter.GetBytes(CType(1976, UInt16))
            Dim PORT3 As Byte() = BitConverter.GetBytes(CType(port, UInt16))
            Dim PORT4 As Byte() = BitConverter.GetBytes(CType(WebPort, UInt16))
            sendBytesExt(22) = PORT1(0)
            sendBytesExt(23) = PORT1(1)
            sendBytesExt(24) = PORT2(0)
            sendBytesExt(25) = PORT2(1)
            sendBytesExt(26) = PORT3(0)
            sendBytesExt(27) = PORT3(1)
            sendBytesExt(28) = PORT4(0)
            sendBytesExt(29) = PORT4(1)
            For j = 0 To 3
                sendBytesExt(j + 30) = Asc(DeviceType(j))
            Next
            For j = 0 To 7
                sendBytesExt(j + 34) = Asc(WebPassword(j))
            Next

            Dim sendData(sendBytes.Length + sendBytesExt.Length - 1) As Byte
            For j = 0 To sendBytes.Length - 1
                sendData(j) = sendBytes(j)
            Next
            For j = 0 To sendBytesExt.Length - 1
                sendData(j + 14) = sendBytesExt(j)
            Next

            ' Parse throws on text that is not an address, and the Catch reports it. Converting
            ' back to a string gives the parsed address in standard form for Send.
            Dim ip As System.Net.IPAddress = System.Net.IPAddress.Parse(txtIP.Text)
            Dim host As String = System.Convert.ToString(ip)

            myUDPClient.Send(sendData, sendData.Length, host, server_port)
            ' The timer starts only after a successful send, whereas btnIPSetup_Click starts it
            ' before building the datagram.
            tmrModifiedView.Enabled = True
        Catch Ex As Exception
            MsgBox(Ex.ToString)
        End Try

        ' This is outside the Try, so the inputs are cleared even when building or sending failed.
        ClearNetworkInfoInput()
    End Sub

    ''' <summary>
    ''' Stopping at entry and restarting at exit keeps the timer polling for as long as it is
    ''' enabled, and each tick's work finishes before the next interval starts.
    ''' </summary>
    Private Sub tmrModifiedView_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrModifiedView.Tick
        tmrModifiedView.Stop()
        If m_ModifiedMacAddress <> "" Then
            Dim strDestMacAddress As String
            For i As Integer = 0 To gvControllerList.DataRowCount - 1
                strDestMacAddress = gvControllerList.GetRowCellValue(i, gvControllerList.Columns(0))
                ' With m_bChangeMACAddr set, the row picked for the MAC setup (its old MAC) is updated.
                If m_ModifiedMacAddress = strDestMacAddress Or (m_bChangeMACAddr = True And m_DestMac = strDestMacAddress) Then
                    ' These column positions match the order in which tmrGridShow_Tick adds
                    ' values: 0 MAC, 2 IP, 3 gateway, 4 mask, 5 port, 6 web port, 7 password, 9
                    ' Modified.
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(2), m_ModifiedIPAddress)
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(4), m_ModifiedSubnetmask)
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(3), m_ModifiedGateway)
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(5), m_ModifiedPort)
                    ' In MAC-change mode the row was matched on the old MAC in m_DestMac, and this
                    ' overwrites it with the new one.
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(0), m_ModifiedMacAddress)
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(6), m_ModifiedWebPort)
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(7), m_ModifiedPassword)
                    gvControllerList.SetRowCellValue(i, gvControllerList.Columns(9), "v")
                    gvControllerList.RefreshData()
                    ' Clearing it makes the update apply once. If no row matches, the value stays
                    ' set and the search repeats on every tick.
                    m_ModifiedMacAddress = ""
                    Exit For
                End If
            Next
        End If
        tmrModifiedView.Start()
    End Sub

    Private Sub GridView_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles gvControllerList.RowStyle

        ' Any error is swallowed, so it does not propagate out of the row-style event.
        Try
            Dim View As GridView = CType(sender, GridView)

            ' Negative handles are not data rows, such as group rows, and keep their appearance.
            If e.RowHandle >= 0 Then
                Dim strModified As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns(9))
                If strModified = "v" Then
                    e.Appearance.ForeColor = Color.Red
                Else
                    e.Appearance.ForeColor = Color.Transparent
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each tick walks both reply lists in full and adds only entries not yet in the tables, so
    ''' repeated replies from one device do not pile up rows.
    ''' </summary>
    Private Sub tmrGridShow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGridShow.Tick
        Dim ControllerInfo As SearchedControllerInfo
        Dim bExist As Boolean
        Dim ExtBoardInfo As SearchedExtensionBoardInfo
        Dim bExtExist As Boolean

        If Not ListDataSource Is Nothing Then
            If ListDataSource.Count > 0 Then
                For i As Integer = 0 To ListDataSource.Count - 1
                    ControllerInfo = ListDataSource(i)
                    ' An empty table takes the entry without a search. The value order sets the
                    ' column positions used by tmrModifiedView_Tick and GridView_RowStyle.
                    If mtController.Rows.Count = 0 Then
                        mtController.Rows.Add(ControllerInfo.MacAddress, ControllerInfo.DeviceType, ControllerInfo.IPAddress, ControllerInfo.Gateway, ControllerInfo.SubnetMask, ControllerInfo.Port, ControllerInfo.WebPort, ControllerInfo.Password, ControllerInfo.DeviceVersion, ControllerInfo.Modified, ControllerInfo.OEMCode, ControllerInfo.NewProtocol)
                    Else
                        bExist = False
                        For k As Integer = 0 To mtController.Rows.Count - 1
                            Try
                                ' Existing rows are matched on the controller's MAC, the key
                                ' the added rows store.
                                If mtController.Rows(k)("MacAddress").ToString = ControllerInfo.MacAddress Then
                                    ' A Modified value of "" or "v" leaves the existing row as it
                                    ' is, while "m" replaces it below.
                                    If ControllerInfo.Modified = "" Or ControllerInfo.Modified = "v" Then
                                        bExist = True
                                        Exit For
                                    End If
                                    If ControllerInfo.Modified = "m" Then
                                        ' The info is marked "v" before the old row is removed, so
                                        ' the re-added row sits at the end of the table carrying
                                        ' "v" and is painted red. For example, a reply for MAC X
                                        ' with "m" plus an existing row X leaves one row X marked
                                        ' "v".
                                        ControllerInfo.Modified = "v"
                                        mtController.Rows.RemoveAt(k)
                                        bExist = False
                                        Exit For
                                    End If
                                End If
                            Catch ex As Exception
                                ' An error while comparing counts as a match, so the entry is
                                ' skipped rather than added.
                                bExist = True
                            End Try
                        Next
                        ' A Modified value other than "", "v" or "m" never sets bExist, so such an
                        ' entry is added even when its MAC is already present.
                        If Not bExist Then
                            Try
                                mtController.Rows.Add(ControllerInfo.MacAddress, ControllerInfo.DeviceType, ControllerInfo.IPAddress, ControllerInfo.Gateway, ControllerInfo.SubnetMask, ControllerInfo.Port, ControllerInfo.WebPort, ControllerInfo.Password, ControllerInfo.DeviceVersion, ControllerInfo.Modified, ControllerInfo.OEMCode, ControllerInfo.NewProtocol)
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Next
                gvControllerList.RefreshData()
                gvExtensionBoard.RefreshData()
            End If
        End If

        If Not ListDataSourceExtBoard Is Nothing Then
            If ListDataSourceExtBoard.Count > 0 Then
                For i As Integer = 0 To ListDataSourceExtBoard.Count - 1
                    ExtBoardInfo = ListDataSourceExtBoard(i)
                    If mtExtensionBoard.Rows.Count = 0 Then
                        Try
                            mtExtensionBoard.Rows.Add(ExtBoardInfo.MacAddress, ExtBoardInfo.ExtBoardType, ExtBoardInfo.ExtBoardIndex, ExtBoardInfo.ExtBoardAddr, ExtBoardInfo.ExtBoardBaudRate, ExtBoardInfo.ExtBoardHWVer, ExtBoardInfo.ExtBoardFWVer)
                        Catch ex As Exception
                        End Try
                    Else
                        bExtExist = False
                        For k As Integer = 0 To mtExtensionBoard.Rows.Count - 1
                            Try
                                ' A board counts as the same only when MAC, board type and index
                                ' all match, so the same board type at another index gets its own
                                ' row.
                                If mtExtensionBoard.Rows(k)("MacAddress").ToString = ExtBoardInfo.MacAddress And mtExtensionBoard.Rows(k)("ExtensionBoard").ToString = ExtBoardInfo.ExtBoardType And mtExtensionBoard.Rows(k)("Index").ToString = ExtBoardInfo.ExtBoardIndex Then
                                    bExtExist = True
                                    Exit For
                                End If
                            Catch ex As Exception
                                bExtExist = True
                            End Try
                        Next
                        If Not bExtExist Then
                            Try
                                mtExtensionBoard.Rows.Add(ExtBoardInfo.MacAddress, ExtBoardInfo.ExtBoardType, ExtBoardInfo.ExtBoardIndex, ExtBoardInfo.ExtBoardAddr, ExtBoardInfo.ExtBoardBaudRate, ExtBoardInfo.ExtBoardHWVer, ExtBoardInfo.ExtBoardFWVer)
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Next
                gvControllerList.RefreshData()
                gvExtensionBoard.RefreshData()
            End If
        End If
    End Sub

    Private Sub cboUpdateType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUpdateType.SelectedValueChanged
        ' The destination offset follows the update type's text, except that "Data" maps to "User
        ' Defined Address".
        cboDestOffset.Text = cboUpdateType.Text
        If cboUpdateType.Text = "Data" Then cboDestOffset.Text = "User Defined Address"
    End Sub

    Private Sub cboDownloadType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDownloadType.SelectedIndexChanged
        ' Download types at index 0 and 1 force board index 0 and lock the box, and any later type
        ' lets the user choose.
        If cboDownloadType.SelectedIndex < 2 Then
            cboBoardIndex.SelectedIndex = 0
            cboBoardIndex.Enabled = False
        Else
            cboBoardIndex.Enabled = True
        End If
    End Sub

    Private Sub btnNewSetNetworkInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSetNetworkInfo.Click
        ' Passes the "SNI0" code, while btnNewSetNetMacOem_Click passes "SNI1" to the same method.
        SetNetworkInfo("SNI0")
    End Sub

    ''' <summary>
    ''' Asks every controller (or the one at txtIPSearch) for its network info, by GNI0 and by the legacy
    ''' request. Start_Receive lists the replies and tmrGridShow shows them in the grid.
    ''' </summary>
    Private Sub btnSearchDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDevice.Click
        ' A checked search goes only to the trimmed typed address, and an unchecked one goes to
        ' the limited broadcast address.
        Dim host As String = If(chkIPSearch.Checked, txtIPSearch.Text.Trim, "255.255.255.255")
        ' The request is the bytes of UDP_PROT_GNI0 in machine byte order, followed by 18 bytes of
        ' 0xFF.
        Dim gni0 As New List(Of Byte)(BitConverter.GetBytes(UDP_PROT_GNI0))
        gni0.AddRange(Enumerable.Repeat(CByte(&HFF), 18))
        Dim legacy As Byte() = System.Text.Encoding.ASCII.GetBytes(getDeviceInfo)

        ' bGetSet is True for searches and False in both setup handlers above.
        bGetSet = True
        Try
            ' If this first send throws, the legacy request is not sent.
            myUDPClient.Send(gni0.ToArray(), gni0.Count, host, server_port)
            myUDPClient.Send(legacy, legacy.Length, host, server_port)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnNewSetNetMacOem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSetNetMacOem.Click
        SetNetworkInfo("SNI1")
    End Sub

End Class
